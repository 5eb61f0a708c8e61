/*
 * Holds the fixed text and option tables for a console simulator of a RAID controller's BIOS
 * configuration utility. It covers product names, menu and panel captions, shortcut labels with
 * their keys, confirmation and status messages, and the selectable values for each setting. None
 * of these members has behavior; other code reads them and fills in the panel captions that carry
 * a placeholder. Each CHOICES_ array sits beside a CHOICE_ string that names the setting it
 * belongs to.
 */
namespace MITEVIA
{
    /// <summary>
    /// All members are const or static, so an instance is never needed. Const strings are copied
    /// into calling assemblies at compile time, while static readonly members are read at run time
    /// when the class is first used.
    /// </summary>
    public class Constants
    {
        public const string MODEL = "MITEVIA";
        public const string NAME = "Intel® RAID Controller MITEVIA";
        public const string UTILITY_INFO = "BIOS Configuration Utility 5.07-0008";
 
        /// <summary>
        /// This cannot be const because string.Format is not a compile-time constant. It is built
        /// once when the class is first used, for example "Simulator - Intel® RAID Controller
        /// MITEVIA BIOS Configuration Utility 5.07-0008".
        /// </summary>
        public static readonly string SIMULATOR_TITLE = string.Format("Simulator - {0} {1}", NAME, UTILITY_INFO);
 
        /// <summary>
        /// Menu captions carry their padding spaces as part of the value, so any code that
        /// compares, trims or measures them sees those spaces too.
        /// </summary>
        public const string MENU_VD = " VD Mgmt ";
        public const string MENU_PD = " PD Mgmt ";
        public const string MENU_CTRL = " Ctrl Mgmt ";
        public const string MENU_PROP = "  Properties  ";
 
        public const string PANEL_VD = " Virtual Drive Management ";
        public const string PANEL_PD = " Drive Management ";
        public const string PANEL_CTRL = " Controller Settings ";
        public const string PANEL_PROP = " Properties ";
        /// <summary>
        /// The {0} placeholder here, in the copyback caption and in the VD properties caption must
        /// be filled through string.Format with one argument. For example, group number 2 gives "
        /// Dedicated Hotspare for Drive Group 2 ". Formatting without an argument throws a
        /// FormatException.
        /// </summary>
        public const string PANEL_HOTSPARE = " Dedicated Hotspare for Drive Group {0} ";
        public const string PANEL_COPYBACK = " Copyback drive {0} ";        
        public const string PANEL_ADVANCED = " Create Virtual Drive-Advanced ";
        public const string PANEL_VDPROP = " Virtual Drive {0} - Properties ";
        public const string PANEL_MEGARAID = " Manage MegaRAID Advanced Software Options ";
        public const string PANEL_CREATE_VD = " Create New VD ";
        
        /// <summary>
        /// Each SHORTCUT_ label pairs by its suffix with a KEY_ constant below, so Help goes with
        /// F1, Refresh with F5 and Save with Ctrl-S.
        /// </summary>
        public const string SHORTCUT_HELP = "Help";
        public const string SHORTCUT_OPERATIONS = "Operations";
        public const string SHORTCUT_REFRESH = "Refresh";
        public const string SHORTCUT_NEXT_PAGE = "Next Page";
        public const string SHORTCUT_PREV_PAGE = "Prev Page";
        public const string SHORTCUT_CTLR = "Ctlr";
        public const string SHORTCUT_SAVE = "Save";

        public const string KEY_HELP = "F1";
        public const string KEY_OPERATIONS = "F2";
        public const string KEY_REFRESH = "F5";
        public const string KEY_NEXT_PAGE = "Ctrl-N";
        public const string KEY_PREV_PAGE = "Ctrl-P";
        public const string KEY_CTLR = "F12";
        public const string KEY_SAVE = "Ctrl-S";

        /// <summary>
        /// The \\n in these messages is an escaped backslash, so the string holds the two
        /// characters backslash and n rather than a line break. Any line splitting has to be done
        /// by the code that displays the text.
        /// </summary>
        public const string TEXT_CLEAR_CONFIGURATION = "Selecting this option will delete all virtual\\ndrives.\\n\\nAre you sure you want to clear the configuration?";
        public const string TEXT_DELETE_GROUP = "Selecting this option will delete all the virtual drives within this Drive Group!\\n           Are you sure?";
        public const string TEXT_DATA_PROTECTION_ENABLE = "Data protection has been enabled. you can now protect new virtual drives using drives that are capable of protection.";
        public const string TEXT_DATA_PROTECTION_DISABLE = "If You disable data protection on the controller, you cannot enable it again. Protection can only be enabled at the time of virtual drive creation.\\n\\nAre you sure you want to disable Data protection?";        
        public const string TEXT_INITIALIZE_TRUE = "Initialization will destroy data on the virtual drive.\\n Are you sure you want to continue?";
        public const string TEXT_INITIALIZE_FALSE = "It is recommended that all newly created logical drives be initialized unless you are attempting to recreate a previous configuration and recover data as initialization is a destructive process.\\nAre you sure you want to skip initialization?";
        public const string TEXT_VDGROUP_HIDE = "This will set the access policy as hidden for all the VD's in this Drive Group.\\n\\nAre you sure you want to hide the Drive Group?";
        public const string TEXT_VDGROUP_UNHIDE = "This will clear the access policy as hidden for all the VD's in this Drive Group.\\n\\nAre you sure you want to unhide the Drive Group?";
        /// <summary>
        /// The short success messages have no placeholder or line-break sequence, so they can be
        /// shown as they stand.
        /// </summary>
        public const string TEXT_VDGROUP_HIDE_SUCCESS = "DG Hide Success.";
        public const string TEXT_VDGROUP_UNHIDE_SUCCESS = "DG Unhide Success.";
        public const string TEXT_VD_HIDE = "This will set the access policy as hidden.\\n\\nAre you sure you want to hide the VD?";
        public const string TEXT_VD_HIDE_SUCCESS = "VD Hide Success.";
        public const string TEXT_VD_UNHIDE = "This will clear the access policy from hidden.\\n\\nAre you sure you want to unhide the VD?";
        public const string TEXT_VD_UNHIDE_SUCCESS = "VD Unhide Success."; 
        public const string TEXT_SET_ONLINE = "Forcing a drive online will change the virtual drive state. The drive will be immediately available for all virtual drive operations and may lead to data corruption.\\n  Are you sure you want to continue?";
        public const string TEXT_SET_ONLINE_PD = "Forcing an online drive to offline will change the participating virtual drive's state resulting as partially degraded or degraded or failed.\\n  Are you sure you want to continue?";
        public const string TEXT_SET_OFFLINE = "Forcing a drive offline will cause the virtual drive to become degraded or failed.\\n\\n  Are you sure you want to continue?";
        public const string TEXT_SET_CONTROLLER_DEFAULT = "Selecting this option will reset controller settings to factory default!\\n           Are you sure?";
        public const string TEXT_GLOBALHS_WARNING = "WARNING! None of the existing VD's will be covered by this Hot Spare Drive";
        public const string TEXT_NOT_SUPPORTED1 = "This feature is not supported by this simulator.";
        
        /// <summary>
        /// Each CHOICES_ array lists a setting's values in display order, and the CHOICE_ string
        /// below it names that setting. Readonly fixes only the array reference, so an element
        /// assigned elsewhere changes the list for every reader.
        /// </summary>
        public static readonly string[] CHOICES_ALARM_CONTROL = new string[] { "Enable", "Disable" };
        public const string CHOICE_ALARM_CONTROL = "alarmControl";

        public static readonly string[] CHOICES_COERCION_MODE = new string[] { "None", "128MB", "1GB" };
        public const string CHOICE_COERCION_MODE = "coercionMode";

        public static readonly string[] CHOICES_BIOS_MODE = new string[] { "Stop On Errors", "Pause on Errors", "Ignore errors", "Safe Mode on errors" };
        public const string CHOICE_BIOS_MODE = "biosMode";

        public const string CHOICE_BOOT_DEVICE = "bootDevice";
        
        /// <summary>
        /// Strip sizes double at each step from 64KB up to 1MB, so index 0 is the smallest of the
        /// five and index 4 the largest.
        /// </summary>
        public static readonly string[] CHOICES_STRIP = new string[] { "64KB", "128KB", "256KB", "512KB", "1MB" };
        public const string CHOICE_STRIP = "strip";

        public static readonly string[] CHOICES_READ = new string[] { "Ahead", "Normal" };
        public const string CHOICE_READ = "read";

        public static readonly string[] CHOICES_WRITE = new string[] { "Write Through", "Write Back", "Write Back with BBU" };
        public const string CHOICE_WRITE = "write";

        public static readonly string[] CHOICES_IO = new string[] { "Direct", "Cached" };
        public const string CHOICE_IO = "IO";

        /// <summary>
        /// Unchanged sits at index 0 here, ahead of Enable and Disable, while the alarm list starts
        /// with Enable. An index chosen in one of these tables therefore means something different
        /// in the other.
        /// </summary>
        public static readonly string[] CHOICES_DISK_CACHE = new string[] { "Unchanged", "Enable", "Disable" };
        public const string CHOICE_DISK_CACHE = "diskCache";

        public static readonly string[] CHOICES_EMULATION = new string[] { "Default", "Disable", "Force" };
        public const string CHOICE_EMULATION = "emulation";

        /// <summary>
        /// The product 512 * 1024 is evaluated as an int constant, 524,288, and then widened to
        /// ulong. This class does not fix the unit.
        /// </summary>
        public const ulong MINIMUM_CAPACITY = 512 * 1024;
    }
}
