' Event handlers for a simulated text-mode disk-array setup screen, where focus changes and button
' clicks only recolour controls, move a shared description panel and show or hide panels. They
' follow one colour convention: a focused button gets a Silver back and MediumBlue text, an
' unfocused one a MediumBlue back and White text, and Yellow text or frames mark selected or
' active items. Integer flags on the form (adapter, initialize, rebuildRateSelect and others) are
' set to 1 before focus moves into a sub-panel. The matching LostFocus handler reads the flag to
' keep its button highlighted while that sub-panel is open. Some handlers read a button's
' ForeColor back as selection state, so the exact colours assigned are part of the logic.
Imports System.Timers

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Animations"

#Region "Easy Configure Animations"
    ''' <summary>
    ''' Focus always paints the port orange and puts its fixed description text at x = 10; whether
    ''' the orange stays is decided by the LostFocus handler below.
    ''' </summary>
    Private Sub btnPort4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPort4.GotFocus
        btnPort4.BackColor = Color.DarkOrange
        btnPort4.ForeColor = Color.Lime
        lblMgtDescription.Text = " Port # 4    DISK 464.729GB        ST3500320AS                                                           SD15 "
        pnlMgtDescription.Location = New Point(10, pnlMgtDescription.Location.Y)

    End Sub

    Private Sub btnPort4_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPort4.LostFocus
        ' With port4hsp = 1 the port keeps exactly the focused colours, so it looks the same
        ' focused or not; any other value turns it LightSeaGreen.
        If port4hsp = 1 Then
            btnPort4.BackColor = Color.DarkOrange
            btnPort4.ForeColor = Color.Lime
        Else
            btnPort4.BackColor = Color.LightSeaGreen
            btnPort4.ForeColor = Color.Lime
        End If
    End Sub


    ''' <summary>
    ''' Mirrors the port 4 handler, with port 5's text and port5hsp.
    ''' </summary>
    Private Sub btnPort5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPort5.GotFocus
        btnPort5.BackColor = Color.DarkOrange
        btnPort5.ForeColor = Color.Lime
        lblMgtDescription.Text = " Port # 5    DISK 464.729GB        ST3500320AS                                                           SD15 "
        pnlMgtDescription.Location = New Point(10, pnlMgtDescription.Location.Y)

    End Sub

    Private Sub btnPort5_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPort5.LostFocus
        If port5hsp = 1 Then
            btnPort5.BackColor = Color.DarkOrange
            btnPort5.ForeColor = Color.Lime
        Else
            btnPort5.BackColor = Color.LightSeaGreen
            btnPort5.ForeColor = Color.Lime
        End If
    End Sub
#End Region

#Region "New Configure Animations"

    ''' <summary>
    ''' LoadNewConfigure runs only when newConfig = 1; either way the easy-configuration panel opens
    ''' with port 2 focused.
    ''' </summary>
    Private Sub btnConfigureYes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConfigureYes.Click
        If newConfig = 1 Then
            LoadNewConfigure()
        End If

        ' The panel is made visible before btnPort2.Focus(), because a control inside a hidden
        ' panel cannot take focus.
        pnlEasyConfig.Visible = True
        pnlEasyConfig.BringToFront()
        pnlEasyConfig.Location = New Point(294, 89)
        btnPort2.Focus()
        pnlNewConfig.Visible = False
        lblGuide.Text = "SPACE-Sel, ENTER-EndArray, F10-Configure, F2-Drive Info, F3-Virtual Drives, F4-HSP"

    End Sub

    Private Sub btnConfigureYes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConfigureYes.GotFocus
        btnConfigureYes.BackColor = Color.Silver
        btnConfigureYes.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnConfigureYes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConfigureYes.LostFocus
        btnConfigureYes.ForeColor = Color.White
        btnConfigureYes.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Cancels the prompt: newConfig goes back to 0, focus returns to the New Configuration button
    ''' and the menu label and frame are set to Yellow.
    ''' </summary>
    Private Sub btnConfigureNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConfigureNo.Click
        pnlNewConfig.Visible = False
        newConfig = 0
        btnNewConfig.Focus()
        lblConfig.ForeColor = Color.Yellow
        pnlColor2.BackColor = Color.Yellow
    End Sub

    Private Sub btnConfigureNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConfigureNo.GotFocus
        btnConfigureNo.BackColor = Color.Silver
        btnConfigureNo.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnConfigureNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConfigureNo.LostFocus
        btnConfigureNo.ForeColor = Color.White
        btnConfigureNo.BackColor = Color.MediumBlue
    End Sub

#End Region

#Region "Clear Configure Animations"

    ''' <summary>
    ''' Clears the selection and both VDs, then sets vdCount to 0, so the next Initialize click
    ''' takes its early-exit branch and opens pnlRebuild instead of the VD list.
    ''' </summary>
    Private Sub btnClearYes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearYes.Click
        clearConfig = 0
        clearSelected()
        clearVD0()
        clearVD1()
        vdCount = 0
        pnlClearConfig.Visible = False
        btnClearConfig.Focus()
        lblConfig.ForeColor = Color.Yellow
        pnlColor2.BackColor = Color.Yellow
    End Sub

    Private Sub btnClearYes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearYes.GotFocus
        btnClearYes.BackColor = Color.Silver
        btnClearYes.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnClearYes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearYes.LostFocus
        btnClearYes.ForeColor = Color.White
        btnClearYes.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Unlike the Yes button this only resets clearConfig and the prompt; selection, VDs and
    ''' vdCount are left as they were.
    ''' </summary>
    Private Sub btnClearNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearNo.Click
        clearConfig = 0
        pnlClearConfig.Visible = False
        btnClearConfig.Focus()
        lblConfig.ForeColor = Color.Yellow
        pnlColor2.BackColor = Color.Yellow
    End Sub

    Private Sub btnClearNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearNo.GotFocus
        btnClearNo.BackColor = Color.Silver
        btnClearNo.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnClearNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearNo.LostFocus
        btnClearNo.ForeColor = Color.White
        btnClearNo.BackColor = Color.MediumBlue
    End Sub

#End Region

#Region "Initialize Animations"
    Sub EasySelectBool()

    End Sub

    ''' <summary>
    ''' The VD count picks the screen: 0 opens pnlRebuild and skips everything else, 1 hides the VD
    ''' 1 row, 2 shows it, and any other value leaves that row as it was.
    ''' </summary>
    Private Sub btnInitialize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInitialize.Click
        If vdCount = 0 Then
            pnlRebuild.Visible = True
            pnlRebuild.BringToFront()
            pnlRebuild.Focus()
            Panel3.Visible = False

            pnlMgtDescription.Visible = False

            ' Jumping to exits leaves initialize unchanged, so the button's LostFocus treats it as
            ' not active.
            GoTo exits
        ElseIf vdCount = 1 Then
            btnInitVD1.Visible = False

        ElseIf vdCount = 2 Then
            btnInitVD1.Visible = True

        End If


        lblGuide.Text = "SPACE-(De)Select, F10-Initialize"
        lblGuide.Location = New Point(450, lblGuide.Location.Y)

        pnlInitialize.Visible = True
        ' LoadInitialize runs before loadVDs and before the panel is brought to the front and
        ' positioned.
        LoadInitialize()
        loadVDs()
        pnlInitialize.BringToFront()
        pnlInitialize.Location = New Point(285, 101)

        pnlInitialize2.Visible = True
        pnlInitialize2.BringToFront()

        ' Moving focus here fires btnInitialize_LostFocus while initialize is still 0, which
        ' resets the button to unfocused colours; the next two lines repaint the highlight, then
        ' initialize = 1 keeps it for later focus changes.
        btnInitVD0.Focus()

        btnInitialize.BackColor = Color.Silver
        btnInitialize.ForeColor = Color.MediumBlue
        initialize = 1
        lblMgt.ForeColor = Color.White
        pnlColor1.BackColor = Color.White

exits:
    End Sub

    ''' <summary>
    ''' Also forces the Configure button back to unfocused colours, so only one of the two menu
    ''' entries looks highlighted.
    ''' </summary>
    Private Sub btnInitialize_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInitialize.GotFocus
        btnInitialize.ForeColor = Color.MediumBlue
        btnInitialize.BackColor = Color.Silver

        btnConifgure.ForeColor = Color.White
        btnConifgure.BackColor = Color.MediumBlue


        pnlMgtDescription.Visible = True

        lblMgtDescription.Text = "Initialize VD(s) "
        pnlMgtDescription.Location = New Point(480, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 210

    End Sub

    ''' <summary>
    ''' When initialize is 1 only ForeColor is set, so the Silver back from GotFocus or Click stays
    ''' and the entry looks active while its sub-panel is open.
    ''' </summary>
    Private Sub btnInitialize_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInitialize.LostFocus
        If initialize = 0 Then
            btnInitialize.ForeColor = Color.White
            btnInitialize.BackColor = Color.MediumBlue

        Else
            btnInitialize.ForeColor = Color.MediumBlue
        End If
    End Sub

    ''' <summary>
    ''' Selection is read from colours: an unfocused VD 1 row is Yellow when selected and White
    ''' otherwise (set by its LostFocus). If VD 1 is selected the click only moves focus there, so
    ''' at most one row is selected at a time. Otherwise VD 0 toggles, e.g. MediumBlue with flag 0
    ''' becomes Yellow with flag 1, and clicking again reverses it. Any other VD 1 colour makes the
    ''' click do nothing.
    ''' </summary>
    Private Sub btnInitVD0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInitVD0.Click
        If btnInitVD1.ForeColor = Color.Yellow Then
            btnInitVD1.Focus()
        ElseIf btnInitVD1.ForeColor = Color.White Then
            If btnInitVD0.ForeColor = Color.Yellow Then
                btnInitVD0.ForeColor = Color.MediumBlue
                initVD0select = 0
            ElseIf btnInitVD0.ForeColor = Color.MediumBlue Then
                btnInitVD0.ForeColor = Color.Yellow
                initVD0select = 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaves Yellow as it is and turns anything else MediumBlue, so a focused row is always in one
    ''' of the two colours the Click toggle recognises.
    ''' </summary>
    Private Sub btnInitVD0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInitVD0.GotFocus
        If btnInitVD0.ForeColor = Color.Yellow Then
            btnInitVD0.ForeColor = Color.Yellow
        Else
            btnInitVD0.ForeColor = Color.MediumBlue
        End If
        btnInitVD0.BackColor = Color.Silver

        pnlMgtDescription.Visible = True

        lblMgtDescription.Text = "Select VD "
        pnlMgtDescription.Location = New Point(550, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 135

    End Sub

    ''' <summary>
    ''' Mirror of the VD 0 toggle with the roles of the two rows swapped.
    ''' </summary>
    Private Sub btnInitVD1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInitVD1.Click
        If btnInitVD0.ForeColor = Color.Yellow Then
            btnInitVD0.Focus()
        ElseIf (btnInitVD0.ForeColor = Color.White) Then
            If btnInitVD1.ForeColor = Color.Yellow Then
                btnInitVD1.ForeColor = Color.MediumBlue
                initVD1select = 0
            ElseIf btnInitVD1.ForeColor = Color.MediumBlue Then
                btnInitVD1.ForeColor = Color.Yellow
                initVD1select = 1
            End If
        End If

    End Sub

    Private Sub btnInitVD1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInitVD1.GotFocus
        If btnInitVD1.ForeColor = Color.Yellow Then
            btnInitVD1.ForeColor = Color.Yellow
        Else
            btnInitVD1.ForeColor = Color.MediumBlue
        End If

        btnInitVD1.BackColor = Color.Silver

        pnlMgtDescription.Visible = True

        lblMgtDescription.Text = "Select VD "
        pnlMgtDescription.Location = New Point(550, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 135

    End Sub

    ''' <summary>
    ''' Turns the selection flag back into the Yellow or White text that the other row's Click
    ''' handler reads.
    ''' </summary>
    Private Sub btnInitVD0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInitVD0.LostFocus
        btnInitVD0.BackColor = Color.MediumBlue

        If initVD0select = 1 Then
            btnInitVD0.ForeColor = Color.Yellow
        Else
            btnInitVD0.ForeColor = Color.White
        End If
    End Sub

    Private Sub btnInitVD1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInitVD1.LostFocus
        btnInitVD1.BackColor = Color.MediumBlue

        If initVD1select = 1 Then
            btnInitVD1.ForeColor = Color.Yellow
        Else
            btnInitVD1.ForeColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' The prompt has two modes. With initialize = 1 it either opens the second-stage panel
    ''' (initializeYes = 1) or starts the progress display in init mode. With consistency = 1 it
    ''' starts the display in check-consistency mode. initialize is tested first, so it wins when
    ''' both are 1, and with neither set the click does nothing.
    ''' </summary>
    Private Sub btnInitQYes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInitQYes.Click
        If initialize = 1 Then
            If initializeYes = 1 Then

                'round 2
                pnlInitializeCC.Visible = True
                pnlInitializeCC.BringToFront()

                pnlInitializeQ.Visible = False
                pnlMgtDescription.Visible = False
                Panel3.Visible = False
            Else

                'round 1
                pnlCCShadow.Visible = True
                pnlCCShadow.BringToFront()
                pnlCC.Visible = True
                pnlCC.BringToFront()
                lblCC.Visible = False
                lblInit.Visible = True
                pnlCCVD.Visible = False
                pnlInitVD.Visible = True
                pnlInitVD.BringToFront()

                ' The label takes the first flag set in this order; if none is 1 it keeps its
                ' previous text.
                If initVD0select = 1 Then
                    lblVDInitNumber.Text = "VD 0"
                ElseIf initVD1select = 1 Then
                    lblVDInitNumber.Text = "VD 1"
                ElseIf objectVD0Select = 1 Then
                    lblVDInitNumber.Text = "VD 0"
                ElseIf objectVD1Select = 1 Then
                    lblVDInitNumber.Text = "VD 1"

                End If

                lblInitPercent.Visible = True
                lblCCPercent.Visible = False
                ' A White progress bar marks init mode, against DimGray for the consistency path
                ' below.
                pnlLoading.BackColor = Color.White
                pnlInitializeQ.Visible = False
                pnlMgtDescription.Visible = False
            End If

        ElseIf consistency = 1 Then
            pnlCCShadow.Visible = True
            pnlCCShadow.BringToFront()
            pnlCC.Visible = True
            pnlCC.BringToFront()
            lblCC.Visible = True
            lblInit.Visible = False
            pnlInitVD.Visible = False
            pnlCCVD.Visible = True
            pnlCCVD.BringToFront()

            ' Only the init selection flags are checked here, so a VD picked through the object
            ' flags leaves the label unchanged.
            If initVD0select = 1 Then
                lblVDCCNumber.Text = "VD 0"
            ElseIf initVD1select = 1 Then
                lblVDCCNumber.Text = "VD 1"
            End If


            lblCCPercent.Visible = True
            lblInitPercent.Visible = False
            pnlLoading.BackColor = Color.DimGray
            pnlInitializeQ.Visible = False
            pnlMgtDescription.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' The description width is not set here, so it keeps whatever the last handler gave it.
    ''' </summary>
    Private Sub btnInitQYes_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInitQYes.GotFocus
        btnInitQYes.BackColor = Color.Silver
        btnInitQYes.ForeColor = Color.MediumBlue

        lblMgtDescription.Text = "Init Will Destroy Data On Selected VD(s)"
        pnlMgtDescription.Location = New Point(400, pnlMgtDescription.Location.Y)

    End Sub

    Private Sub btnInitQYes_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInitQYes.LostFocus
        btnInitQYes.BackColor = Color.MediumBlue
        btnInitQYes.ForeColor = Color.White
    End Sub

    Private Sub btnInitQNo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInitQNo.Click
        pnlInitializeQ.Visible = False

        ' The flags are read here to choose where focus returns, so the clears below must stay
        ' after this If. The row is unmarked first, as its flag is cleared below.
        ' objectInitializeSelect is cleared only on its own branch.
        If initVD0select = 1 Then
            btnInitVD0.ForeColor = Color.MediumBlue
            btnInitVD0.Focus()
        ElseIf initVD1select = 1 Then
            btnInitVD1.ForeColor = Color.MediumBlue
            btnInitVD1.Focus()
        ElseIf objectInitializeSelect = 1 Then
            btnObjectInitialize.Focus()
            objectInitializeSelect = 0
            pnlColorObjectVDs.BackColor = Color.Yellow
            lblObjectVDs.ForeColor = Color.Yellow
            lblObjectVDsNumber.ForeColor = Color.Yellow
        End If

        initVD0select = 0
        initVD1select = 0
        ' Runs on every branch, so the prompt's frame and label are Yellow whichever row got focus
        ' back.
        pnlInitQColor.BackColor = Color.Yellow
        lblInitQ.ForeColor = Color.Yellow

    End Sub

    Private Sub btnInitQNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInitQNo.GotFocus
        btnInitQNo.BackColor = Color.Silver
        btnInitQNo.ForeColor = Color.MediumBlue

        lblMgtDescription.Text = "Init Will Destroy Data On Selected VD(s)"
        pnlMgtDescription.Location = New Point(400, pnlMgtDescription.Location.Y)

    End Sub

    Private Sub btnInitQNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInitQNo.LostFocus
        btnInitQNo.BackColor = Color.MediumBlue
        btnInitQNo.ForeColor = Color.White


    End Sub
#End Region

#Region "Object Initialize Animations"

    ''' <summary>
    ''' adapter = 1 is set before focus moves to btnAdapter0, so the LostFocus that fires keeps the
    ''' Adapter entry highlighted.
    ''' </summary>
    Private Sub btnAdapter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdapter.Click
        adapter = 1
        pnlSelAdapter.Visible = True
        pnlSelAdapter.BringToFront()
        btnAdapter0.Focus()

        lblObject.ForeColor = Color.White
        pnlColorObject.BackColor = Color.White

    End Sub

    Private Sub btnAdapter_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdapter.GotFocus
        btnAdapter.BackColor = Color.Silver
        btnAdapter.ForeColor = Color.MediumBlue


        lblMgtDescription.Text = "Change Adapter Related Parameters"
        pnlMgtDescription.Location = New Point(430, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160

    End Sub

    ''' <summary>
    ''' Same flag pattern as Initialize: a non-zero adapter changes only the text colour and leaves
    ''' the Silver back.
    ''' </summary>
    Private Sub btnAdapter_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdapter.LostFocus
        If adapter = 0 Then
            btnAdapter.BackColor = Color.MediumBlue
            btnAdapter.ForeColor = Color.White


        Else
            btnAdapter.ForeColor = Color.MediumBlue
        End If
    End Sub

    ''' <summary>
    ''' With vd0 = 0 the click changes nothing, not even the virtualDrive flag.
    ''' </summary>
    Private Sub btnVirtualDrives_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVirtualDrives.Click
        If vd0 = 0 Then
            Exit Sub
        End If

        virtualDrive = 1
        ' The panel is shown before the Visible checks below, because a child's Visible reads
        ' False while its parent is hidden.
        pnlObjectVD.Visible = True
        pnlObjectVD.BringToFront()
        pnlColorObject.BackColor = Color.White
        lblObject.ForeColor = Color.White

        ' Only the combination vd0 = 1 with vd1 = 0 hides the VD 1 row; every other combination
        ' shows it.
        If vd0 = 1 And vd1 = 0 Then
            btnObjectVD1.Visible = False

        Else
            btnObjectVD1.Visible = True

        End If

        ' virtualDriveCounter goes up by one for each visible row and the label shows the new
        ' value.
        If btnObjectVD1.Visible = True Then
            virtualDriveCounter = virtualDriveCounter + 1
            lblObjectVDNumber.Text = virtualDriveCounter
        End If

        If btnObjectVD0.Visible = True Then
            virtualDriveCounter = virtualDriveCounter + 1
            lblObjectVDNumber.Text = virtualDriveCounter
        End If


        btnObjectVD0.Focus()

    End Sub

    Private Sub btnVirtualDrives_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVirtualDrives.GotFocus
        btnVirtualDrives.BackColor = Color.Silver
        btnVirtualDrives.ForeColor = Color.MediumBlue


        lblMgtDescription.Text = "Change VD Parameters"
        pnlMgtDescription.Location = New Point(490, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160

    End Sub

    Private Sub btnVirtualDrives_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVirtualDrives.LostFocus
        If virtualDrive = 0 Then
            btnVirtualDrives.BackColor = Color.MediumBlue
            btnVirtualDrives.ForeColor = Color.White
        Else
            btnVirtualDrives.ForeColor = Color.MediumBlue
        End If
    End Sub

    ''' <summary>
    ''' The flag is 1 only while the modal message box is open and is cleared as soon as it closes.
    ''' </summary>
    Private Sub btnPhysicalDrives_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPhysicalDrives.Click
        physicalDrive = 1

        MessageBox.Show("The Physical Drives function allows users to view and update parameters of the physical drives." + Environment.NewLine + Environment.NewLine + "This feature is not supported by this simulator. Click OK to return to the previous menu.", "Physical Drives")
        physicalDrive = 0

    End Sub

    Private Sub btnPhysicalDrives_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPhysicalDrives.GotFocus
        btnPhysicalDrives.BackColor = Color.Silver
        btnPhysicalDrives.ForeColor = Color.MediumBlue


        lblMgtDescription.Text = "Change PD Parameters"
        pnlMgtDescription.Location = New Point(490, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160

    End Sub

    ''' <summary>
    ''' Resets unconditionally, since this entry never keeps a sub-panel open.
    ''' </summary>
    Private Sub btnPhysicalDrives_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPhysicalDrives.LostFocus
        btnPhysicalDrives.BackColor = Color.MediumBlue
        btnPhysicalDrives.ForeColor = Color.White
    End Sub


    ''' <summary>
    ''' The flag is set and the highlight painted directly before focus moves to the rebuild-rate
    ''' entry, so the Adapter 0 entry stays highlighted behind its panel.
    ''' </summary>
    Private Sub btnAdapter0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdapter0.Click
        adapter0 = 1


        btnAdapter0.ForeColor = Color.MediumBlue
        btnAdapter0.BackColor = Color.Silver
        pnlAdapter0.Visible = True
        pnlAdapter0.BringToFront()
        pnlColorSelAdapter.BackColor = Color.White
        lblSelAdapter.ForeColor = Color.White
        btnAdapter0RebuildRate.Focus()


        'enable/disable
        btnAdapter0DiskWC.ForeColor = Color.White
        btnAdapter0DiskWC.BackColor = Color.MediumBlue

        btnAdapter0DiskCoercion.ForeColor = Color.White
        btnAdapter0DiskCoercion.BackColor = Color.MediumBlue

        btnAdapter0FactoryDefault.ForeColor = Color.White
        btnAdapter0FactoryDefault.BackColor = Color.MediumBlue

        LoadAdapter0Values()

    End Sub

    Private Sub btnAdapter0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdapter0.GotFocus
        btnAdapter0.BackColor = Color.Silver
        btnAdapter0.ForeColor = Color.MediumBlue


        lblMgtDescription.Text = "Select Active Adapter"
        pnlMgtDescription.Location = New Point(490, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160


    End Sub

    ''' <summary>
    ''' A non-zero adapter0 keeps the highlight in the same way as the Adapter entry.
    ''' </summary>
    Private Sub btnAdapter0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdapter0.LostFocus
        If adapter0 = 0 Then
            btnAdapter0.ForeColor = Color.White
            btnAdapter0.BackColor = Color.MediumBlue

        Else
            btnAdapter0.ForeColor = Color.MediumBlue

        End If

    End Sub

    ''' <summary>
    ''' rebuildRateSelect is set before txtRebuild takes focus, so the LostFocus handler that fires
    ''' keeps the entry highlighted. The description is rewritten after the focus change to show the
    ''' input prompt.
    ''' </summary>
    Private Sub btnAdapter0RebuildRate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdapter0RebuildRate.Click
        rebuildRateSelect = 1
        pnlAdapter0RebuildRate.Visible = True
        pnlAdapter0RebuildRate.BringToFront()
        txtRebuild.Focus()
        pnlColorAdapter0.BackColor = Color.White
        lblAdapter0.ForeColor = Color.White

        ' The range in this prompt is only shown text; nothing here checks the number that is
        ' typed.
        lblMgtDescription.Text = "Enter Rebuild Rate (0-100%):"
        pnlMgtDescription.Location = New Point(420, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160

    End Sub

    Private Sub btnAdapter0RebuildRate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdapter0RebuildRate.GotFocus
        btnAdapter0RebuildRate.BackColor = Color.Silver
        btnAdapter0RebuildRate.ForeColor = Color.MediumBlue

        lblMgtDescription.Text = "Rebuild PD(s)"
        pnlMgtDescription.Location = New Point(510, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160

    End Sub

    ''' <summary>
    ''' With rebuildRateSelect = 0 the entry returns to unfocused colours; otherwise only its text
    ''' colour is set.
    ''' </summary>
    Private Sub btnAdapter0RebuildRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdapter0RebuildRate.LostFocus
        If rebuildRateSelect = 0 Then
            btnAdapter0RebuildRate.ForeColor = Color.White
            btnAdapter0RebuildRate.BackColor = Color.MediumBlue
        Else
            btnAdapter0RebuildRate.ForeColor = Color.MediumBlue
        End If

    End Sub

    ''' <summary>
    ''' Same order as the rebuild-rate entry: chkConstSelect is set first, then focus moves to
    ''' txtCheckConst, then the prompt text replaces the description.
    ''' </summary>
    Private Sub btnAdapter0ChkConst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdapter0ChkConst.Click
        chkConstSelect = 1
        pnlAdapter0CheckConstRate.Visible = True
        pnlAdapter0CheckConstRate.BringToFront()
        txtCheckConst.Focus()
        pnlColorAdapter0.BackColor = Color.White
        lblAdapter0.ForeColor = Color.White

        lblMgtDescription.Text = "Enter CheckConst Rate (0-100%):"
        pnlMgtDescription.Location = New Point(420, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160

    End Sub

    Private Sub btnAdapter0ChkConst_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdapter0ChkConst.GotFocus
        btnAdapter0ChkConst.BackColor = Color.Silver
        btnAdapter0ChkConst.ForeColor = Color.MediumBlue


        lblMgtDescription.Text = "CC Of VD(s)"
        pnlMgtDescription.Location = New Point(510, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160

    End Sub

#End Region

#End Region

End Class
