/*
 * Holds the application's user-scoped settings as typed properties over the name-keyed store that
 * ApplicationSettingsBase provides, and each property has a default that applies until a saved
 * value exists. One synchronized instance is shared through Default. The first read of Default
 * also attaches AutoSaveSettings to the application's Shutdown event, so changes are written at
 * exit when SaveMySettingsOnExit is set. Each property reads and writes the store under its own
 * name and converts the stored object with the Visual Basic Conversions helpers.
 */
using System;
using System.Windows.Forms;
using System.ComponentModel;
using System.Diagnostics;
using Microsoft.VisualBasic.ApplicationServices;
using Microsoft.VisualBasic.CompilerServices;

namespace HAT600P.My
{
	[EditorBrowsable(EditorBrowsableState.Advanced)]
	[global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0")]
	internal sealed class MySettings : global::System.Configuration.ApplicationSettingsBase
	{
		/// <summary>
		/// Records whether the Shutdown handler is attached, so that reads of Default after the
		/// first one skip the lock entirely.
		/// </summary>
		private static bool addedHandler;
		
		/// <summary>
		/// Created once at type initialization and wrapped by SettingsBase.Synchronized, so threads
		/// that share this instance have their property reads and writes serialized.
		/// </summary>
		private static MySettings defaultInstance = (MySettings)global::System.Configuration.SettingsBase.Synchronized(new MySettings());
		
		/// <summary>
		/// Guards the one-time subscription, so two threads that read Default for the first time
		/// together cannot both attach the handler, which would make Save run twice at shutdown.
		/// </summary>
		private static object addedHandlerLockObject = new object();
		
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public MySettings()
		{
		}
		
		[EditorBrowsable(EditorBrowsableState.Advanced)]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		private static void AutoSaveSettings(object sender, EventArgs e)
		{
			// Nothing is written unless the application's SaveMySettingsOnExit flag is true at
			// shutdown time.
			if (MyProject.Application.SaveMySettingsOnExit) {
				MySettingsProperty.Settings.Save();
			}
		}
		
		public static MySettings Default {
			get {
				// Double-checked locking: this check without the lock is the fast path, and the
				// check inside the lock catches a thread that subscribed between this test and
				// taking the lock.
				if (!addedHandler) {
					lock (addedHandlerLockObject) {
						if (!addedHandler) {
							MyProject.Application.Shutdown += new ShutdownEventHandler(MySettings.AutoSaveSettings);
							// The flag is set only after the subscription succeeds, so an
							// exception from the += leaves it false and a later read tries again.
							addedHandler = true;
						}
					}
				}
				return defaultInstance;
			}
		}
		
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("0")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public int Series0 {
			get {
				// The indexer yields an object, so it is converted to int on every read; before
				// any value is saved, the settings infrastructure supplies the attribute's default
				// "0".
				return Conversions.ToInteger(this["Series0"]);
			}
			set {
				this["Series0"] = value;
			}
		}
		
		/// <summary>
		/// Series0, Series1 and Series2 default to 0, 1 and 2, so on a first run the three hold
		/// distinct values.
		/// </summary>
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("1")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public int Series1 {
			get {
				return Conversions.ToInteger(this["Series1"]);
			}
			set {
				this["Series1"] = value;
			}
		}
		
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("2")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public int Series2 {
			get {
				return Conversions.ToInteger(this["Series2"]);
			}
			set {
				this["Series2"] = value;
			}
		}
		
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("HAT660S")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public string ModName {
			get {
				return Conversions.ToString(this["ModName"]);
			}
			set {
				this["ModName"] = value;
			}
		}
		
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("1")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public byte ModAddr {
			get {
				// The setter stores a byte, so this conversion never has to narrow a larger saved
				// number.
				return Conversions.ToByte(this["ModAddr"]);
			}
			set {
				this["ModAddr"] = value;
			}
		}
		
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("0")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public byte Language {
			get {
				return Conversions.ToByte(this["Language"]);
			}
			set {
				this["Language"] = value;
			}
		}
		
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("USB")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public string ComPort {
			get {
				return Conversions.ToString(this["ComPort"]);
			}
			set {
				this["ComPort"] = value;
			}
		}
		
		/// <summary>
		/// The default "0" is kept as a string, not as a number.
		/// </summary>
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("0")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public string User1 {
			get {
				return Conversions.ToString(this["User1"]);
			}
			set {
				this["User1"] = value;
			}
		}
		
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public string User2 {
			get {
				return Conversions.ToString(this["User2"]);
			}
			set {
				this["User2"] = value;
			}
		}
		
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public string Admin {
			get {
				return Conversions.ToString(this["Admin"]);
			}
			set {
				this["Admin"] = value;
			}
		}
		
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("9600")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public int BaudRate {
			get {
				return Conversions.ToInteger(this["BaudRate"]);
			}
			set {
				this["BaudRate"] = value;
			}
		}
		
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("0")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public int Parity {
			get {
				return Conversions.ToInteger(this["Parity"]);
			}
			set {
				this["Parity"] = value;
			}
		}
		
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("True")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public bool Log {
			get {
				return Conversions.ToBoolean(this["Log"]);
			}
			set {
				this["Log"] = value;
			}
		}
		
		/// <summary>
		/// ip1 through ip4 are separate int settings with defaults 192, 168, 10 and 200; their
		/// setters store any int with no 0–255 check.
		/// </summary>
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("192")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public int ip1 {
			get {
				return Conversions.ToInteger(this["ip1"]);
			}
			set {
				this["ip1"] = value;
			}
		}
		
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("168")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public int ip2 {
			get {
				return Conversions.ToInteger(this["ip2"]);
			}
			set {
				this["ip2"] = value;
			}
		}
		
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("10")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public int ip3 {
			get {
				return Conversions.ToInteger(this["ip3"]);
			}
			set {
				this["ip3"] = value;
			}
		}
		
		[global::System.Configuration.UserScopedSetting()]
		[global::System.Configuration.DefaultSettingValueAttribute("200")]
		[global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
		public int ip4 {
			get {
				return Conversions.ToInteger(this["ip4"]);
			}
			set {
				this["ip4"] = value;
			}
		}
	}
}
