/*
 * Static values shared across the assembly; DataProtection is the only one with a non-default
 * start.
 */
namespace MITEVIA
{
    public static class Globals
    {
        public static string StripSize;
        public static bool InitializeVD;
        public static bool ConfigureVD;
        public static bool BGIVD;
        public static int DriveGroupId;
        public static bool DataProtection = true;
    }
}
