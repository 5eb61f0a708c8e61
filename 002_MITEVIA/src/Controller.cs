/*
 * Holds process-wide static settings, a group of integer rates and a group of integer and boolean
 * options. Any code in the assembly can read or overwrite them, and nothing here saves or checks
 * their values.
 */
namespace MITEVIA
{
    public static class Controller
    {
        #region Background Rates

        public static int RebuildRate = 100;
        public static int BGIRate = 0;
        public static int CCRate = 30;
        public static int ReconRate = 30;
        public static int PatrolRate = 30;
        #endregion

        #region Misc Configuration Settings
        public static int CacheFlushInterval = 4;
        public static int SpinupDelay = 6;
        public static int SpinupDrive = 2;
        public static int DeviceExposure = 0;
        public static bool MaintainHistory = true;
        public static bool EnableBios = true;
        public static bool EnableStopCC = true;
        public static bool EnhancedImport = false;
        public static bool EnableJbod = false;
        #endregion
    }
}
