// The two members a VB project generates for its settings (My.Application and My.Settings),
// which MySettings.cs calls; HAT600P hands its My.Application over at start.
using System.Runtime.CompilerServices;
using Microsoft.VisualBasic.ApplicationServices;
using Microsoft.VisualBasic.CompilerServices;

[assembly: InternalsVisibleTo("HAT600P")]

namespace HAT600P
{
	internal static class MyProject
	{
		internal static WindowsFormsApplicationBase Application;
	}
}

namespace HAT600P.My
{
	[StandardModule]
	internal static class MySettingsProperty
	{
		internal static MySettings Settings { get { return MySettings.Default; } }
	}
}
