using System;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using System.Xml;
using MITEVIA;
using TerminalControls;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

/// <summary>
/// Drives frmSimulator as Program starts it: every key goes to its KeyDown handler, as the
/// keyboard sends it there, and the screens, menus and dialogs answer as a user sees them.
/// </summary>
public class SimulatorTests : IDisposable
{
    private static readonly FieldInfo[] settings = typeof(Globals).GetFields().Concat(typeof(Controller).GetFields()).ToArray();
    private static readonly object[] defaults = settings.Select(f => f.GetValue(null)).ToArray();
    private readonly frmSimulator simulator = new frmSimulator();

    public SimulatorTests()
    {
        simulator.Show();
        Application.DoEvents();
    }

    public void Dispose()
    {
        simulator.Dispose();
        for (int i = 0; i < settings.Length; i++)
            settings[i].SetValue(null, defaults[i]);
    }

    private static object Field(object owner, string name)
    {
        return owner.GetType().GetField(name, BindingFlags.Instance | BindingFlags.NonPublic).GetValue(owner);
    }

    private void Key(Keys key)
    {
        typeof(Control).GetMethod("OnKeyDown", BindingFlags.Instance | BindingFlags.NonPublic).Invoke(simulator, new object[] { new KeyEventArgs(key) });
        Application.DoEvents();
    }

    private void Keys(params Keys[] keys)
    {
        foreach (var key in keys)
            Key(key);
    }

    private Form Screen
    {
        get { return (Form)((Panel)Field(simulator, "pnlActiveForm")).Controls[0]; }
    }

    /// <summary>The popup that takes the keys: the top of the innermost popup stack.</summary>
    private TCUserControl Popup
    {
        get
        {
            TCUserControl top = null;
            for (var form = Screen as IPopupControl; form != null && form.HasActivePopup(); )
            {
                top = form.PopupControls.Peek();
                form = top.Controls.Count > 0 ? top.Controls[0] as IPopupControl : null;
            }
            return top;
        }
    }

    private Form Dialog
    {
        get { return (Form)Popup.Controls[0]; }
    }

    private ITerminalControl Active
    {
        get
        {
            var popup = Popup;
            return (popup == null ? Screen : popup is TCListView ? (Control)popup.Parent : popup.Controls[0]) as ITerminalControl;
        }
    }

    /// <summary>Down, and back Up at the end, through the open menu to the item, then Enter.</summary>
    private void Menu(string item)
    {
        var move = System.Windows.Forms.Keys.Down;
        for (string last = null; last != ((TCListView)Popup).Selected && ((TCListView)Popup).Selected.Trim() != item; )
        {
            last = ((TCListView)Popup).Selected;
            Key(move);
            if (move == System.Windows.Forms.Keys.Down && last == ((TCListView)Popup).Selected)
            {
                move = System.Windows.Forms.Keys.Up;
                last = null;
            }
        }
        Assert.Equal(item, ((TCListView)Popup).Selected.Trim());
        Key(System.Windows.Forms.Keys.Return);
    }

    /// <summary>Tab to the control of the dialog or screen with that name or text.</summary>
    private void TabTo(string nameOrText)
    {
        for (int i = 0; i < 20 && Active.ActiveTerminalControl.Name != nameOrText && Active.ActiveTerminalControl.Text != nameOrText; i++)
            Key(System.Windows.Forms.Keys.Tab);
        Assert.True(Active.ActiveTerminalControl.Name == nameOrText || Active.ActiveTerminalControl.Text == nameOrText, nameOrText);
    }

    private void Answer(string button)
    {
        TabTo(button);
        Key(System.Windows.Forms.Keys.Return);
    }

    private XmlElement TreeSelection
    {
        get { return (XmlElement)Field(Screen, "m_SelectedElement"); }
    }

    /// <summary>
    /// Up to the root of the VD tree, then Down to each node whose text starts so in turn,
    /// opening a collapsed one on the way with Right.
    /// </summary>
    private void TreeTo(params string[] path)
    {
        for (int i = 0; i < 40 && TreeSelection.ParentNode is XmlElement; i++)
            Key(System.Windows.Forms.Keys.Up);
        foreach (string text in path)
        {
            if (TreeSelection.GetAttribute("collapsed") == "true")
                Key(System.Windows.Forms.Keys.Right);
            for (int i = 0; i < 40 && !TreeSelection.GetAttribute("text").StartsWith(text); i++)
                Key(System.Windows.Forms.Keys.Down);
            Assert.StartsWith(text, TreeSelection.GetAttribute("text"));
        }
    }

    /// <summary>F2 on a tree node, then the menu item, and Right into a submenu's item.</summary>
    private void Operation(string item, string subItem = null)
    {
        Key(System.Windows.Forms.Keys.F2);
        if (subItem == null)
        {
            Menu(item);
            return;
        }
        for (int i = 0; i < 20 && ((TCListView)Popup).Selected.Trim() != item; i++)
            Key(System.Windows.Forms.Keys.Down);
        Key(System.Windows.Forms.Keys.Right);
        Menu(subItem);
    }

    private HardDrive Drive(int slot)
    {
        return simulator.Drives.Single(d => d.SlotNumber == slot.ToString());
    }

    /// <summary>The wizard's Advanced dialog, for a RAID-1 over the first two drives.</summary>
    private void OpenAdvancedForRaid1()
    {
        TreeTo("Intel");
        Key(System.Windows.Forms.Keys.Return);
        Key(System.Windows.Forms.Keys.Return);
        Menu("RAID-1");
        TabTo("tvDrives");
        Keys(System.Windows.Forms.Keys.Space, System.Windows.Forms.Keys.Space);
        Answer("btnVDAdvanced");
    }

    private void MakeGroup(string level, params int[] slots)
    {
        CreateVirtualDrive(level, slots);
        Answer("OK");
    }

    /// <summary>The create wizard from the tree root: level, drives in slot order, OK.</summary>
    private void CreateVirtualDrive(string level, params int[] slots)
    {
        TreeTo("Intel");
        Key(System.Windows.Forms.Keys.Return);
        Assert.IsType<frmVDCreate>(Dialog);
        Key(System.Windows.Forms.Keys.Return);
        Menu(level);
        TabTo("tvDrives");
        int row = 0;
        foreach (int slot in slots)
        {
            for (; row < slot; row++)
                Key(System.Windows.Forms.Keys.Down);
            Key(System.Windows.Forms.Keys.Space);
            row++;
        }
        Answer("btnOK");
    }

    [Fact]
    public void StartsOnTheVirtualDriveScreenWithNoConfiguration()
    {
        Assert.IsType<frmVD>(Screen);
        Assert.True(((TCLabel)Field(simulator, "lblFormVD")).HasFocus);
        var tree = Screen.Controls.OfType<TCTreeView>().Single();
        var drives = (XmlDocument)Field(Screen, "m_DrivesXml");
        Assert.EndsWith(" No Configuration Present !", tree.DrawNodeText((XmlElement)drives.DocumentElement.FirstChild));
        Assert.Equal(8, simulator.Drives.Count(d => d.DriveGroup == null));
    }

    [Fact]
    public void CtrlNAndCtrlPPageThroughTheScreensAndWrap()
    {
        Key(System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.N);
        Assert.IsType<frmPD>(Screen);
        Assert.True(((TCLabel)Field(simulator, "lblFormPD")).HasFocus);
        Assert.False(((TCLabel)Field(simulator, "lblFormVD")).HasFocus);
        Key(System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.P);
        Key(System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.P);
        Assert.IsType<frmProp>(Screen);
        Key(System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.N);
        Assert.IsType<frmVD>(Screen);
    }

    [Fact]
    public void F12OpensTheControllerScreenAndEnterReturns()
    {
        Key(System.Windows.Forms.Keys.F12);
        Assert.NotNull(simulator.Controls["pnlController"]);
        Key(System.Windows.Forms.Keys.Down);
        Key(System.Windows.Forms.Keys.Return);
        Assert.Null(simulator.Controls["pnlController"]);
        Assert.IsType<frmVD>(Field(simulator, "m_CurrentForm"));
    }

    [Fact]
    public void KeysStayWithTheSimulatorWhenADialogOpens()
    {
        TreeTo("Intel");
        Key(System.Windows.Forms.Keys.Return);
        Application.DoEvents();
        foreach (var key in new[] { System.Windows.Forms.Keys.Tab, System.Windows.Forms.Keys.Down })
        {
            var message = Message.Create(simulator.Handle, 0x100, new IntPtr((int)key), IntPtr.Zero);
            Assert.False(simulator.PreProcessMessage(ref message), key.ToString());
        }
        Assert.False(Dialog.ContainsFocus);
    }

    [Fact]
    public void TreeBrowsesCollapsesAndShowsTheNode()
    {
        TreeTo("Unconfigured Drives");
        Key(System.Windows.Forms.Keys.Left);
        Assert.Equal("true", TreeSelection.GetAttribute("collapsed"));
        Key(System.Windows.Forms.Keys.Right);
        Key(System.Windows.Forms.Keys.Right);
        Assert.Equal("--:--:00: Ready: 67.05 GB", TreeSelection.GetAttribute("text"));
    }

    [Fact]
    public void F2OnTheRootOpensTheControllerMenu()
    {
        TreeTo("Intel");
        Key(System.Windows.Forms.Keys.F2);
        var menu = (TCListView)Popup;
        Assert.Equal("Create Virtual Drive", menu.Selected);
        menu.NavigateDown();
        menu.NavigateDown();
        Assert.Equal("Disable Data Protection", menu.Selected);
        Key(System.Windows.Forms.Keys.Escape);
        Assert.Null(Popup);
    }

    [Fact]
    public void CreateWizardStartsOnTheLevelAndMakesARaid1Group()
    {
        TreeTo("Intel");
        Key(System.Windows.Forms.Keys.Return);
        Assert.Equal("cmbLevel", Active.ActiveTerminalControl.Name);
        Key(System.Windows.Forms.Keys.Escape);
        CreateVirtualDrive("RAID-1", 0, 1);
        Assert.IsType<frmMessageBox>(Dialog);
        Assert.Equal("CANCEL", Active.ActiveTerminalControl.Text);
        Answer("OK");
        Assert.Null(Popup);
        var members = simulator.Drives.Where(d => d.DriveGroup != null).ToList();
        Assert.Equal(new[] { "0", "1" }, members.Select(d => d.SlotNumber).ToArray());
        Assert.Equal(RAIDLevel.RAID1, members[0].DriveGroup.Configuration.Level);
        Assert.Equal(71999422464UL, members[0].DriveGroup.Configuration.Total);
        TreeTo("Drive Group: 0, RAID 1");
    }

    [Fact]
    public void F5RefreshesTheTreeBackToItsDefaultSelection()
    {
        TreeTo("Intel");
        Key(System.Windows.Forms.Keys.F5);
        Assert.StartsWith("--:--:00", TreeSelection.GetAttribute("text"));
    }

    [Fact]
    public void CtrlSOnControllerSettingsStoresTheRatesAndAnEmptiedOneAsZero()
    {
        Key(System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.N);
        Key(System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.N);
        TabTo("tcTextBox1");
        Keys(System.Windows.Forms.Keys.Back, System.Windows.Forms.Keys.Back, System.Windows.Forms.Keys.Back, System.Windows.Forms.Keys.D4, System.Windows.Forms.Keys.D2);
        Key(System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.S);
        Assert.Equal(42, Controller.RebuildRate);
        TabTo("tcTextBox1");
        Keys(System.Windows.Forms.Keys.Back, System.Windows.Forms.Keys.Back);
        Key(System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.S);
        Assert.Equal(0, Controller.RebuildRate);
        TabTo("tcTextBox1");
        Keys(System.Windows.Forms.Keys.D5, System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.S);
        Assert.Equal(5, Controller.RebuildRate);
    }

    [Fact]
    public void ControllerSettingsApplyAndCancel()
    {
        Key(System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.P);
        Key(System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.P);
        TabTo("tcTextBox2");
        Keys(System.Windows.Forms.Keys.D7);
        TabTo("tcCheckBox4");
        Key(System.Windows.Forms.Keys.Space);
        Answer("btnCancel");
        Assert.Equal(0, Controller.BGIRate);
        Assert.Equal("0", Screen.Controls.Find("tcTextBox2", true)[0].Text);
        TabTo("tcTextBox2");
        Keys(System.Windows.Forms.Keys.D7);
        TabTo("tcCheckBox4");
        Key(System.Windows.Forms.Keys.Space);
        Answer("btnApply");
        Assert.Equal(7, Controller.BGIRate);
        Assert.True(Controller.EnhancedImport);
    }

    [Fact]
    public void FactoryDefaultsResetTheSettingsOnOk()
    {
        Key(System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.N);
        Key(System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.N);
        Answer("btnRestoreDefaults");
        Answer("OK");
        Answer("btnApply");
        Assert.Equal(30, Controller.RebuildRate);
        Assert.False(Controller.EnableStopCC);
    }

    [Fact]
    public void PropertiesPageTurnsWithSpace()
    {
        Key(System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.P);
        var page = Screen.Controls.OfType<TCPageView>().Single();
        Assert.Equal(0, Field(page, "page"));
        Key(System.Windows.Forms.Keys.Space);
        Assert.Equal(1, Field(page, "page"));
    }

    [Fact]
    public void AdvancedSettingsStoreTheStripSizeAndInitialization()
    {
        OpenAdvancedForRaid1();
        Assert.IsType<frmVDAdvanced>(Dialog);
        Key(System.Windows.Forms.Keys.Return);
        Menu("64KB");
        TabTo("cbxInitialize");
        Key(System.Windows.Forms.Keys.Space);
        Answer("OK");
        Answer("btnOK");
        Assert.Equal("64KB", Globals.StripSize);
        Answer("btnOK");
        Assert.Equal("Initialization complete on VD 0", Dialog.Text);
        Key(System.Windows.Forms.Keys.Return);
        Assert.Equal("64KB", Drive(0).DriveGroup.StripSize);
    }

    [Fact]
    public void CancelledWizardAfterAdvancedReportsNothing()
    {
        OpenAdvancedForRaid1();
        TabTo("cbxInitialize");
        Key(System.Windows.Forms.Keys.Space);
        Answer("OK");
        TabTo("cbxConfigure");
        Key(System.Windows.Forms.Keys.Space);
        Answer("btnOK");
        Key(System.Windows.Forms.Keys.Escape);
        Assert.Null(Popup);
        Assert.All(simulator.Drives, d => Assert.Null(d.DriveGroup));
    }

    [Fact]
    public void ClearConfigurationRemovesEveryGroup()
    {
        MakeGroup("RAID-1", 0, 1);
        TreeTo("Intel");
        Operation("Clear Configuration");
        Answer("YES");
        Assert.All(simulator.Drives, d => Assert.Null(d.DriveGroup));
        TreeTo(" No Configuration Present !");
    }

    [Fact]
    public void DataProtectionTurnsOffAndOn()
    {
        TreeTo("Intel");
        Operation("Disable Data Protection");
        Answer("YES");
        Assert.False(Globals.DataProtection);
        TreeTo("Intel");
        Operation("Enable Protection");
        Answer("OK");
        Assert.True(Globals.DataProtection);
    }

    [Fact]
    public void DedicatedHotSpareIsKeptForItsGroup()
    {
        MakeGroup("RAID-1", 0, 1);
        TreeTo("Drive Group: 0");
        Operation("Manage Ded. HS");
        Assert.IsType<frmHotSpare>(Dialog);
        Key(System.Windows.Forms.Keys.Space);
        Answer("btnOK");
        Assert.Equal(0, Drive(2).HotspareGroup);
        Assert.Equal(new[] { Drive(2) }, Drive(0).DriveGroup.Configuration.HotSpareDrives);
    }

    [Fact]
    public void DeleteDriveGroupFreesItsDrives()
    {
        MakeGroup("RAID-1", 0, 1);
        MakeGroup("RAID-1", 2, 3);
        TreeTo("Drive Group: 1");
        Operation("Delete Drive Group");
        Answer("YES");
        Assert.Null(Drive(2).DriveGroup);
        Assert.NotNull(Drive(0).DriveGroup);
    }

    [Fact]
    public void HideAndUnhideTheGroupAndTheVirtualDrive()
    {
        MakeGroup("RAID-1", 0, 1);
        TreeTo("Drive Group: 0");
        Operation("Hide Drive Group");
        Answer("YES");
        Assert.Equal("DG Hide Success.", Dialog.Text);
        Key(System.Windows.Forms.Keys.Return);
        Assert.True(Drive(0).DriveGroup.Hidden);
        TreeTo("Drive Group: 0", "Virtual Drives", "ID: 0");
        Operation("Unhide VD");
        Answer("YES");
        Assert.Equal("VD Unhide Success.", Dialog.Text);
        Key(System.Windows.Forms.Keys.Return);
        Assert.False(Drive(0).DriveGroup.Hidden);
    }

    [Fact]
    public void VirtualDriveInitializationReportsCompletion()
    {
        MakeGroup("RAID-1", 0, 1);
        TreeTo("Drive Group: 0", "Virtual Drives", "ID: 0");
        Operation("Initialization", "Fast Init");
        Answer("YES");
        Assert.Equal("Initialization complete on VD 0", Dialog.Text);
    }

    [Fact]
    public void VirtualDrivePropertiesRenameTheDrive()
    {
        MakeGroup("RAID-1", 0, 1);
        TreeTo("Drive Group: 0", "Virtual Drives", "ID: 0");
        Operation("Properties");
        Assert.IsType<frmVDProp>(Dialog);
        TabTo("fldName");
        Keys(System.Windows.Forms.Keys.D, System.Windows.Forms.Keys.B);
        Answer("btnOK");
        Assert.Equal("db", Drive(1).DriveGroup.Name);
        TreeTo("Drive Group: 0", "Virtual Drives", "ID: 0, db");
    }

    [Fact]
    public void AdvancedSoftwareOptionsActivateIsNotSupported()
    {
        TreeTo("Intel");
        Operation("Advanced Software Options");
        Assert.IsType<frmMegaRAID>(Dialog);
        Answer("btnActivate");
        Assert.Equal("This feature is not supported by this simulator.", Dialog.Text);
    }

    [Fact]
    public void CopybackMovesTheChosenDriveIntoTheGroup()
    {
        MakeGroup("RAID-1", 0, 1);
        TreeTo("Drive Group: 0", "Drives", "--:--:00");
        Operation("Copyback", "Start");
        Assert.IsType<frmCopyback>(Dialog);
        Key(System.Windows.Forms.Keys.Space);
        Answer("btnOK");
        Assert.Null(Drive(0).DriveGroup);
        Assert.Equal(0, Drive(2).DriveGroup.Id);
        Assert.Contains(Drive(2), Drive(1).DriveGroup.Configuration.PhysicalDrives);
    }

    [Fact]
    public void OfflineDriveIsReplacedByTheDedicatedSpareBeforeTheGlobalOne()
    {
        MakeGroup("RAID-1", 0, 1);
        TreeTo("Drive Group: 0");
        Operation("Manage Ded. HS");
        Key(System.Windows.Forms.Keys.Down);
        Key(System.Windows.Forms.Keys.Space);
        Answer("btnOK");
        Drive(2).HotspareGroup = -2;
        TreeTo("Drive Group: 0", "Drives", "--:--:01");
        Operation("Place Drive Offline");
        Answer("YES");
        Assert.Equal(0, Drive(3).DriveGroup.Id);
        Assert.Null(Drive(1).DriveGroup);
        Assert.Equal(-2, Drive(2).HotspareGroup);
    }

    [Fact]
    public void OfflineDriveWithoutSpareDegradesTheVirtualDriveUntilOnline()
    {
        MakeGroup("RAID-1", 0, 1);
        TreeTo("Drive Group: 0", "Drives", "--:--:01");
        Operation("Place Drive Offline");
        Answer("YES");
        Assert.False(Drive(1).Online);
        TreeTo("Drive Group: 0", "Virtual Drives", "ID: 0");
        Assert.Equal("Yellow", TreeSelection.GetAttribute("textColor"));
        TreeTo("Drive Group: 0", "Drives", "--:--:01: Offline");
        Operation("Place Drive Online");
        Answer("YES");
        Assert.True(Drive(1).Online);
    }

    [Fact]
    public void Raid0OfflineDriveTakesNoSpareAndFailsTheVirtualDrive()
    {
        MakeGroup("RAID-0", 0, 1);
        Drive(2).HotspareGroup = -2;
        TreeTo("Drive Group: 0", "Drives", "--:--:01");
        Operation("Place Drive Offline");
        Answer("YES");
        Assert.Equal(-2, Drive(2).HotspareGroup);
        TreeTo("Drive Group: 0", "Virtual Drives", "ID: 0");
        Assert.Equal("DarkRed", TreeSelection.GetAttribute("textColor"));
    }

    [Fact]
    public void PhysicalDrivesBrowseTheTableTheEnclosureAndThePages()
    {
        Key(System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.N);
        Key(System.Windows.Forms.Keys.Down);
        Assert.Equal("showDrive@1", ((XmlElement)Field(Screen, "m_SelectedElement")).GetAttribute("onNodeSelected"));
        Keys(System.Windows.Forms.Keys.Up, System.Windows.Forms.Keys.Up);
        var page = Screen.Controls.OfType<TCPageView>().Single();
        Assert.Equal("   Enclosure Info", page.SubInfoText);
        Keys(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Tab);
        Key(System.Windows.Forms.Keys.Enter);
        Assert.Equal(1, Field(page, "page"));
    }

    [Fact]
    public void PhysicalDriveMenuMakesAndRemovesAGlobalSpare()
    {
        Key(System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.N);
        Key(System.Windows.Forms.Keys.Down);
        Key(System.Windows.Forms.Keys.F2);
        Menu("Make Global HS");
        Answer("OK");
        Assert.Equal(-2, Drive(1).HotspareGroup);
        Keys(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.F2);
        Menu("Remove Hot Spare Drive");
        Assert.Equal(-1, Drive(1).HotspareGroup);
    }

    [Fact]
    public void PhysicalDriveMenuForcesOfflineAndOnlineAndPreparesRemoval()
    {
        MakeGroup("RAID-1", 0, 1);
        Key(System.Windows.Forms.Keys.Control | System.Windows.Forms.Keys.N);
        Key(System.Windows.Forms.Keys.F2);
        Menu("Place Drive Offline");
        Answer("OK");
        Assert.False(Drive(0).Online);
        Key(System.Windows.Forms.Keys.F2);
        Menu("Place Drive Online");
        Answer("OK");
        Assert.True(Drive(0).Online);
        Keys(System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.Down, System.Windows.Forms.Keys.F2);
        Menu("Prepare  for Removal");
        Assert.True(Drive(2).ForRemoval);
    }

    [Fact]
    public void MessageBoxAnswersWithItsKeys()
    {
        TreeTo("Intel");
        Operation("Clear Configuration");
        Assert.Equal("NO", Active.ActiveTerminalControl.Text);
        Key(System.Windows.Forms.Keys.Tab);
        Assert.Equal("YES", Active.ActiveTerminalControl.Text);
        Key(System.Windows.Forms.Keys.Escape);
        Assert.Null(Popup);
        Operation("Clear Configuration");
        Key(System.Windows.Forms.Keys.Space);
        Assert.Null(Popup);
    }

    [Theory]
    [InlineData("RAID-5", new[] { 0, 1, 2 }, 143998844928UL, "0,0,0")]
    [InlineData("RAID-6", new[] { 0, 1, 2 }, 71999422464UL, "0,0,0")]
    [InlineData("RAID-10", new[] { 0, 1, 2, 3, 4, 5 }, 215998267392UL, "0,0,1,1,2,2")]
    public void EachLevelGetsItsCapacityAndSpans(string level, int[] slots, ulong total, string spans)
    {
        MakeGroup(level, slots);
        var members = slots.Select(Drive).ToList();
        Assert.Equal(total, members[0].DriveGroup.Configuration.Total);
        Assert.Equal(spans, string.Join(",", members.Select(d => d.DriveGroup.Span)));
    }

    [Fact]
    public void WizardOffersOnlyTheLevelsTheFreeDrivesAllow()
    {
        MakeGroup("RAID-1", 0, 1, 2, 3, 4, 5);
        TreeTo("Intel");
        Key(System.Windows.Forms.Keys.Return);
        Key(System.Windows.Forms.Keys.Return);
        var levels = ((XmlDocument)Field(Popup, "document")).DocumentElement.ChildNodes.Cast<XmlElement>().Select(e => e.GetAttribute("text").Trim());
        Assert.Equal(new[] { "RAID-0", "RAID-1" }, levels.ToArray());
    }

    [Fact]
    public void WizardTakesTheSizeUnitAndName()
    {
        TreeTo("Intel");
        Key(System.Windows.Forms.Keys.Return);
        TabTo("tvDrives");
        Keys(System.Windows.Forms.Keys.Space, System.Windows.Forms.Keys.Space);
        TabTo("cmbSuffix");
        Key(System.Windows.Forms.Keys.Return);
        Menu("MB");
        Key(System.Windows.Forms.Keys.Up);
        while (Dialog.Controls.Find("txtSize", true)[0].Text.Length > 0)
            Key(System.Windows.Forms.Keys.Back);
        Keys(System.Windows.Forms.Keys.D5, System.Windows.Forms.Keys.D0);
        TabTo("txtName");
        Keys(System.Windows.Forms.Keys.V, System.Windows.Forms.Keys.D1);
        Answer("btnOK");
        Answer("OK");
        Assert.Equal("v1", Drive(0).DriveGroup.Name);
        Assert.InRange(Drive(0).DriveGroup.Configuration.Total, 49UL << 20, 51UL << 20);
    }
}
