' Drives a keyboard-style, text-menu interface made of focusable buttons and panels, keeping
' selection state in shared form fields. Each menu button has a GotFocus/LostFocus pair: gaining
' focus paints it Silver on MediumBlue, and losing focus restores MediumBlue on White unless its
' select flag is 1, which leaves the Silver background as a marker of the chosen item. Click
' handlers set those flags, show and raise the next panel, and move focus into it, so the flag has
' to be set before Focus() runs. A yellow colour strip and label mark the menu level in use and
' white marks the levels behind it, while pnlMgtDescription shows a help line for the focused
' item. LoadViewUpdatePAramValues fills the VD parameter captions from either the VD 0 fields or
' the VD 1 fields, depending on which select flag is set.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the captions of the adapter 0 setting buttons from the current value fields, so
    ''' call it again whenever one of those fields changes, or the buttons keep showing the old
    ''' value.
    ''' </summary>
    Public Sub LoadAdapter0Values()


        ' Each caption is padded with spaces to the same length before " =  ", so the values start
        ' in one column when the button font is fixed-width; keep that padding if you add a
        ' setting.
        btnAdapter0RebuildRate.Text = "Rebuild Rate         =  " & rebuildRateValue.ToString
        btnAdapter0ChkConst.Text = "Chk Const Rate       =  " & chkConstValue.ToString
        btnAdapter0FGI.Text = "FGI Rate             =  " & fgiValue.ToString
        btnAdapter0BGI.Text = "BGI Rate             =  " & bgiValue.ToString
        btnAdapter0DiskWC.Text = "Disk WC              =  " & diskWCValue.ToString
        btnAdapter0ReadAhead.Text = "Read Ahead           =  " & readAheadValue.ToString
        btnAdapter0BiosState.Text = "Bios State           =  " & biosStateValue.ToString
        btnAdapter0ContOnError.Text = "Cont On Error        =  " & contOnErrorValue.ToString
        btnAdapter0FastInit.Text = "Fast Init            =  " & fastInitValue.ToString
        btnAdapter0AutoRebuild.Text = "Auto Rebuild         =  " & autoRebuildValue.ToString
        btnAdapter0AutoResume.Text = "Auto Resume          =  " & autoResumeValue.ToString

    End Sub

    ''' <summary>
    ''' Chooses bootable entry 0: shows the bootable footer panel above the other panels and moves
    ''' focus to it, hides the help line and Panel3, and whitens the bootable header to show that
    ''' this level is no longer the active one.
    ''' </summary>
    Private Sub btnBootable0_Click(sender As Object, e As EventArgs) Handles btnBootable0.Click

        pnlColorSelectBootable.BackColor = Color.White
        lblBootable.ForeColor = Color.White

        pnlBootableFooter.Visible = True
        pnlBootableFooter.Focus()
        pnlBootableFooter.BringToFront()
        pnlMgtDescription.Visible = False
        Panel3.Visible = False

        ' Only one of the two bootable focus flags is 1 at a time; btnBootable1_Click sets the
        ' opposite pair.
        bootable0Focus = 1
        bootable1Focus = 0


        lblBootableNumber.Text = "0"
        lblBootableNumber.ForeColor = Color.White
        lblBootableNumber2.ForeColor = Color.White

        ' objectDriveCounter starts again at zero each time a bootable entry is chosen, whichever
        ' entry it is.
        objectDriveCounter = 0

    End Sub

    ''' <summary>
    ''' Plain highlight with no select flag, so the LostFocus handler below always restores the
    ''' normal colours.
    ''' </summary>
    Private Sub btnBootable0_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnBootable0.GotFocus

        btnBootable0.BackColor = Color.Silver
        btnBootable0.ForeColor = Color.MediumBlue

    End Sub

    Private Sub btnBootable0_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnBootable0.LostFocus

        btnBootable0.BackColor = Color.MediumBlue
        btnBootable0.ForeColor = Color.White

    End Sub

    ''' <summary>
    ''' Same as btnBootable0_Click, with entry 1, the flags reversed and the footer number set to
    ''' "1".
    ''' </summary>
    Private Sub btnBootable1_Click(sender As Object, e As EventArgs) Handles btnBootable1.Click

        pnlColorSelectBootable.BackColor = Color.White
        lblBootable.ForeColor = Color.White

        pnlBootableFooter.Visible = True
        pnlBootableFooter.Focus()
        pnlBootableFooter.BringToFront()
        pnlMgtDescription.Visible = False
        Panel3.Visible = False

        bootable1Focus = 1
        bootable0Focus = 0


        lblBootableNumber.Text = "1"
        lblBootableNumber.ForeColor = Color.White
        lblBootableNumber2.ForeColor = Color.White

        objectDriveCounter = 0

    End Sub

    Private Sub btnBootable1_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnBootable1.GotFocus

        btnBootable1.BackColor = Color.Silver
        btnBootable1.ForeColor = Color.MediumBlue

    End Sub

    Private Sub btnBootable1_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnBootable1.LostFocus

        btnBootable1.BackColor = Color.MediumBlue
        btnBootable1.ForeColor = Color.White

    End Sub

    ''' <summary>
    ''' Chooses VD 0 and opens the VD action panel (pnlObjectVDs), whose first action button
    ''' receives focus.
    ''' </summary>
    Private Sub btnObjectVD0_Click(sender As Object, e As EventArgs) Handles btnObjectVD0.Click
        ' The flag has to be set before btnObjectInitialize.Focus() below, because that call fires
        ' btnObjectVD0_LostFocus, which reads this flag to decide whether VD 0 keeps its Silver
        ' highlight.
        objectVD0Select = 1
        pnlColorObjectVD.BackColor = Color.White
        lblObjectVD.ForeColor = Color.White
        lblObjectVDNumber.ForeColor = Color.White
        pnlObjectVDs.Visible = True
        pnlObjectVDs.BringToFront()
        ' The action panel's header shows which VD its actions apply to.
        lblObjectVDsNumber.Text = "0"

        btnObjectInitialize.Focus()


    End Sub

    ''' <summary>
    ''' Shows the help line under the menu and sizes it to fit this text.
    ''' </summary>
    Private Sub btnObjectVD0_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnObjectVD0.GotFocus
        btnObjectVD0.ForeColor = Color.MediumBlue
        btnObjectVD0.BackColor = Color.Silver
        pnlMgtDescription.Visible = True
        lblMgtDescription.Text = "Select VD "
        ' Only the X position changes and Y is kept; with width 135 the panel spans x 550 to 685.
        pnlMgtDescription.Location = New Point(550, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 135


    End Sub

    ''' <summary>
    ''' Once VD 0 has been chosen, only the text colour is reset, so the Silver background set in
    ''' GotFocus stays.
    ''' </summary>
    Private Sub btnObjectVD0_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnObjectVD0.LostFocus
        If objectVD0Select = 0 Then
            btnObjectVD0.ForeColor = Color.White
            btnObjectVD0.BackColor = Color.MediumBlue
        Else : btnObjectVD0.ForeColor = Color.MediumBlue
        End If

    End Sub

    ''' <summary>
    ''' Mirrors btnObjectVD0_Click for VD 1.
    ''' </summary>
    Private Sub btnObjectVD1_Click(sender As Object, e As EventArgs) Handles btnObjectVD1.Click
        objectVD1Select = 1
        pnlColorObjectVD.BackColor = Color.White
        lblObjectVD.ForeColor = Color.White
        lblObjectVDNumber.ForeColor = Color.White
        pnlObjectVDs.Visible = True
        pnlObjectVDs.BringToFront()
        lblObjectVDsNumber.Text = "1"
        btnObjectInitialize.Focus()


    End Sub

    Private Sub btnObjectVD1_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnObjectVD1.GotFocus
        btnObjectVD1.ForeColor = Color.MediumBlue
        btnObjectVD1.BackColor = Color.Silver
        pnlMgtDescription.Visible = True
        lblMgtDescription.Text = "Select VD "
        pnlMgtDescription.Location = New Point(550, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 135
    End Sub

    Private Sub btnObjectVD1_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnObjectVD1.LostFocus
        If objectVD1Select = 0 Then
            btnObjectVD1.ForeColor = Color.White
            btnObjectVD1.BackColor = Color.MediumBlue
        Else : btnObjectVD1.ForeColor = Color.MediumBlue
        End If
    End Sub

    ''' <summary>
    ''' Opens the "Initialize?" question panel and places focus on its No button, so the question
    ''' defaults to No.
    ''' </summary>
    Private Sub btnObjectInitialize_Click(sender As Object, e As EventArgs) Handles btnObjectInitialize.Click
        ' Set before btnInitQNo.Focus(), so the LostFocus that call raises leaves this button
        ' highlighted.
        objectInitializeSelect = 1
        pnlInitializeQ.Visible = True
        pnlInitializeQ.BringToFront()
        btnInitQNo.Focus()
        Label28.Text = "Initialize?"
        ' The shared question label is given this text and moved to x 89, keeping its current Y.
        Label28.Location = New Point(89, Label28.Location.Y)

        ' initialize records that the open question is the initialize one; btnObjectCheckCon_Click
        ' sets consistency in the same way.
        initialize = 1
        pnlColorObjectVDs.BackColor = Color.White

        lblObjectVDs.ForeColor = Color.White

        lblObjectVDsNumber.ForeColor = Color.White

    End Sub

    Private Sub btnObjectInitialize_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnObjectInitialize.GotFocus
        btnObjectInitialize.ForeColor = Color.MediumBlue
        btnObjectInitialize.BackColor = Color.Silver
        pnlMgtDescription.Visible = True
        lblMgtDescription.Text = "Initialize VD "
        pnlMgtDescription.Location = New Point(530, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 150
    End Sub

    Private Sub btnObjectInitialize_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnObjectInitialize.LostFocus
        If objectInitializeSelect = 0 Then
            btnObjectInitialize.ForeColor = Color.White
            btnObjectInitialize.BackColor = Color.MediumBlue
        Else : btnObjectInitialize.ForeColor = Color.MediumBlue
        End If

    End Sub

    ''' <summary>
    ''' Opens the check-consistency question with focus on No. The VD action header turns white and
    ''' the question header turns yellow, so yellow moves to the level now in use.
    ''' </summary>
    Private Sub btnObjectCheckCon_Click(sender As Object, e As EventArgs) Handles btnObjectCheckCon.Click
        objectCheckConsistencySelect = 1
        consistency = 1
        pnlObjectCheckConQ.Visible = True
        pnlObjectCheckConQ.BringToFront()
        btnObjectCheckConQNo.Focus()
        pnlColorObjectVDs.BackColor = Color.White
        lblObjectVDs.ForeColor = Color.White

        lblObjectVDsNumber.ForeColor = Color.White

        lblObjectCheckConQ.ForeColor = Color.Yellow
        pnlColorObjectCheckCon.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Longer help text, so the panel starts further left (x 480) and is wider (210), which puts
    ''' its right edge at 690.
    ''' </summary>
    Private Sub btnObjectCheckCon_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnObjectCheckCon.GotFocus
        btnObjectCheckCon.ForeColor = Color.MediumBlue
        btnObjectCheckCon.BackColor = Color.Silver
        pnlMgtDescription.Visible = True
        lblMgtDescription.Text = "Check Consistency of VD "
        pnlMgtDescription.Location = New Point(480, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 210
    End Sub

    Private Sub btnObjectCheckCon_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnObjectCheckCon.LostFocus
        If objectCheckConsistencySelect = 0 Then
            btnObjectCheckCon.ForeColor = Color.White
            btnObjectCheckCon.BackColor = Color.MediumBlue
        Else : btnObjectCheckCon.ForeColor = Color.MediumBlue
        End If
    End Sub

    ''' <summary>
    ''' Opens the View/Update Parameters panel, fills its captions for the chosen VD, and places
    ''' focus on the RAID row.
    ''' </summary>
    Private Sub btnObjectViewUpdateParam_Click(sender As Object, e As EventArgs) Handles btnObjectViewUpdateParam.Click
        objectViewUpdateParameterSelect = 1
        ' Clears any Disk WC choice left from an earlier visit, and the two colour lines below
        ' undo its lingering highlight, so the row starts unselected.
        objectDiskWCSelect = 0


        pnlViewUpdateParam.Visible = True
        pnlViewUpdateParam.BringToFront()
        pnlColorObjectVDs.BackColor = Color.White
        lblObjectVDs.ForeColor = Color.White
        lblObjectVDsNumber.ForeColor = Color.White

        btnVUPDiskWC.ForeColor = Color.White
        btnVUPDiskWC.BackColor = Color.MediumBlue


        ' The captions are filled before focus moves, so the first row the user sees already shows
        ' the values of the selected VD.
        LoadViewUpdatePAramValues()

        btnVUPRaid.Focus()
    End Sub

    Private Sub btnObjectViewUpdateParam_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnObjectViewUpdateParam.GotFocus
        btnObjectViewUpdateParam.ForeColor = Color.MediumBlue
        btnObjectViewUpdateParam.BackColor = Color.Silver
        pnlMgtDescription.Visible = True
        lblMgtDescription.Text = "View/Update VD Parameters "
        pnlMgtDescription.Location = New Point(470, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 210
    End Sub

    Private Sub btnObjectViewUpdateParam_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnObjectViewUpdateParam.LostFocus
        If objectViewUpdateParameterSelect = 0 Then
            btnObjectViewUpdateParam.ForeColor = Color.White
            btnObjectViewUpdateParam.BackColor = Color.MediumBlue
        Else : btnObjectViewUpdateParam.ForeColor = Color.MediumBlue
        End If

    End Sub

    ''' <summary>
    ''' Confirms the consistency check: hides the question and raises a shadow panel and then the
    ''' progress panel pnlCC above it. The shared progress panel is switched to its
    ''' check-consistency labels, and its initialize labels are hidden.
    ''' </summary>
    Private Sub btnObjectCheckConQYes_Click(sender As Object, e As EventArgs) Handles btnObjectCheckConQYes.Click
        objectCheckConQYesSelect = 1
        pnlColorObjectCheckCon.BackColor = Color.White
        lblObjectCheckConQ.ForeColor = Color.White

        pnlObjectCheckConQ.Visible = False

        pnlCCShadow.Visible = True
        pnlCCShadow.BringToFront()

        pnlCC.Visible = True
        pnlCC.BringToFront()
        lblCC.Visible = True
        lblInit.Visible = False
        pnlInitVD.Visible = False
        pnlCCVD.Visible = True
        pnlCCVD.BringToFront()
        ' VD 0 is tested first, so if both select flags are 1 the label reads "VD 0"; if neither
        ' is set, the label keeps its earlier text.
        If objectVD0Select = 1 Then
            lblVDCCNumber.Text = "VD 0"
        ElseIf objectVD1Select = 1 Then
            lblVDCCNumber.Text = "VD 1"

        End If
        lblCCPercent.Visible = True
        lblInitPercent.Visible = False

        ' The progress bar area and the initialize question are reset here, and the help line is
        ' hidden while the progress panel is showing.
        pnlLoading.BackColor = Color.DimGray
        pnlInitializeQ.Visible = False
        pnlMgtDescription.Visible = False
    End Sub

    Private Sub btnObjectCheckConQYes_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnObjectCheckConQYes.GotFocus
        btnObjectCheckConQYes.ForeColor = Color.MediumBlue
        btnObjectCheckConQYes.BackColor = Color.Silver

    End Sub

    Private Sub btnObjectCheckConQYes_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnObjectCheckConQYes.LostFocus
        If objectCheckConQNoSelect = 0 Then
            btnObjectCheckConQYes.ForeColor = Color.White
            btnObjectCheckConQYes.BackColor = Color.MediumBlue
        Else : btnObjectCheckConQYes.ForeColor = Color.MediumBlue
        End If

    End Sub

    ''' <summary>
    ''' Cancels the check: hides the question, gives the yellow highlight back to the VD action
    ''' header, and returns focus to the Check Consistency button.
    ''' </summary>
    Private Sub btnObjectCheckConQNo_Click(sender As Object, e As EventArgs) Handles btnObjectCheckConQNo.Click

        pnlColorObjectCheckCon.BackColor = Color.White
        lblObjectCheckConQ.ForeColor = Color.White

        pnlObjectCheckConQ.Visible = False
        pnlColorObjectVDs.BackColor = Color.Yellow
        lblObjectVDs.ForeColor = Color.Yellow
        lblObjectVDsNumber.ForeColor = Color.Yellow
        btnObjectCheckCon.Focus()


        ' The flag is cleared only after focus has returned, so the button shows the normal focus
        ' highlight now and reverts to blue the next time it loses focus.
        objectCheckConsistencySelect = 0
    End Sub

    Private Sub btnObjectCheckConQNo_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnObjectCheckConQNo.GotFocus
        btnObjectCheckConQNo.ForeColor = Color.MediumBlue
        btnObjectCheckConQNo.BackColor = Color.Silver
    End Sub

    Private Sub btnObjectCheckConQNo_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnObjectCheckConQNo.LostFocus
        If objectCheckConQNoSelect = 0 Then
            btnObjectCheckConQNo.ForeColor = Color.White
            btnObjectCheckConQNo.BackColor = Color.MediumBlue
        Else : btnObjectCheckConQNo.ForeColor = Color.MediumBlue
        End If

    End Sub

    Private Sub btnVUPRaid_Click(sender As Object, e As EventArgs) Handles btnVUPRaid.Click
    End Sub


    ''' <summary>
    ''' The parameter rows change only the help text and its position, not its visibility, so the
    ''' help line appears only if it is already visible, for example from
    ''' btnObjectViewUpdateParam_GotFocus.
    ''' </summary>
    Private Sub btnVUPRaid_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnVUPRaid.GotFocus
        btnVUPRaid.ForeColor = Color.MediumBlue
        btnVUPRaid.BackColor = Color.Silver

        lblMgtDescription.Text = "RAID Level Of VD "
        pnlMgtDescription.Location = New Point(480, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 210
    End Sub

    ''' <summary>
    ''' The plain parameter rows have no select flag, so losing focus always restores the normal
    ''' colours.
    ''' </summary>
    Private Sub btnVUPRaid_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnVUPRaid.LostFocus
        btnVUPRaid.ForeColor = Color.White
        btnVUPRaid.BackColor = Color.MediumBlue

    End Sub

    Private Sub btnVUPSize_Click(sender As Object, e As EventArgs) Handles btnVUPSize.Click
    End Sub

    Private Sub btnVUPSize_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnVUPSize.GotFocus
        btnVUPSize.ForeColor = Color.MediumBlue
        btnVUPSize.BackColor = Color.Silver

        lblMgtDescription.Text = "Size Of VD "
        pnlMgtDescription.Location = New Point(500, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 100

    End Sub

    Private Sub btnVUPSize_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnVUPSize.LostFocus
        btnVUPSize.ForeColor = Color.White
        btnVUPSize.BackColor = Color.MediumBlue

    End Sub

    Private Sub btnVUPStripeSize_Click(sender As Object, e As EventArgs) Handles btnVUPStripeSize.Click
    End Sub

    Private Sub btnVUPStripeSize_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnVUPStripeSize.GotFocus
        btnVUPStripeSize.ForeColor = Color.MediumBlue
        btnVUPStripeSize.BackColor = Color.Silver

        lblMgtDescription.Text = "Stripe Size Of VD "
        pnlMgtDescription.Location = New Point(470, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 210

    End Sub

    Private Sub btnVUPStripeSize_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnVUPStripeSize.LostFocus
        btnVUPStripeSize.ForeColor = Color.White
        btnVUPStripeSize.BackColor = Color.MediumBlue

    End Sub

    Private Sub btnVUPStripes_Click(sender As Object, e As EventArgs) Handles btnVUPStripes.Click
    End Sub

    Private Sub btnVUPStripes_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnVUPStripes.GotFocus
        btnVUPStripes.ForeColor = Color.MediumBlue
        btnVUPStripes.BackColor = Color.Silver

        lblMgtDescription.Text = "No. Of Stripes In VD "
        pnlMgtDescription.Location = New Point(470, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 210

    End Sub

    Private Sub btnVUPStripes_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnVUPStripes.LostFocus
        btnVUPStripes.ForeColor = Color.White
        btnVUPStripes.BackColor = Color.MediumBlue

    End Sub

    Private Sub btnVUPState_Click(sender As Object, e As EventArgs) Handles btnVUPState.Click
    End Sub

    Private Sub btnVUPState_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnVUPState.GotFocus
        btnVUPState.ForeColor = Color.MediumBlue
        btnVUPState.BackColor = Color.Silver

        lblMgtDescription.Text = "State Of This VD "
        pnlMgtDescription.Location = New Point(480, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 210
    End Sub

    Private Sub btnVUPState_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnVUPState.LostFocus
        btnVUPState.ForeColor = Color.White
        btnVUPState.BackColor = Color.MediumBlue

    End Sub

    Private Sub btnVUPSpans_Click(sender As Object, e As EventArgs) Handles btnVUPSpans.Click
    End Sub

    Private Sub btnVUPSpans_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnVUPSpans.GotFocus
        btnVUPSpans.ForeColor = Color.MediumBlue
        btnVUPSpans.BackColor = Color.Silver

        lblMgtDescription.Text = "Span Count Of VD "
        pnlMgtDescription.Location = New Point(480, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 210

    End Sub

    Private Sub btnVUPSpans_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnVUPSpans.LostFocus
        btnVUPSpans.ForeColor = Color.White
        btnVUPSpans.BackColor = Color.MediumBlue

    End Sub

    ''' <summary>
    ''' Opens the Disk Write Cache chooser and places focus on the option that matches the current
    ''' value, so the current setting appears preselected.
    ''' </summary>
    Private Sub btnVUPDiskWC_Click(sender As Object, e As EventArgs) Handles btnVUPDiskWC.Click
        objectDiskWCSelect = 1

        pnlAdapter0DWC.Visible = True
        pnlAdapter0DWC.BringToFront()

        ' The choice reads ObjectDiskWC, the field that LoadViewUpdatePAramValues shows for VD 0.
        ' A value other than "On" or "Off" opens the panel with focus left unchanged.
        If ObjectDiskWC = "On" Then
            btnDWCOn.Focus()
        ElseIf ObjectDiskWC = "Off" Then
            btnDWCOff.Focus()
        End If

        ' The parameter panel header turns white because the chooser is now the level in use.
        pnlColorViewUpdateParam.BackColor = Color.White
        lblViewUpdateParam.ForeColor = Color.White


    End Sub
    Private Sub btnVUPDiskWC_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnVUPDiskWC.GotFocus
        btnVUPDiskWC.ForeColor = Color.MediumBlue
        btnVUPDiskWC.BackColor = Color.Silver

        lblMgtDescription.Text = "Disk Write Cache Setting Of VD "
        pnlMgtDescription.Location = New Point(440, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 210


    End Sub

    ''' <summary>
    ''' Like the VD buttons, this row keeps its Silver background while objectDiskWCSelect is 1;
    ''' btnObjectViewUpdateParam_Click clears that flag.
    ''' </summary>
    Private Sub btnVUPDiskWC_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnVUPDiskWC.LostFocus
        If objectDiskWCSelect = 0 Then
            btnVUPDiskWC.ForeColor = Color.White
            btnVUPDiskWC.BackColor = Color.MediumBlue
        Else : btnVUPDiskWC.ForeColor = Color.MediumBlue
        End If
    End Sub

    ''' <summary>
    ''' Opens the Read Ahead chooser with the current value preselected, and whitens the parameter
    ''' header.
    ''' </summary>
    Private Sub btnVUPReadAhead_Click(sender As Object, e As EventArgs) Handles btnVUPReadAhead.Click
        objectReadAheadSelect = 1


        pnlAdapter0ReadAhead.Visible = True
        pnlAdapter0ReadAhead.BringToFront()


        ' Unlike Disk WC, any value other than "On", including an empty one, focuses the Off
        ' button, so some option always gets focus.
        If ObjectReadAhead = "On" Then
            btnReadAheadOn.Focus()
        Else : btnReadAheadOff.Focus()
        End If

        pnlColorViewUpdateParam.BackColor = Color.White
        lblViewUpdateParam.ForeColor = Color.White
    End Sub

    Private Sub btnVUPReadAhead_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnVUPReadAhead.GotFocus
        btnVUPReadAhead.ForeColor = Color.MediumBlue
        btnVUPReadAhead.BackColor = Color.Silver
        lblMgtDescription.Text = "Read Ahead Setting Of VD "
        pnlMgtDescription.Location = New Point(460, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 210
    End Sub

    Private Sub btnVUPReadAhead_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnVUPReadAhead.LostFocus
        If objectReadAheadSelect = 0 Then
            btnVUPReadAhead.ForeColor = Color.White
            btnVUPReadAhead.BackColor = Color.MediumBlue
        Else : btnVUPReadAhead.ForeColor = Color.MediumBlue
        End If

    End Sub

    ''' <summary>
    ''' Writes the eight parameter captions from either the plain Object* fields (VD 0) or the
    ''' Object*1 fields (VD 1). VD 0 wins when both flags are 1, and when neither is set the
    ''' captions are left unchanged.
    ''' </summary>
    Public Sub LoadViewUpdatePAramValues()

        If objectVD0Select = 1 Then
            btnVUPRaid.Text = "RAID                 = " & ObjectRaid.ToString
            btnVUPSize.Text = "Size                 = " & ObjectSize.ToString
            btnVUPStripeSize.Text = "Stripe Size          = " & ObjectStripeSize.ToString
            btnVUPStripes.Text = "#Stripes             = " & ObjectStripes.ToString
            btnVUPState.Text = "State                = " & ObjectState.ToString
            btnVUPSpans.Text = "Spans                = " & ObjectSpans.ToString
            btnVUPDiskWC.Text = "Disk WC              = " & ObjectDiskWC.ToString
            btnVUPReadAhead.Text = "Read Ahead           = " & ObjectReadAhead.ToString

        ElseIf objectVD1Select = 1 Then
            btnVUPRaid.Text = "RAID                 = " & ObjectRaid1.ToString
            btnVUPSize.Text = "Size                 = " & ObjectSize1.ToString
            btnVUPStripeSize.Text = "Stripe Size          = " & ObjectStripeSize1.ToString
            btnVUPStripes.Text = "#Stripes             = " & ObjectStripes1.ToString
            btnVUPState.Text = "State                = " & ObjectState1.ToString
            btnVUPSpans.Text = "Spans                = " & ObjectSpans1.ToString
            btnVUPDiskWC.Text = "Disk WC              = " & ObjectDiskWC1.ToString
            btnVUPReadAhead.Text = "Read Ahead           = " & ObjectReadAhead1.ToString
        End If

    End Sub

    ''' <summary>
    ''' Each click toggles the span marker: an odd click count shows "SPAN-1" in lime and sets
    ''' spanSelected to 1, and an even count blanks the text and sets it to 0. For example, clicks
    ''' 1, 2 and 3 give counts 1, 2 and 3, which show on, off and on.
    ''' </summary>
    Private Sub btnSpan_Click(sender As Object, e As EventArgs) Handles btnSpan.Click
        spanSelect += 1
        If spanSelect Mod 2 = 1 Then
            spanSelected = 1
            btnSpan.Text = "SPAN-1"
            btnSpan.ForeColor = Color.Lime
        Else : spanSelected = 0
            btnSpan.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' The background is DarkOrange both on gaining and on losing focus, so this button shows no
    ''' focus change; gaining focus also hides the help line.
    ''' </summary>
    Private Sub btnSpan_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnSpan.GotFocus
        btnSpan.BackColor = Color.DarkOrange
        pnlMgtDescription.Visible = False
    End Sub

    Private Sub btnSpan_LostFocus(sender As System.Object, e As System.EventArgs) Handles btnSpan.LostFocus
        btnSpan.BackColor = Color.DarkOrange
    End Sub

    ''' <summary>
    ''' Confirms a hot spare: the first port whose pending flag is 1, checked in the order 2, 3, 4,
    ''' 5, is labelled "HOTSP" and receives focus. Only one port is handled per click.
    ''' </summary>
    Private Sub btnHotSpareYes_Click(sender As Object, e As EventArgs) Handles btnHotSpareYes.Click

        pnlHotSpare.Visible = False

        If port2hsp = 1 Then
            btnPort2.Focus()
            btnPort2.Text = "HOTSP"
            ' The pending flag is cleared and the lock flag set, and hspChanges counts the
            ' confirmed assignments. Nothing is counted when no port was pending.
            port2hsp = 0
            port2hspLock = 1
            hspChanges += 1
        ElseIf port3hsp = 1 Then
            btnPort3.Focus()
            btnPort3.Text = "HOTSP"
            port3hsp = 0
            port3hspLock = 1
            hspChanges += 1
        ElseIf port4hsp = 1 Then
            btnPort4.Focus()
            btnPort4.Text = "HOTSP"
            port4hsp = 0
            port4hspLock = 1
            hspChanges += 1
        ElseIf port5hsp = 1 Then
            btnPort5.Focus()
            btnPort5.Text = "HOTSP"
            port5hsp = 0
            port5hspLock = 1
            hspChanges += 1
        End If

        ' Whether or not a port matched, the question panel closes and the Configure header turns
        ' yellow again, returning the highlight to that level.
        pnlColor.BackColor = Color.Yellow
        lblConfigure.ForeColor = Color.Yellow

    End Sub

    ''' <summary>
    ''' This handler sets only the highlight; no LostFocus handler for this button appears among
    ''' these handlers.
    ''' </summary>
    Private Sub btnHotSpareYes_GotFocus(sender As System.Object, e As System.EventArgs) Handles btnHotSpareYes.GotFocus
        btnHotSpareYes.ForeColor = Color.MediumBlue
        btnHotSpareYes.BackColor = Color.Silver
    End Sub

End Class
