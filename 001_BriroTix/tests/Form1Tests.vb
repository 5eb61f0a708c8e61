<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives Form1 as a user does, from its start: Enter clicks the focused button, Space presses it
''' too, the arrows are stood in for by focusing the next item, and every key also goes through the
''' form's key preview into Form1_KeyDown.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test starts from a fresh
    ''' form. The assembly attribute keeps tests from running side by side, which matters because
    ''' ChooseThroughMessageBox treats any open form other than this one as the window it is waiting
    ''' for.
    ''' </summary>
    Private ReadOnly form As New BriroTix.Form1()

    ''' <summary>
    ''' Show creates the handles and runs the form's start-up code. DoEvents then drains the queued
    ''' messages, so focus has settled before the first assertion; the check that the configure
    ''' button is active on entry depends on this.
    ''' </summary>
    Public Sub New()
        form.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Each test's form is disposed here, so windows from earlier tests do not pile up in
    ''' Application.OpenForms.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ''' <summary>
    ''' With searchAllChildren set to True, the search reaches controls nested inside panels.
    ''' Indexing the first match throws IndexOutOfRangeException when no control has that name, so a
    ''' misspelt name fails the test at this point.
    ''' </summary>
    Private Function C(name As String) As Control
        Return form.Controls.Find(name, True)(0)
    End Function

    ''' <summary>
    ''' Form fields declared with Dim are private instance fields, hence NonPublic. If no field
    ''' matches, GetField returns Nothing and GetValue throws. The boxed value is compared with
    ''' Equals, so Assert.Equal(1, ...) passes only while the field holds an Integer 1, not "1" or
    ''' 1.0.
    ''' </summary>
    Private Function Field(name As String) As Object
        Return GetType(BriroTix.Form1).GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.IgnoreCase).GetValue(form)
    End Function

    ''' <summary>
    ''' Visible reads False when any parent is hidden, so this reports whether the control can
    ''' actually be seen on screen.
    ''' </summary>
    Private Function Shown(name As String) As Boolean
        Return C(name).Visible
    End Function

    ''' <summary>Sends a key down the way a focused control hands it to its form.</summary>
    Private Sub Key(k As Keys)
        ' &H100 is the Windows key-down message, with the key code in wParam. The message is
        ' addressed to the focused control, so this throws if nothing has focus.
        Dim msg As Message = Message.Create(form.ActiveControl.Handle, &H100, New IntPtr(k), IntPtr.Zero)
        ' ProcessKeyPreview is protected, so reflection is needed. Invoke dispatches virtually, so
        ' the form's own override runs and raises its KeyDown. The focused control never gets the
        ' key itself, which is why a button is not clicked by Key alone.
        GetType(Control).GetMethod("ProcessKeyPreview", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, New Object() {msg})
        ' Runs whatever the key handler queued, such as focus changes, before the caller asserts.
        Application.DoEvents()
    End Sub

    ''' <summary>Enter or Space: the key goes to the form, and a focused button is pressed.</summary>
    Private Sub Press(k As Keys)
        ' The button is taken before the key is sent, because the KeyDown handler may move focus.
        ' The click then lands on the control that had focus when the key went down. When focus is
        ' not on a button, only the key is delivered.
        Dim target = TryCast(form.ActiveControl, Button)
        Key(k)
        If target IsNot Nothing Then target.PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Moves to an item, as the arrow keys do, and presses Enter on it.</summary>
    Private Sub Choose(name As String)
        ' Focus returns False for a hidden or disabled control. In that case the Enter that
        ' follows acts on whatever is already active, so a wrong step carries on silently rather
        ' than failing here.
        C(name).Focus()
        ' Lets the focus handlers run, for example the description label and colours that
        ' MenuItemsDescribeThemselvesWhenFocused checks, before Enter is pressed.
        Application.DoEvents()
        Press(Keys.Enter)
    End Sub

    ''' <summary>
    ''' Ports are toggled in the order given. The tests show the order sets the labels, so ports 3
    ''' then 5 become A00-00 and A00-01. Space goes through Key, not Press, so only the form's
    ''' KeyDown sees it.
    ''' </summary>
    Private Sub SelectDrives(ParamArray ports As Integer())
        For Each port In ports
            C("btnPort" & port).Focus()
            Key(Keys.Space)
        Next
    End Sub

    ''' <summary>Space on the span, F10 into the Virtual Drive dialog.</summary>
    Private Sub OpenVirtualDriveDialog()
        ' The first F10 shows the span selection, and Space on the focused span marks it SPAN-1.
        ' Only the second F10 opens the virtual drive dialog; without the Space it stays closed,
        ' as F10OffersTheSpanAndItsInformation shows.
        Key(Keys.F10)
        Press(Keys.Space)
        Key(Keys.F10)
    End Sub

    ''' <summary>Easy Configuration: one virtual drive over the given ports, accepted and saved.</summary>
    Private Sub CreateVirtualDrive(save As Boolean, ParamArray ports As Integer())
        ' The configure menu is opened only when it is hidden. That lets the helper run from the
        ' main menu or straight after an earlier call, which leaves the configure menu open.
        If Not Shown("pnlConfigure") Then Choose("btnConifgure")
        Choose("btnEasyConfig")
        SelectDrives(ports)
        OpenVirtualDriveDialog()
        Choose("btnf10accept")
        ' Leaving the array selection brings up the save question that the next line answers.
        Key(Keys.Escape)
        Choose(If(save, "btnSaveConfigYes", "btnSaveConfigNo"))
    End Sub

    ''' <summary>Closes the message box that a click opens, and returns its title.</summary>
    Private Function ChooseThroughMessageBox(name As String, whileOpen As Action) As String
        ' Stays Nothing if no other form opens. The timer then keeps ticking until Using disposes
        ' it.
        Dim title As String = Nothing
        Using timer As New Timer With {.Interval = 200}
            ' If the click opens a modal window, Choose does not return until that window closes.
            ' The tick, raised on the UI thread while that window runs its message loop, is what
            ' finds the window and closes it.
            AddHandler timer.Tick, Sub()
                                       For Each open As Form In Application.OpenForms
                                           If open IsNot form Then
                                               ' The timer is stopped first, so a second tick
                                               ' cannot fire while whileOpen or Close is running.
                                               timer.Stop()
                                               title = open.Text
                                               whileOpen()
                                               open.Close()
                                               ' Closing the window changes Application.OpenForms,
                                               ' so the loop has to stop before For Each reads the
                                               ' collection again.
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            Choose(name)
        End Using
        Return title
    End Function

    <Fact>
    Public Sub MenuItemsDescribeThemselvesWhenFocused()
        C("btnObjects").Focus()
        Application.DoEvents()
        Assert.Equal("Configure Objects Like Adapter Parameters ", C("lblMgtDescription").Text)
        ' The focused item shows Silver while the others keep MediumBlue.
        Assert.Equal(Color.Silver, C("btnObjects").BackColor)
        Assert.Equal(Color.MediumBlue, C("btnConifgure").BackColor)
    End Sub

    <Fact>
    Public Sub EnterOnConfigureOpensTheConfigurationMenuAndEscClosesIt()
        Assert.Same(C("btnConifgure"), form.ActiveControl)
        Press(Keys.Enter)
        Assert.True(Shown("pnlConfigure"))
        Assert.Same(C("btnEasyConfig"), form.ActiveControl)
        Key(Keys.Escape)
        Assert.False(Shown("pnlConfigure"))
        Assert.Same(C("btnConifgure"), form.ActiveControl)
    End Sub

    <Fact>
    Public Sub EasyConfigurationSelectsAndDeselectsDrivesWithSpace()
        Choose("btnConifgure")
        Choose("btnEasyConfig")
        Assert.Equal("Easy Configuration - ARRAY SELECTION MENU", C("lblConfigure").Text)
        SelectDrives(3, 5)
        Assert.Equal("ONLIN A00-00", C("btnPort3").Text)
        Assert.Equal("ONLIN A00-01", C("btnPort5").Text)
        SelectDrives(3)
        Assert.Equal("READY", C("btnPort3").Text)
        ' Two drives selected minus the one deselected leaves one.
        Assert.Equal(1, Field("selected"))
        SelectDrives(4)
        Assert.Equal("ONLIN A00-00", C("btnPort4").Text)
        Assert.Equal("ONLIN A00-01", C("btnPort5").Text)
        Key(Keys.Escape)
        Assert.False(Shown("pnlEasyConfig"))
    End Sub

    <Fact>
    Public Sub DrivesLeftWithEscAreNotKeptForTheNextArray()
        Choose("btnConifgure")
        Choose("btnEasyConfig")
        SelectDrives(4)
        Key(Keys.Escape)
        Choose("btnEasyConfig")
        SelectDrives(2, 3)
        OpenVirtualDriveDialog()
        ' Port 4 was selected and then left with Esc. Only ports 2 and 3 count, so the default
        ' RAID 1 shows one 237464 MB drive; a kept port 4 would change the array.
        Assert.Equal("Size    = 237464MB", C("btnf10size").Text)
    End Sub

    <Fact>
    Public Sub F2ShowsTheDriveAndF3TheConfiguredDrives()
        Choose("btnConifgure")
        Choose("btnEasyConfig")
        C("btnPort4").Focus()
        Key(Keys.F2)
        Assert.True(Shown("pnlPort4Info"))
        ' Any key closes the information panel.
        Key(Keys.A)
        Assert.False(Shown("pnlPort4Info"))
        C("btnPort4").Focus()
        Key(Keys.F3)
        Assert.True(Shown("pnlInitialize"))
        Assert.True(Shown("pnlFooter"))
        Key(Keys.A)
        Assert.False(Shown("pnlInitialize"))
    End Sub

    <Fact>
    Public Sub F4MakesAHotSpareOnYesOnly()
        Choose("btnConifgure")
        Choose("btnEasyConfig")
        C("btnPort5").Focus()
        Key(Keys.F4)
        Assert.True(Shown("pnlHotSpare"))
        ' No has focus by default, so a bare Enter declines the hot spare.
        Assert.Same(C("btnHotSpareNo"), form.ActiveControl)
        Press(Keys.Enter)
        Assert.Equal("READY", C("btnPort5").Text)
        C("btnPort5").Focus()
        Key(Keys.F4)
        Choose("btnHotSpareYes")
        Assert.False(Shown("pnlHotSpare"))
        Assert.Equal("HOTSP", C("btnPort5").Text)
        ' Space on a hot spare does not select it into the array.
        SelectDrives(5)
        Assert.Equal("HOTSP", C("btnPort5").Text)
    End Sub

    <Fact>
    Public Sub F10OffersTheSpanAndItsInformation()
        Choose("btnConifgure")
        Choose("btnEasyConfig")
        SelectDrives(2, 3)
        Key(Keys.F10)
        Assert.True(Shown("pnlSelConfigArray"))
        Key(Keys.F3)
        Assert.Equal("2", C("lblSlotNumber").Text)
        Key(Keys.Escape)
        Key(Keys.F10)
        Assert.False(Shown("pnlF10VD"))
        Press(Keys.Space)
        Assert.Equal("SPAN-1", C("btnSpan").Text)
        Key(Keys.F10)
        Assert.True(Shown("pnlF10VD"))
        Assert.Equal("RAID    = 1", C("btnf10Raid").Text)
        Assert.Equal("Size    = 237464MB", C("btnf10size").Text)
    End Sub

    <Fact>
    Public Sub VirtualDriveDialogTakesEachChoiceAndAccepts()
        Choose("btnConifgure")
        Choose("btnEasyConfig")
        SelectDrives(2, 3, 4)
        OpenVirtualDriveDialog()
        Press(Keys.Enter)
        Assert.True(Shown("pnlf10raidselect"))
        Choose("btnRAID5")
        Assert.Equal("RAID    = 5", C("btnf10Raid").Text)
        Assert.Same(C("btnf10units"), form.ActiveControl)
        Press(Keys.Enter)
        Choose("btnGB")
        Assert.Equal("Units   = GB", C("btnf10units").Text)
        Choose("btnf10dwc")
        Choose("btnf10dwcYes")
        Assert.Equal("DWC     = On", C("btnf10dwc").Text)
        Press(Keys.Enter)
        Choose("btnf10raOff")
        Assert.Equal("RA      = Off", C("btnf10ra").Text)
        Assert.Same(C("btnf10accept"), form.ActiveControl)
        Press(Keys.Enter)
        Assert.False(Shown("pnlF10VD"))
        Assert.Equal("ONLIN A00-00", C("btnPort2").Text)
        Assert.Equal("5", C("lblRaidNumber").Text)
        ' RAID 5 over three 237464 MB drives keeps (3 - 1) × 237464 = 474928 MB, and 474928 / 1024
        ' = 463.796875 GB.
        Assert.Equal("463.796875GB", C("lblRaidSize").Text)
        Assert.Equal("3", C("lblStripeSize").Text)
        ' Accepting in the dialog counts the drive before any save question is asked.
        Assert.Equal(1, Field("vdCount"))
    End Sub

    <Fact>
    Public Sub EscapeFromTheDialogClosesOneListAtATime()
        Choose("btnConifgure")
        Choose("btnEasyConfig")
        SelectDrives(2, 3)
        OpenVirtualDriveDialog()
        Choose("btnf10units")
        Key(Keys.Escape)
        Assert.False(Shown("pnlUnits"))
        Assert.True(Shown("pnlF10VD"))
        Key(Keys.Escape)
        Assert.False(Shown("pnlF10VD"))
    End Sub

    <Theory>
    <InlineData(2, "btnRaid0,btnRaid1", "btnRaid10,btnRAID5")>
    <InlineData(3, "btnRaid0,btnRAID5", "btnRaid1,btnRaid10")>
    <InlineData(4, "btnRaid0,btnRaid1,btnRaid10,btnRAID5", "")>
    Public Sub RaidLevelsOfferedFollowTheDriveCount(count As Integer, offered As String, hidden As String)
        Choose("btnConifgure")
        Choose("btnEasyConfig")
        ' Take(count) uses the first ports in order, so count 3 selects ports 2, 3 and 4.
        SelectDrives(New Integer() {2, 3, 4, 5}.Take(count).ToArray())
        OpenVirtualDriveDialog()
        Press(Keys.Enter)
        For Each name In offered.Split(","c)
            Assert.True(Shown(name), name)
        Next
        ' The hidden list is empty for four drives. Without RemoveEmptyEntries, Split would give
        ' one empty name and Shown would fail to find it.
        For Each name In hidden.Split({","c}, StringSplitOptions.RemoveEmptyEntries)
            Assert.False(Shown(name), name)
        Next
    End Sub

    <Theory>
    <InlineData("btnMB", "Size    = 474928MB")>
    <InlineData("btnGB", "Size    = 463.796875GB")>
    <InlineData("btnTB", "Size    = 0.452926635742188TB")>
    Public Sub SizeIsShownInTheChosenUnit(unit As String, size As String)
        Choose("btnConifgure")
        Choose("btnEasyConfig")
        SelectDrives(2, 3)
        OpenVirtualDriveDialog()
        Press(Keys.Enter)
        Choose("btnRaid0")
        Press(Keys.Enter)
        Choose(unit)
        Assert.Equal(size, C("btnf10size").Text)
        ' Substring(3) drops the "btn" prefix, so "btnGB" yields "GB".
        Assert.Equal("Units   = " & unit.Substring(3), C("btnf10units").Text)
    End Sub

    <Fact>
    Public Sub SaveYesKeepsTheDriveAndNoDiscardsDrivesAndSpares()
        CreateVirtualDrive(True, 2, 3)
        Assert.Equal(1, Field("vdCount"))
        Choose("btnEasyConfig")
        Assert.Equal("ONLIN A00-00", C("btnPort2").Text)
        C("btnPort4").Focus()
        Key(Keys.F4)
        Choose("btnHotSpareYes")
        SelectDrives(5)
        Key(Keys.Escape)
        Assert.True(Shown("pnlSaveConfig"))
        Choose("btnSaveConfigNo")
        ' No discards only the drives and spares added since the last save, so the saved drive
        ' survives.
        Assert.Equal(1, Field("vdCount"))
        Choose("btnEasyConfig")
        Assert.Equal("READY", C("btnPort4").Text)
        Assert.Equal("READY", C("btnPort5").Text)
        ' Space on a drive that is already saved and online leaves it as it is.
        SelectDrives(2)
        Assert.Equal("ONLIN A00-00", C("btnPort2").Text)
    End Sub

    <Fact>
    Public Sub SaveNoDiscardsEveryUnsavedDrive()
        CreateVirtualDrive(False, 2, 3)
        Assert.Equal(0, Field("vdCount"))
        Choose("btnInitialize")
        ' With no drive kept, Initialize shows the same notice panel it shows at start-up.
        Assert.True(Shown("pnlRebuild"))
    End Sub

    <Fact>
    Public Sub SecondVirtualDriveIsKeptApartFromTheFirst()
        CreateVirtualDrive(True, 2, 3)
        Choose("btnEasyConfig")
        SelectDrives(4, 5)
        ' The second array is numbered 01, and its first drive is 00.
        Assert.Equal("ONLIN A01-00", C("btnPort4").Text)
        OpenVirtualDriveDialog()
        Press(Keys.Enter)
        Choose("btnRaid0")
        Choose("btnf10accept")
        Assert.Equal(2, Field("vdCount"))
        Assert.Equal("1", C("lblRaidNumber").Text)
        ' The first drive is RAID 1 over two 237464 MB drives: 237464 / 1024 = 231.8984375 GB.
        Assert.Equal("231.8984375GB", C("lblRaidSize").Text)
        Assert.Equal("0", C("lblRaidnumber1").Text)
        ' RAID 0 over ports 4 and 5 gives 929.458984375 × 1024 = 951766 MB. That matches two
        ' drives of 475883 MB, the size VD1 shows at RAID 1 in
        ' ObjectsVirtualDriveParametersAreKeptPerDrive (475883 / 1024 = 464.7294921875).
        Assert.Equal("929.458984375GB", C("lblRaidSize1").Text)
        ' Accepting the second drive must not overwrite the first drive's stored RAID level.
        Assert.Equal(1, Field("vd0RaidMeta"))
    End Sub

    <Fact>
    Public Sub NewConfigurationStartsOverAndEscRestoresTheOldOne()
        CreateVirtualDrive(True, 2, 3)
        Choose("btnNewConfig")
        Assert.True(Shown("pnlNewConfig"))
        Choose("btnConfigureYes")
        Assert.Equal("New Configuration - ARRAY SELECTION MENU", C("lblConfigure").Text)
        Assert.Equal("READY", C("btnPort2").Text)
        Assert.Equal(0, Field("vdCount"))
        Key(Keys.Escape)
        ' Leaving a new configuration with Esc brings back the drive count it had before.
        Assert.Equal(1, Field("vdCount"))
    End Sub

    <Fact>
    Public Sub ViewAddConfigurationLeavesWithoutAPrompt()
        Choose("btnConifgure")
        Choose("btnViewConfig")
        Assert.Equal("View/Add Configuration - ARRAY SELECTION MENU", C("lblConfigure").Text)
        SelectDrives(2)
        Key(Keys.Escape)
        Assert.False(Shown("pnlEasyConfig"))
        Assert.False(Shown("pnlSaveConfig"))
    End Sub

    <Fact>
    Public Sub ClearConfigurationRemovesSavedDrivesForGood()
        CreateVirtualDrive(True, 2, 3)
        Choose("btnClearConfig")
        Assert.True(Shown("pnlClearConfig"))
        Choose("btnClearYes")
        Assert.Equal(0, Field("vdCount"))
        CreateVirtualDrive(False, 4, 5)
        ' A new drive discarded after clearing does not bring back the cleared one.
        Assert.Equal(0, Field("vdCount"))
    End Sub

    <Fact>
    Public Sub SelectBootDriveSavesTheChoice()
        Choose("btnConifgure")
        Choose("btnSelectBootD")
        ' With no virtual drive, the boot selection panel does not open.
        Assert.False(Shown("pnlSelectBootD"))
        CreateVirtualDrive(True, 2, 3)
        Choose("btnSelectBootD")
        Assert.True(Shown("pnlSelectBootD"))
        Choose("btnBootable0")
        Assert.True(Shown("pnlBootableFooter"))
        Key(Keys.A)
        Assert.False(Shown("pnlSelectBootD"))
    End Sub

    <Fact>
    Public Sub InitializeRunsOnTheSelectedDrive()
        Choose("btnInitialize")
        Assert.True(Shown("pnlRebuild"))
        Key(Keys.A)
        CreateVirtualDrive(True, 2, 3)
        ' Returns from the configure menu, which CreateVirtualDrive leaves open, to the main menu.
        Key(Keys.Escape)
        Choose("btnInitialize")
        Assert.True(Shown("pnlInitialize2"))
        Press(Keys.Space)
        Key(Keys.F10)
        Assert.True(Shown("pnlInitializeQ"))
        ' No and Escape each close the question, so Space and F10 are repeated before every ask.
        Choose("btnInitQNo")
        Press(Keys.Space)
        Key(Keys.F10)
        Assert.True(Shown("pnlInitializeQ"))
        Key(Keys.Escape)
        Press(Keys.Space)
        Key(Keys.F10)
        Assert.True(Shown("pnlInitializeQ"))
        Choose("btnInitQYes")
        Assert.True(Shown("pnlCC"))
        Assert.Equal("VD 0", C("lblVDInitNumber").Text)
        Key(Keys.Escape)
        Assert.False(Shown("pnlCC"))
    End Sub

    <Fact>
    Public Sub CheckConsistencyStopsContinuesAndAborts()
        CreateVirtualDrive(True, 2, 3)
        Key(Keys.Escape)
        Choose("btnConsistency")
        Press(Keys.Space)
        Key(Keys.F10)
        Choose("btnInitQYes")
        Assert.True(Shown("lblCC"))
        Key(Keys.Escape)
        Assert.True(Shown("pnlCCStop"))
        ' C continues the check, and Escape followed by S stops it.
        Key(Keys.C)
        Assert.False(Shown("pnlCCStop"))
        Assert.True(Shown("pnlCC"))
        Key(Keys.Escape)
        Key(Keys.S)
        Assert.True(Shown("pnlCCEscape"))
        Assert.Equal(1, Field("initializeYes"))
        Key(Keys.Escape)
        Assert.False(Shown("pnlCCEscape"))
    End Sub

    <Fact>
    Public Sub ObjectsMenuOpensAndCloses()
        Choose("btnObjects")
        Assert.True(Shown("pnlObjects"))
        Key(Keys.Escape)
        Assert.False(Shown("pnlObjects"))
    End Sub

    <Fact>
    Public Sub AdapterSettingsStoreTheirChoice()
        Choose("btnObjects")
        Choose("btnAdapter")
        Choose("btnAdapter0")
        Assert.True(Shown("pnlAdapter0"))
        Choose("btnAdapter0RebuildRate")
        ' The value is typed straight into the box. Key, not Press, sends Enter because focus is
        ' on the text box, not a button.
        C("txtRebuild").Text = "30"
        Key(Keys.Enter)
        Assert.Equal("Rebuild Rate         =  30", C("btnAdapter0RebuildRate").Text)
        ' Each entry is the setting button suffix, the choice button suffix and the expected text.
        ' The text has no colon, so Split yields exactly three parts.
        For Each setting In {"BiosState:BiosStateDisable:Bios State           =  Disable",
                             "BiosState:BiosStateEnable:Bios State           =  Enable",
                             "ContOnError:ContOnErrorNo:Cont On Error        =  No",
                             "FastInit:FastInitDisable:Fast Init            =  Disable",
                             "AutoRebuild:AutoRebuildOff:Auto Rebuild         =  Off",
                             "AutoResume:AutoResumeDisable:Auto Resume          =  Disable",
                             "ReadAhead:ReadAheadOff:Read Ahead           =  Off"}
            Dim parts = setting.Split(":"c)
            Choose("btnAdapter0" & parts(0))
            Choose("btn" & parts(1))
            Assert.Equal(parts(2), C("btnAdapter0" & parts(0)).Text)
        Next
        Choose("btnAdapter0DiskWC")
        Choose("btnDWCOff")
        Assert.Equal("Disk WC              =  Off", C("btnAdapter0DiskWC").Text)
        Key(Keys.A)
        Choose("btnAdapter0DiskCoercion")
        Assert.True(Shown("pnlAdapter0DiskCoercion"))
    End Sub

    <Fact>
    Public Sub ObjectsVirtualDriveParametersAreKeptPerDrive()
        CreateVirtualDrive(True, 2, 3)
        CreateVirtualDrive(True, 4, 5)
        Key(Keys.Escape)
        Choose("btnObjects")
        Choose("btnVirtualDrives")
        Choose("btnObjectVD1")
        Assert.True(Shown("pnlObjectVDs"))
        Choose("btnObjectViewUpdateParam")
        ' Opened from VD1, the view shows that drive's size. The later check from VD0 shows its
        ' own size and an unchanged Read Ahead, so the settings are kept per drive.
        Assert.Equal("Size                 = 464.7294921875GB", C("btnVUPSize").Text)
        Choose("btnVUPReadAhead")
        Choose("btnReadAheadOff")
        Assert.Equal("Read Ahead           = Off", C("btnVUPReadAhead").Text)
        Key(Keys.Escape)
        Key(Keys.Escape)
        Choose("btnObjectVD0")
        Choose("btnObjectViewUpdateParam")
        Assert.Equal("Size                 = 231.8984375GB", C("btnVUPSize").Text)
        Assert.Equal("Read Ahead           = On", C("btnVUPReadAhead").Text)
    End Sub

    <Fact>
    Public Sub ObjectsVirtualDriveChecksConsistency()
        CreateVirtualDrive(True, 2, 3)
        Key(Keys.Escape)
        Choose("btnObjects")
        Choose("btnVirtualDrives")
        Choose("btnObjectVD0")
        Choose("btnObjectCheckCon")
        Choose("btnObjectCheckConQYes")
        Assert.Equal("VD 0", C("lblVDCCNumber").Text)
        Assert.True(Shown("pnlCC"))
    End Sub

    <Fact>
    Public Sub ObjectsVirtualDriveInitializeAsksToInitialize()
        CreateVirtualDrive(True, 2, 3)
        Key(Keys.Escape)
        Choose("btnConsistency")
        Press(Keys.Space)
        Key(Keys.F10)
        Choose("btnInitQNo")
        Key(Keys.Escape)
        Choose("btnObjects")
        Choose("btnVirtualDrives")
        Choose("btnObjectVD0")
        Choose("btnObjectInitialize")
        Assert.Equal("Initialize?", C("Label28").Text)
    End Sub

    <Fact>
    Public Sub PhysicalDrivesIsNotSimulated()
        Choose("btnObjects")
        ' The no-op action just lets the window close, so only its title is checked.
        Assert.Equal("Physical Drives", ChooseThroughMessageBox("btnPhysicalDrives", Sub() Return))
    End Sub

    <Fact>
    Public Sub RebuildShowsTheMessageOrThePortList()
        Choose("btnRebuild")
        Assert.True(Shown("pnlRebuild"))
        Key(Keys.A)
        Assert.False(Shown("pnlRebuild"))
        CreateVirtualDrive(True, 2, 3)
        Key(Keys.Escape)
        Dim listShown As Boolean
        ' The port list is visible only while the window is open. It is read inside the callback
        ' because it is hidden again afterwards, as the next assertion shows.
        Assert.Equal("Rebuild Menu", ChooseThroughMessageBox("btnRebuild", Sub() listShown = Shown("pnlRebuildMenu")))
        Assert.True(listShown)
        Assert.False(Shown("pnlRebuildMenu"))
    End Sub

    <Fact>
    Public Sub EscOnTheMainMenuAsksToExit()
        Key(Keys.Escape)
        Assert.True(Shown("pnlExit"))
        Choose("btnExitNo")
        Assert.False(Shown("pnlExit"))
        Key(Keys.Escape)
        Choose("btnExitYes")
        ' Yes hides the form. Dispose still runs when the test ends.
        Assert.False(form.Visible)
    End Sub

End Class
