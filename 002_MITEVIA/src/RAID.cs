/*
 * Describes a RAID array: its level, member drives and hot spares, plus two ulong sizes fixed at
 * construction. IsLevelAvailable maps a level and a drive count to a dashed display name when the
 * count meets that level's minimum. GetLevelName reuses it with a count high enough for every
 * level and swaps the dash for a space.
 */
using System;
using System.Collections.Generic;

namespace MITEVIA
{
    public class RAID
    {
        public RAIDLevel Level { get; private set; }
        public List<HardDrive> PhysicalDrives { get; private set; }
        /// <summary>
        /// Unlike the other members, this list can be replaced after construction.
        /// </summary>
        public List<HardDrive> HotSpareDrives { get; set; }
        public ulong Available { get; private set; }
        public ulong Total { get; private set; }

        public RAID(RAIDLevel level, List<HardDrive> physical, List<HardDrive> hotSpare, ulong available, ulong total)
        {
            Level = level;
            PhysicalDrives = physical;
            HotSpareDrives = hotSpare;
            Available = available;
            Total = total;
        }

        /// <summary>
        /// Minimum counts are RAID0 1, RAID1 2, RAID5 and RAID6 3, RAID10 4, and RAID50 and RAID60
        /// 6. For example, RAID5 with 2 drives returns false with a null name.
        /// </summary>
        public static bool IsLevelAvailable(RAIDLevel raidLevel, int count, out string levelName)
        {
            if (raidLevel == RAIDLevel.RAID0 && count >= 1)
            {
                levelName = "RAID-0";
                return true;
            }
            else if(raidLevel == RAIDLevel.RAID1 && count >= 2)
            {
                levelName = "RAID-1";
                return true;
            }
            else if(raidLevel == RAIDLevel.RAID5 && count >= 3)
            {
                levelName = "RAID-5";
                return true;
            }
            else if(raidLevel == RAIDLevel.RAID6 && count >= 3)
            {
                levelName = "RAID-6";
                return true;
            }
            else if(raidLevel == RAIDLevel.RAID10 && count >= 4)
            {
                levelName = "RAID-10";
                return true;
            }
            else if(raidLevel == RAIDLevel.RAID50 && count >= 6)
            {
                levelName = "RAID-50";
                return true;
            }
            else if(raidLevel == RAIDLevel.RAID60 && count >= 6)
            {
                levelName = "RAID-60";
                return true;
            }
            else
            {
                levelName = null;
                return false;
            }
        }

        public static string GetLevelName(RAIDLevel raidLevel)
        {
            string levelName = string.Empty;
            // A count of 8 meets every minimum, so any defined level gets a name; RAID50 yields
            // "RAID-50", which is returned as "RAID 50".
            IsLevelAvailable(raidLevel, 8, out levelName);
            return levelName.Replace("-", " ");
        }
    }
}
