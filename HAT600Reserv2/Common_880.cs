namespace HAT600Reserv2
{
    /// <summary>HAT880's part of the framework: the calibration password of NorleNix.</summary>
    internal static class Common_880
    {
        internal static void ShowPassWordInPutAdjust()
        {
            NorleNix.Common.ShowPassWordInPutAdjust();
        }
    }

    /// <summary>HAT880's write buffer is the framework's own (Define.JZDataBuf), which the cycle writes.</summary>
    internal static class Define_880
    {
        internal static ushort[] JZDataBuf
        {
            get { return NorleNix.Define.JZDataBuf; }
            set { NorleNix.Define.JZDataBuf = value; }
        }
    }

    /// <summary>HAT880's registers, as the framework fixes them.</summary>
    internal static class Mod_Enum_880
    {
        internal const int Addr_Monitor = NorleNix.Common.Addr_Monitor;
        internal const int Addr_Config_3400 = NorleNix.Common.Addr_Config_3400;
    }
}
