/*
 * Enum values are sequential indexes, not the RAID level numbers.
 */
namespace MITEVIA
{
    public enum RAIDLevel
    {
        RAID0 = 0,
        RAID1 = 1,
        RAID5 = 2,
        RAID6 = 3,
        RAID10 = 4,
        RAID50 = 5,
        RAID60 = 6
    }
}
