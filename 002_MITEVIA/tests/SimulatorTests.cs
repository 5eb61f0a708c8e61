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
    private readonly frmSimulator simulator = new frmSimulator();

    public SimulatorTests()
    {
        Globals.DataProtection = true;
        Globals.StripSize = null;
        simulator.Show();
        Application.DoEvents();
    }

    public void Dispose()
    {
        simulator.Dispose();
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

    /// <summary>Down through the open menu to the item, then Enter.</summary>
    private void Menu(string item)
    {
        for (int i = 0; i < 20 && ((TCListView)Popup).Selected.Trim() != item; i++)
            Key(System.Windows.Forms.Keys.Down);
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

    /// <summary>Up to the root of the VD tree, then Down to the first node whose text starts so.</summary>
    private void TreeTo(string text)
    {
        for (int i = 0; i < 40 && TreeSelection.ParentNode is XmlElement; i++)
            Key(System.Windows.Forms.Keys.Up);
        for (int i = 0; i < 40 && !TreeSelection.GetAttribute("text").StartsWith(text); i++)
            Key(System.Windows.Forms.Keys.Down);
        Assert.StartsWith(text, TreeSelection.GetAttribute("text"));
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
}
