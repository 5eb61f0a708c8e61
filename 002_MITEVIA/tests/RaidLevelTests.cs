using MITEVIA;
using Xunit;

public class RaidLevelTests
{
    /// <summary>
    /// The create wizard offers a level only when enough drives are chosen for it.
    /// </summary>
    [Theory]
    [InlineData(RAIDLevel.RAID1, 2, "RAID-1")]
    [InlineData(RAIDLevel.RAID5, 3, "RAID-5")]
    [InlineData(RAIDLevel.RAID10, 4, "RAID-10")]
    public void LevelIsOfferedFromItsDriveMinimumOn(RAIDLevel level, int minimum, string name)
    {
        string levelName;
        Assert.False(RAID.IsLevelAvailable(level, minimum - 1, out levelName));
        Assert.True(RAID.IsLevelAvailable(level, minimum, out levelName));
        Assert.Equal(name, levelName);
    }
}
