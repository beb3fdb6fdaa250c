/*
 * Sends values from this form to a device by staging a write request that is made of a word buffer
 * and a target address. Each handler first calls Common_880.ShowPassWordInPutAdjust. It then gives
 * up if ComCmd.WriteJZData is nonzero, which means an earlier request is still pending. Otherwise
 * it fills Define_880.JZDataBuf and, as the final step, stores the target address in WriteJZData.
 * The two numeric handlers write a 32-bit value as two words near Addr_Monitor, and the combo
 * handlers write one selected index at an offset from Addr_Config_3400.
 */
using System;

namespace HAT600Reserv2
{
    public partial class Frm_DateTime
    {
        /// <summary>
        /// Splits NumericUpDown18 into a low word and a high word. Convert.ToInt64 rounds the
        /// decimal to the nearest integer, sending halves to even.
        /// </summary>
        private void Button14_Click(object sender, EventArgs e)
        {
            Common_880.ShowPassWordInPutAdjust();
            // A nonzero WriteJZData means a write is still queued, so the click is dropped and the
            // pending buffer and address are left as they are.
            if (NorleNix.Common.ComCmd.WriteJZData != 0)
            {
                return;
            }
            Define_880.JZDataBuf = new ushort[2];
            // Masking keeps the low 16 bits. For example, 70000 (0x11170) gives 0x1170, which is
            // 4464.
            Define_880.JZDataBuf[0] = checked((ushort)(Convert.ToInt64(NumericUpDown18.Value) & 0xFFFFL));
            // Shifting by 16 gives the high word, which is 1 for 70000. Inside checked, a value of
            // 2^32 or more, or a negative value, does not fit a ushort and throws
            // OverflowException.
            Define_880.JZDataBuf[1] = checked((ushort)(Convert.ToInt64(NumericUpDown18.Value) >> 16));
            // The address is assigned only after both words are in the buffer, so a nonzero
            // WriteJZData always goes with a complete buffer.
            NorleNix.Common.ComCmd.WriteJZData = Mod_Enum_880.Addr_Monitor + 151;
        }

        private void Button13_Click(object sender, EventArgs e)
        {
            Common_880.ShowPassWordInPutAdjust();
            if (NorleNix.Common.ComCmd.WriteJZData != 0)
            {
                return;
            }
            Define_880.JZDataBuf = new ushort[2];
            Define_880.JZDataBuf[0] = checked((ushort)(Convert.ToInt64(NumericUpDown17.Value) & 0xFFFFL));
            Define_880.JZDataBuf[1] = checked((ushort)(Convert.ToInt64(NumericUpDown17.Value) >> 16));
            // Offset 153 follows the two words written at 151 and 152, so the two 32-bit values
            // sit next to each other.
            NorleNix.Common.ComCmd.WriteJZData = Mod_Enum_880.Addr_Monitor + 153;
        }

        /// <summary>
        /// A SelectedIndex of -1 means nothing is selected, and the handler returns before it
        /// touches the buffer.
        /// </summary>
        private void Button16_Click(object sender, EventArgs e)
        {
            Common_880.ShowPassWordInPutAdjust();
            if (ComboBox3.SelectedIndex < 0)
            {
                return;
            }
            if (NorleNix.Common.ComCmd.WriteJZData != 0)
            {
                return;
            }
            Define_880.JZDataBuf = new ushort[1];
            // The zero-based position in the list is the value written, so reordering the
            // ComboBox3 items changes what the device receives.
            Define_880.JZDataBuf[0] = checked((ushort)ComboBox3.SelectedIndex);
            NorleNix.Common.ComCmd.WriteJZData = Mod_Enum_880.Addr_Config_3400 + 5;
        }

        private void Button15_Click(object sender, EventArgs e)
        {
            Common_880.ShowPassWordInPutAdjust();
            if (ComboBox1.SelectedIndex < 0)
            {
                return;
            }
            if (NorleNix.Common.ComCmd.WriteJZData != 0)
            {
                return;
            }
            Define_880.JZDataBuf = new ushort[1];
            Define_880.JZDataBuf[0] = checked((ushort)ComboBox1.SelectedIndex);
            NorleNix.Common.ComCmd.WriteJZData = Mod_Enum_880.Addr_Config_3400 + 6;
        }

        /// <summary>
        /// Unlike its neighbours, this handler checks the selection before the password prompt, so
        /// the prompt is skipped when nothing is selected.
        /// </summary>
        private void Button17_Click(object sender, EventArgs e)
        {
            if (ComboBox2.SelectedIndex < 0)
            {
                return;
            }
            Common_880.ShowPassWordInPutAdjust();
            if (NorleNix.Common.ComCmd.WriteJZData != 0)
            {
                return;
            }
            Define_880.JZDataBuf = new ushort[1];
            Define_880.JZDataBuf[0] = checked((ushort)ComboBox2.SelectedIndex);
            NorleNix.Common.ComCmd.WriteJZData = Mod_Enum_880.Addr_Config_3400 + 8;
        }

        private void Button18_Click(object sender, EventArgs e)
        {
            Common_880.ShowPassWordInPutAdjust();
            if (ComboBox4.SelectedIndex < 0)
            {
                return;
            }
            if (NorleNix.Common.ComCmd.WriteJZData != 0)
            {
                return;
            }
            Define_880.JZDataBuf = new ushort[1];
            Define_880.JZDataBuf[0] = checked((ushort)ComboBox4.SelectedIndex);
            NorleNix.Common.ComCmd.WriteJZData = Mod_Enum_880.Addr_Config_3400 + 9;
        }

        /// <summary>
        /// Here the pending-write check comes before the selection check. Either failing check
        /// returns, so the order does not change the result.
        /// </summary>
        private void Button10_Click(object sender, EventArgs e)
        {
            Common_880.ShowPassWordInPutAdjust();
            if (NorleNix.Common.ComCmd.WriteJZData != 0)
            {
                return;
            }
            if (ComboBox5.SelectedIndex < 0)
            {
                return;
            }
            Define_880.JZDataBuf = new ushort[1];
            Define_880.JZDataBuf[0] = checked((ushort)ComboBox5.SelectedIndex);
            NorleNix.Common.ComCmd.WriteJZData = Mod_Enum_880.Addr_Config_3400 + 7;
        }

        private void Button11_Click(object sender, EventArgs e)
        {
            Common_880.ShowPassWordInPutAdjust();
            if (NorleNix.Common.ComCmd.WriteJZData != 0)
            {
                return;
            }
            if (ComboBox6.SelectedIndex < 0)
            {
                return;
            }
            Define_880.JZDataBuf = new ushort[1];
            Define_880.JZDataBuf[0] = checked((ushort)ComboBox6.SelectedIndex);
            NorleNix.Common.ComCmd.WriteJZData = Mod_Enum_880.Addr_Config_3400 + 12;
        }

        private void Button12_Click(object sender, EventArgs e)
        {
            Common_880.ShowPassWordInPutAdjust();
            if (NorleNix.Common.ComCmd.WriteJZData != 0)
            {
                return;
            }
            if (ComboBox7.SelectedIndex < 0)
            {
                return;
            }
            Define_880.JZDataBuf = new ushort[1];
            Define_880.JZDataBuf[0] = checked((ushort)ComboBox7.SelectedIndex);
            NorleNix.Common.ComCmd.WriteJZData = Mod_Enum_880.Addr_Config_3400 + 10;
        }

        /// <summary>
        /// Sends ComboBox8 to offset 13. Across this form the combo handlers use offsets 5 to 10,
        /// 12 and 13.
        /// </summary>
        private void Button19_Click(object sender, EventArgs e)
        {
            Common_880.ShowPassWordInPutAdjust();
            if (NorleNix.Common.ComCmd.WriteJZData != 0)
            {
                return;
            }
            if (ComboBox8.SelectedIndex < 0)
            {
                return;
            }
            Define_880.JZDataBuf = new ushort[1];
            Define_880.JZDataBuf[0] = checked((ushort)ComboBox8.SelectedIndex);
            NorleNix.Common.ComCmd.WriteJZData = Mod_Enum_880.Addr_Config_3400 + 13;
        }
    }
}
