/*
 * Models physical drives and the groups they belong to. LoadHardDrives builds a list of eight
 * drives that are identical except for slot number and connector. Each drive is online and not
 * marked for removal. A drive can point to a DriveGroup, whose Configuration is a RAID that in
 * turn holds lists of drives, so drive, group and array refer to one another.
 */
using System;
using System.Collections.Generic;
using System.Linq;

namespace MITEVIA
{
    public class HardDrive
    {
        public string Secured
        {
            get;
            set;
        }
        public string EncryptionCapable
        {
            get;
            set;
        }
        public string EKMSupport
        {
            get;
            set;
        }
        public string Connector
        {
            get;
            set;
        }
        public string EnclosureModel
        {
            get;
            set;
        }
        public string SlotNumber
        {
            get;
            set;
        }
        public string SectorSizeLogical
        {
            get;
            set;
        }
        public string SectorSizePhysical
        {
            get;
            set;
        }
        public string ProductId
        {
            get;
            set;
        }
        public string Revision
        {
            get;
            set;
        }
        public string DiskWriteCache
        {
            get;
            set;
        }
        public string StateSMART
        {
            get;
            set;
        }
        public string StatePower
        {
            get;
            set;
        }
        public string Operation
        {
            get;
            set;
        }
        /// <summary>
        /// A string count; 3000000000 passed through FormatBits reads "3 Gb".
        /// </summary>
        public string DeviceLinkMax
        {
            get;
            set;
        }
        public string DeviceLinkNegotiated
        {
            get;
            set;
        }
        public string Certified
        {
            get;
            set;
        }
        public string TemperatureValue
        {
            get;
            set;
        }
        public string ProtectionEligible
        {
            get;
            set;
        }
        public string WidePortCapable
        {
            get;
            set;
        }
        /// <summary>
        /// Held as a string of a byte count; 71999422464 passed through FormatBytes reads "67.05
        /// GB" (71999422464 / 1024 / 1024 / 1024 = 67.0546875).
        /// </summary>
        public string DriveCapacity
        {
            get;
            set;
        }
        public string DriveVendor
        {
            get;
            set;
        }
        public string DriveType
        {
            get;
            set;
        }
        /// <summary>
        /// LoadHardDrives sets this to -1 for every drive it creates.
        /// </summary>
        public int HotspareGroup
        {
            get;
            set;
        }
        /// <summary>
        /// Left unset by LoadHardDrives, so it is null until a caller assigns a group.
        /// </summary>
        public DriveGroup DriveGroup
        {
            get;
            set;
        }
        public bool ForRemoval
        {
            get;
            set;
        }
        public bool Online
        {
            get;
            set;
        }

        /// <summary>
        /// Each drive is added before the next one is built, so drives.Count is its zero-based
        /// slot. Slots 0 to 3 get connector "Port 0 - 3" and slots 4 to 7 get "Port 4 - 7". Every
        /// call builds a new list of new objects.
        /// </summary>
        public static List<HardDrive> LoadHardDrives()
        {
            List<HardDrive> drives = new List<HardDrive>();

            for (int i = 0; i < 8; i++)
            {
                HardDrive singleDrive = new HardDrive()
                {
                    Secured = "No",
                    EncryptionCapable = "No",
                    EKMSupport = "Disabled",
                    EnclosureModel = "SGPIO",
                    SectorSizeLogical = "512",
                    SectorSizePhysical = "512",
                    ProductId = "ST373454SS",
                    Revision = "0002",
                    DiskWriteCache = "N/A",
                    StateSMART = "No Error",
                    StatePower = "ON",
                    Operation = "None",
                    DeviceLinkMax = "3000000000",
                    DeviceLinkNegotiated = "3000000000",
                    Certified = "No",
                    TemperatureValue = "45",
                    ProtectionEligible = "No",
                    WidePortCapable = "No",
                    DriveCapacity = "71999422464",
                    DriveVendor = "SEAGATE",
                    DriveType = "SAS",
                    SlotNumber = drives.Count.ToString(),
                    HotspareGroup = -1,
                    Connector = drives.Count < 4 ? "Port 0 - 3" : "Port 4 - 7",
                    ForRemoval = false,
                    Online = true
                };

                // Adding here raises drives.Count, which the next iteration's SlotNumber and
                // Connector read.
                drives.Add(singleDrive);
            }

            return drives;
        }
    }

    /// <summary>
    /// A group of drives with an id, a span count, a name, a strip size string, a hidden flag and a
    /// RAID configuration. All of these are plain settable values with no validation.
    /// </summary>
    public class DriveGroup
    {
        public int Id
        {
            get;
            set;
        }
        public int Span
        {
            get;
            set;
        }
        public string Name
        {
            get;
            set;
        }
        public string StripSize
        {
            get;
            set;
        }
        public bool Hidden
        {
            get;
            set;
        }
        /// <summary>
        /// Nothing here keeps RAID.PhysicalDrives in step with the DriveGroup references on the
        /// drives, so whoever assigns one must update the other.
        /// </summary>
        public RAID Configuration
        {
            get;
            set;
        }
    }
}
