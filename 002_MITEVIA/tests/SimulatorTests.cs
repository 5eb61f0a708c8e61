using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using System.Xml;
using MITEVIA;
using TerminalControls;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

public class SimulatorTests
{
    private static object Field(object owner, string name)
    {
        return owner.GetType().GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(owner);
    }

    /// <summary>
    /// The program's start: frmSimulator opens on the VD Mgmt screen, whose tree shows that no
    /// configuration is present.
    /// </summary>
    [Fact]
    public void StartsOnTheVirtualDriveScreenWithNoConfiguration()
    {
        using (var simulator = new frmSimulator())
        {
            simulator.Show();
            Application.DoEvents();

            var screens = (Panel)Field(simulator, "pnlActiveForm");
            var front = screens.Controls[0];
            Assert.IsType<frmVD>(front);
            Assert.True(((TCLabel)Field(simulator, "lblFormVD")).HasFocus);

            var tree = front.Controls.OfType<TCTreeView>().Single();
            var drives = (XmlDocument)Field(front, "m_DrivesXml");
            Assert.EndsWith(" No Configuration Present !", tree.DrawNodeText((XmlElement)drives.DocumentElement.FirstChild));
            Assert.Equal(8, simulator.Drives.Count(d => d.DriveGroup == null));
        }
    }
}
