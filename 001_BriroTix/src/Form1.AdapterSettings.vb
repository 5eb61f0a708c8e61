' Runs a keyboard-driven adapter settings screen in which each setting button opens a small choice
' panel and each choice writes its value back. A setting's Click sets its select flag to 1, shows
' its panel, focuses the option matching the stored value and paints pnlColorAdapter0 and
' lblAdapter0 white. The option's Click stores the option's Text, paints them yellow and calls
' LoadAdapter0Values. GotFocus paints a button silver and moves the shared pnlMgtDescription help
' text, and LostFocus reads the select flag to keep or drop that highlight. The Disk Write Cache
' and Read Ahead options also serve a view/update-parameter screen.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every setting button has a LostFocus handler of this shape: with the flag at 0 the button
    ''' returns to white text on MediumBlue, and with the flag at 1 its silver background from
    ''' GotFocus stays, so the setting reads as selected while its panel is open.
    ''' </summary>
    Private Sub btnAdapter0ChkConst_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0ChkConst.LostFocus
        If chkConstSelect = 0 Then
            btnAdapter0ChkConst.ForeColor = Color.White
            btnAdapter0ChkConst.BackColor = Color.MediumBlue

        Else
            ' Only the text colour is set here, so the silver BackColor painted by GotFocus stays
            ' on the button.
            btnAdapter0ChkConst.ForeColor = Color.MediumBlue
        End If
    End Sub

    ''' <summary>
    ''' Opens the FGI rate entry. Setting fgiSelect first means that when focus moves to txtFGI,
    ''' btnAdapter0FGI_LostFocus sees 1 and keeps the button highlighted.
    ''' </summary>
    Private Sub btnAdapter0FGI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0FGI.Click
        fgiSelect = 1
        pnlAdapter0FGIRate.Visible = True
        pnlAdapter0FGIRate.BringToFront()
        ' Focus goes straight into the rate box, so the user can type at once without tabbing into
        ' the panel.
        txtFGI.Focus()
        ' White marks the adapter header as being edited; the option Click handlers shown later
        ' repaint it yellow once a value is chosen.
        pnlColorAdapter0.BackColor = Color.White
        lblAdapter0.ForeColor = Color.White

        ' The help text is swapped from the button description to an input prompt while the rate
        ' panel is open. The stated 0-100% range is only a prompt; no check of txtFGI is made
        ' here.
        lblMgtDescription.Text = "Enter FGI Rate (0-100%):"
        pnlMgtDescription.Location = New Point(440, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160
    End Sub

    ''' <summary>
    ''' Each GotFocus handler repositions pnlMgtDescription along X only, keeping its current Y, so
    ''' the help box sits near the focused button. Here it goes to X=440 with width 160.
    ''' </summary>
    Private Sub btnAdapter0FGI_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0FGI.GotFocus
        btnAdapter0FGI.BackColor = Color.Silver
        btnAdapter0FGI.ForeColor = Color.MediumBlue
        lblMgtDescription.Text = "Foreground Init Of VD(s)"
        pnlMgtDescription.Location = New Point(440, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160
    End Sub

    Private Sub btnAdapter0FGI_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0FGI.LostFocus
        If fgiSelect = 0 Then
            btnAdapter0FGI.ForeColor = Color.White
            btnAdapter0FGI.BackColor = Color.MediumBlue

        Else
            btnAdapter0FGI.ForeColor = Color.MediumBlue
        End If
    End Sub

    ''' <summary>
    ''' Same flow as the FGI rate entry, using bgiSelect, pnlAdapter0BGIRate and txtBGI.
    ''' </summary>
    Private Sub btnAdapter0BGI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0BGI.Click
        bgiSelect = 1
        pnlAdapter0BGIRate.Visible = True
        pnlAdapter0BGIRate.BringToFront()
        txtBGI.Focus()
        pnlColorAdapter0.BackColor = Color.White
        lblAdapter0.ForeColor = Color.White

        lblMgtDescription.Text = "Enter BGI Rate (0-100%):"
        pnlMgtDescription.Location = New Point(440, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160
    End Sub

    ''' <summary>
    ''' Shares X=440 and width 160 with the FGI button, so the help box stays put when moving
    ''' between these two.
    ''' </summary>
    Private Sub btnAdapter0BGI_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0BGI.GotFocus
        btnAdapter0BGI.BackColor = Color.Silver
        btnAdapter0BGI.ForeColor = Color.MediumBlue
        lblMgtDescription.Text = "Background Init Of VD(s)"
        pnlMgtDescription.Location = New Point(440, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160
    End Sub

    Private Sub btnAdapter0BGI_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0BGI.LostFocus
        If bgiSelect = 0 Then
            btnAdapter0BGI.ForeColor = Color.White
            btnAdapter0BGI.BackColor = Color.MediumBlue

        Else
            btnAdapter0BGI.ForeColor = Color.MediumBlue
        End If
    End Sub

    ''' <summary>
    ''' Opens the On/Off choice for disk write cache. No help text is set here, so the GotFocus
    ''' description stays in the box.
    ''' </summary>
    Private Sub btnAdapter0DiskWC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0DiskWC.Click
        diskWCSelect = 1
        pnlAdapter0DWC.Visible = True
        pnlAdapter0DWC.BringToFront()
        ' Pre-selects the option that matches the stored value: "On" focuses btnDWCOn, and any
        ' other value, including an unset one, focuses btnDWCOff.
        If diskWCValue = "On" Then
            btnDWCOn.Focus()

        Else
            btnDWCOff.Focus()
        End If
        pnlColorAdapter0.BackColor = Color.White
        lblAdapter0.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' The long description gets X=310 while keeping width 160, further left than the neighbouring
    ''' buttons.
    ''' </summary>
    Private Sub btnAdapter0DiskWC_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0DiskWC.GotFocus
        btnAdapter0DiskWC.BackColor = Color.Silver
        btnAdapter0DiskWC.ForeColor = Color.MediumBlue
        lblMgtDescription.Text = "Disk Write Cache - Off(Write Through) or On(Write Back)"
        pnlMgtDescription.Location = New Point(310, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160
    End Sub

    Private Sub btnAdapter0DiskWC_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0DiskWC.LostFocus
        If diskWCSelect = 0 Then
            btnAdapter0DiskWC.ForeColor = Color.White
            btnAdapter0DiskWC.BackColor = Color.MediumBlue

        Else
            btnAdapter0DiskWC.ForeColor = Color.MediumBlue
        End If
    End Sub

    ''' <summary>
    ''' Same open-and-preselect flow as disk write cache, using readAheadSelect and readAheadValue.
    ''' </summary>
    Private Sub btnAdapter0ReadAhead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0ReadAhead.Click
        readAheadSelect = 1
        pnlAdapter0ReadAhead.Visible = True
        pnlAdapter0ReadAhead.BringToFront()
        If readAheadValue = "On" Then
            btnReadAheadOn.Focus()
        Else
            btnReadAheadOff.Focus()
        End If
        pnlColorAdapter0.BackColor = Color.White
        lblAdapter0.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' A short label, so the help box is narrowed to width 100 and moved right to X=520.
    ''' </summary>
    Private Sub btnAdapter0ReadAhead_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0ReadAhead.GotFocus
        btnAdapter0ReadAhead.BackColor = Color.Silver
        btnAdapter0ReadAhead.ForeColor = Color.MediumBlue
        lblMgtDescription.Text = "Read Ahead"
        pnlMgtDescription.Location = New Point(520, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 100
    End Sub

    Private Sub btnAdapter0ReadAhead_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0ReadAhead.LostFocus
        If readAheadSelect = 0 Then
            btnAdapter0ReadAhead.ForeColor = Color.White
            btnAdapter0ReadAhead.BackColor = Color.MediumBlue

        Else
            btnAdapter0ReadAhead.ForeColor = Color.MediumBlue
        End If
    End Sub

    ''' <summary>
    ''' Here the stored value is compared with "Enable" rather than "On"; any other value focuses
    ''' btnBiosStateDisable.
    ''' </summary>
    Private Sub btnAdapter0BiosState_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0BiosState.Click
        biosStateSelect = 1
        pnlAdapter0BiosState.Visible = True
        pnlAdapter0BiosState.BringToFront()
        If biosStateValue = "Enable" Then
            btnBiosStateEnable.Focus()
        Else
            btnBiosStateDisable.Focus()
        End If

        pnlColorAdapter0.BackColor = Color.White
        lblAdapter0.ForeColor = Color.White
    End Sub

    ''' <summary>
    ''' Uses the same X=520, width 100 layout as Read Ahead.
    ''' </summary>
    Private Sub btnAdapter0BiosState_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0BiosState.GotFocus
        btnAdapter0BiosState.BackColor = Color.Silver
        btnAdapter0BiosState.ForeColor = Color.MediumBlue
        lblMgtDescription.Text = "Bios State"
        pnlMgtDescription.Location = New Point(520, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 100
    End Sub

    Private Sub btnAdapter0BiosState_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0BiosState.LostFocus
        If biosStateSelect = 0 Then
            btnAdapter0BiosState.ForeColor = Color.White
            btnAdapter0BiosState.BackColor = Color.MediumBlue

        Else
            btnAdapter0BiosState.ForeColor = Color.MediumBlue
        End If
    End Sub

    ''' <summary>
    ''' Compares contOnErrorValue with "Yes", so the panel opens on btnContOnErrorYes only for
    ''' exactly that value.
    ''' </summary>
    Private Sub btnAdapter0ContOnError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0ContOnError.Click
        contOnErrorSelect = 1
        pnlAdapter0ContOnError.Visible = True
        pnlAdapter0ContOnError.BringToFront()
        If contOnErrorValue = "Yes" Then
            btnContOnErrorYes.Focus()
        Else
            btnContOnErrorNo.Focus()
        End If
        pnlColorAdapter0.BackColor = Color.White
        lblAdapter0.ForeColor = Color.White
    End Sub

    Private Sub btnAdapter0ContOnError_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0ContOnError.GotFocus
        btnAdapter0ContOnError.BackColor = Color.Silver
        btnAdapter0ContOnError.ForeColor = Color.MediumBlue
        lblMgtDescription.Text = "Continue On Error"
        pnlMgtDescription.Location = New Point(510, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160
    End Sub

    Private Sub btnAdapter0ContOnError_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0ContOnError.LostFocus
        If contOnErrorSelect = 0 Then
            btnAdapter0ContOnError.ForeColor = Color.White
            btnAdapter0ContOnError.BackColor = Color.MediumBlue

        Else
            btnAdapter0ContOnError.ForeColor = Color.MediumBlue
        End If
    End Sub
    ''' <summary>
    ''' Same pattern with "Enable" as the matching value, focusing btnFastInitEnable or
    ''' btnFastInitDisable.
    ''' </summary>
    Private Sub btnAdapter0FastInit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0FastInit.Click
        fastInitSelect = 1
        pnlAdapter0FastInit.Visible = True
        pnlAdapter0FastInit.BringToFront()
        If fastInitValue = "Enable" Then
            btnFastInitEnable.Focus()
        Else
            btnFastInitDisable.Focus()
        End If
        pnlColorAdapter0.BackColor = Color.White
        lblAdapter0.ForeColor = Color.White
    End Sub

    Private Sub btnAdapter0FastInit_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0FastInit.GotFocus
        btnAdapter0FastInit.BackColor = Color.Silver
        btnAdapter0FastInit.ForeColor = Color.MediumBlue
        lblMgtDescription.Text = "Fast Initialization"
        pnlMgtDescription.Location = New Point(510, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160
    End Sub

    Private Sub btnAdapter0FastInit_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0FastInit.LostFocus
        If fastInitSelect = 0 Then
            btnAdapter0FastInit.ForeColor = Color.White
            btnAdapter0FastInit.BackColor = Color.MediumBlue

        Else
            btnAdapter0FastInit.ForeColor = Color.MediumBlue
        End If
    End Sub
    ''' <summary>
    ''' Same pattern with "On" as the matching value for the auto rebuild choice.
    ''' </summary>
    Private Sub btnAdapter0AutoRebuild_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0AutoRebuild.Click
        autoRebuildSelect = 1
        pnlAdapter0AutoRebuild.Visible = True
        pnlAdapter0AutoRebuild.BringToFront()
        If autoRebuildValue = "On" Then
            btnAutoRebuildOn.Focus()
        Else
            btnAutoRebuildOff.Focus()
        End If
        pnlColorAdapter0.BackColor = Color.White
        lblAdapter0.ForeColor = Color.White

    End Sub

    Private Sub btnAdapter0AutoRebuild_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0AutoRebuild.GotFocus
        btnAdapter0AutoRebuild.BackColor = Color.Silver
        btnAdapter0AutoRebuild.ForeColor = Color.MediumBlue
        lblMgtDescription.Text = "Auto Rebuild"
        pnlMgtDescription.Location = New Point(510, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160

    End Sub

    Private Sub btnAdapter0AutoRebuild_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0AutoRebuild.LostFocus
        If autoRebuildSelect = 0 Then
            btnAdapter0AutoRebuild.ForeColor = Color.White
            btnAdapter0AutoRebuild.BackColor = Color.MediumBlue

        Else
            btnAdapter0AutoRebuild.ForeColor = Color.MediumBlue
        End If
    End Sub
    ''' <summary>
    ''' Same pattern with "Enable" as the matching value for the auto resume choice.
    ''' </summary>
    Private Sub btnAdapter0AutoResume_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0AutoResume.Click
        autoResumeSelect = 1
        pnlAdapter0AutoResume.Visible = True
        pnlAdapter0AutoResume.BringToFront()
        If autoResumeValue = "Enable" Then
            btnAutoResumeEnable.Focus()
        Else
            btnAutoResumeDisable.Focus()
        End If
        pnlColorAdapter0.BackColor = Color.White
        lblAdapter0.ForeColor = Color.White
    End Sub

    Private Sub btnAdapter0AutoResume_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0AutoResume.GotFocus
        btnAdapter0AutoResume.BackColor = Color.Silver
        btnAdapter0AutoResume.ForeColor = Color.MediumBlue
        lblMgtDescription.Text = "Auto Resume"
        pnlMgtDescription.Location = New Point(510, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160
    End Sub

    Private Sub btnAdapter0AutoResume_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0AutoResume.LostFocus
        If autoResumeSelect = 0 Then
            btnAdapter0AutoResume.ForeColor = Color.White
            btnAdapter0AutoResume.BackColor = Color.MediumBlue

        Else
            btnAdapter0AutoResume.ForeColor = Color.MediumBlue
        End If
    End Sub

    ''' <summary>
    ''' Unlike the two-option settings, the panel itself receives focus rather than a preselected
    ''' button, since no stored value is consulted here.
    ''' </summary>
    Private Sub btnAdapter0DiskCoercion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0DiskCoercion.Click
        diskCoercionSelect = 1
        pnlAdapter0DiskCoercion.Visible = True
        pnlAdapter0DiskCoercion.BringToFront()
        pnlAdapter0DiskCoercion.Focus()
        pnlColorAdapter0.BackColor = Color.White
        lblAdapter0.ForeColor = Color.White
        ' Both pnlMgtDescription and Panel3 are hidden while this panel is open, so no help text
        ' shows over it.
        pnlMgtDescription.Visible = False
        Panel3.Visible = False
    End Sub
    Private Sub btnAdapter0DiskCoercion_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0DiskCoercion.GotFocus
        btnAdapter0DiskCoercion.BackColor = Color.Silver
        btnAdapter0DiskCoercion.ForeColor = Color.MediumBlue
        lblMgtDescription.Text = "Disk Coercion"
        pnlMgtDescription.Location = New Point(510, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160
    End Sub

    Private Sub btnAdapter0DiskCoercion_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0DiskCoercion.LostFocus
        If diskCoercionSelect = 0 Then
            btnAdapter0DiskCoercion.ForeColor = Color.White
            btnAdapter0DiskCoercion.BackColor = Color.MediumBlue
        Else
            btnAdapter0DiskCoercion.ForeColor = Color.MediumBlue
        End If
    End Sub

    ''' <summary>
    ''' Follows the same panel-focus flow as disk coercion, hiding the help box and Panel3.
    ''' </summary>
    Private Sub btnAdapter0FactoryDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0FactoryDefault.Click
        factoryDefaultSelect = 1
        pnlAdapter0FactoryDefault.Visible = True
        pnlAdapter0FactoryDefault.BringToFront()
        pnlAdapter0FactoryDefault.Focus()
        pnlColorAdapter0.BackColor = Color.White
        lblAdapter0.ForeColor = Color.White
        pnlMgtDescription.Visible = False
        Panel3.Visible = False
    End Sub

    Private Sub btnAdapter0FactoryDefault_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0FactoryDefault.GotFocus
        btnAdapter0FactoryDefault.BackColor = Color.Silver
        btnAdapter0FactoryDefault.ForeColor = Color.MediumBlue
        lblMgtDescription.Text = "Set Factory Default Parameters"
        ' Placed at X=420, left of most other settings, with width 160.
        pnlMgtDescription.Location = New Point(420, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160
    End Sub

    Private Sub btnAdapter0FactoryDefault_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdapter0FactoryDefault.LostFocus
        If factoryDefaultSelect = 0 Then
            btnAdapter0FactoryDefault.ForeColor = Color.White
            btnAdapter0FactoryDefault.BackColor = Color.MediumBlue

        Else
            btnAdapter0FactoryDefault.ForeColor = Color.MediumBlue
        End If
    End Sub

    ''' <summary>
    ''' Serves two screens. diskWCSelect is tested first, so if both it and objectDiskWCSelect are 1
    ''' the adapter value wins and the view/update value is left unchanged.
    ''' </summary>
    Private Sub btnDWCOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDWCOff.Click

        ' The choice panel is hidden before either branch runs, so it closes even when neither
        ' select flag is set.
        pnlAdapter0DWC.Visible = False
        If diskWCSelect = 1 Then
            ' The stored value is the button's Text, so btnAdapter0DiskWC_Click only preselects
            ' btnDWCOn again if btnDWCOn's Text is exactly "On".
            diskWCValue = btnDWCOff.Text
            pnlColorAdapter0.BackColor = Color.Yellow
            lblAdapter0.ForeColor = Color.Yellow
            ' Focus is returned while diskWCSelect is still 1. The flag is cleared right after, so
            ' the next time the setting button loses focus it drops back to white on blue.
            btnAdapter0DiskWC.Focus()
            diskWCSelect = 0
            LoadAdapter0Values()
        ElseIf objectDiskWCSelect = 1 Then

            ' objectVD0Select is checked before objectVD1Select, so VD0 takes the value when both
            ' are set. With neither set, only the colours and focus change.
            If objectVD0Select = 1 Then
                ObjectDiskWC = "Off"
            ElseIf objectVD1Select = 1 Then
                ObjectDiskWC1 = "Off"
            End If

            ' Yellow on the view/update header mirrors the adapter header's yellow after a choice.
            pnlColorViewUpdateParam.BackColor = Color.Yellow
            lblViewUpdateParam.ForeColor = Color.Yellow
            objectDiskWCSelect = 0
            btnVUPDiskWC.Focus()
            ' The view/update screen is refreshed only after ObjectDiskWC or ObjectDiskWC1 has
            ' been written, so it shows the new value.
            Call LoadViewUpdatePAramValues()

        End If

    End Sub

    ''' <summary>
    ''' Option buttons always highlight on focus and always revert on losing it, since they have no
    ''' select flag of their own.
    ''' </summary>
    Private Sub btnDWCOff_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDWCOff.GotFocus
        btnDWCOff.ForeColor = Color.MediumBlue
        btnDWCOff.BackColor = Color.Silver
    End Sub
    Private Sub btnDWCOff_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDWCOff.LostFocus
        btnDWCOff.ForeColor = Color.White
        btnDWCOff.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Writes "On" to whichever screen's flag is set, then hides the choice panel and brings
    ''' pnlWarning to the front. That happens after either branch, even when neither flag is set.
    ''' </summary>
    Private Sub btnDWCOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDWCOn.Click
        If diskWCSelect = 1 Then
            ' As with Off, the value comes from the button's Text.
            diskWCValue = btnDWCOn.Text
            pnlColorAdapter0.BackColor = Color.Yellow
            lblAdapter0.ForeColor = Color.Yellow
            Call LoadAdapter0Values()

        ElseIf objectDiskWCSelect = 1 Then
            If objectVD0Select = 1 Then
                ObjectDiskWC = "On"
            ElseIf objectVD1Select = 1 Then
                ObjectDiskWC1 = "On"
            End If
            pnlColorViewUpdateParam.BackColor = Color.Yellow
            lblViewUpdateParam.ForeColor = Color.Yellow
            Call LoadViewUpdatePAramValues()


        End If
        pnlAdapter0DWC.Visible = False
        ' pnlWarning is shown whenever this option is clicked, regardless of which screen opened
        ' the panel.
        pnlWarning.Visible = True
        pnlWarning.BringToFront()
        ' The help box and Panel3 are hidden so nothing overlaps the warning panel.
        pnlMgtDescription.Visible = False
        Panel3.Visible = False
    End Sub
    Private Sub btnDWCOn_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDWCOn.GotFocus
        btnDWCOn.ForeColor = Color.MediumBlue
        btnDWCOn.BackColor = Color.Silver
    End Sub
    Private Sub btnDWCOn_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDWCOn.LostFocus
        btnDWCOn.ForeColor = Color.White
        btnDWCOn.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Mirrors btnDWCOff_Click for read ahead: the adapter branch wins over the view/update branch,
    ''' and the panel is hidden first in every case.
    ''' </summary>
    Private Sub btnReadAheadOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadAheadOff.Click

        pnlAdapter0ReadAhead.Visible = False
        If readAheadSelect = 1 Then
            readAheadValue = btnReadAheadOff.Text
            pnlColorAdapter0.BackColor = Color.Yellow
            lblAdapter0.ForeColor = Color.Yellow
            ' Focus goes back before readAheadSelect is cleared, the same order as the disk write
            ' cache Off option.
            btnAdapter0ReadAhead.Focus()
            readAheadSelect = 0
            Call LoadAdapter0Values()
        ElseIf objectReadAheadSelect = 1 Then
            ' VD0 takes precedence over VD1 when both flags are 1.
            If objectVD0Select = 1 Then
                ObjectReadAhead = "Off"

            ElseIf objectVD1Select = 1 Then
                ObjectReadAhead1 = "Off"

            End If

            pnlColorViewUpdateParam.BackColor = Color.Yellow
            lblViewUpdateParam.ForeColor = Color.Yellow
            ' The flag is cleared before focus returns to btnVUPReadAhead. btnReadAheadOn_Click
            ' does these two steps in the opposite order.
            objectReadAheadSelect = 0
            btnVUPReadAhead.Focus()
            Call LoadViewUpdatePAramValues()

        End If

    End Sub

    Private Sub btnReadAheadOff_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadAheadOff.GotFocus
        btnReadAheadOff.ForeColor = Color.MediumBlue
        btnReadAheadOff.BackColor = Color.Silver
    End Sub
    Private Sub btnReadAheadOff_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadAheadOff.LostFocus
        btnReadAheadOff.ForeColor = Color.White
        btnReadAheadOff.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Same routing as btnReadAheadOff_Click, storing "On" or this button's Text.
    ''' </summary>
    Private Sub btnReadAheadOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadAheadOn.Click

        pnlAdapter0ReadAhead.Visible = False
        If readAheadSelect = 1 Then
            readAheadValue = btnReadAheadOn.Text
            pnlColorAdapter0.BackColor = Color.Yellow
            lblAdapter0.ForeColor = Color.Yellow
            btnAdapter0ReadAhead.Focus()
            readAheadSelect = 0
            Call LoadAdapter0Values()
        ElseIf objectReadAheadSelect = 1 Then
            If objectVD0Select = 1 Then
                ObjectReadAhead = "On"

            ElseIf objectVD1Select = 1 Then
                ObjectReadAhead1 = "On"

            End If

            pnlColorViewUpdateParam.BackColor = Color.Yellow
            lblViewUpdateParam.ForeColor = Color.Yellow
            ' Focus returns to btnVUPReadAhead while objectReadAheadSelect is still 1, and the
            ' flag is cleared just after.
            btnVUPReadAhead.Focus()
            objectReadAheadSelect = 0
            Call LoadViewUpdatePAramValues()

        End If

    End Sub

    Private Sub btnReadAheadOn_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadAheadOn.GotFocus
        btnReadAheadOn.ForeColor = Color.MediumBlue
        btnReadAheadOn.BackColor = Color.Silver
    End Sub
    Private Sub btnReadAheadOn_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReadAheadOn.LostFocus
        btnReadAheadOn.ForeColor = Color.White
        btnReadAheadOn.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' BIOS state options have no view/update branch; they always write biosStateValue and refresh
    ''' the adapter screen.
    ''' </summary>
    Private Sub btnBiosStateEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBiosStateEnable.Click
        pnlAdapter0BiosState.Visible = False
        btnAdapter0BiosState.Focus()
        ' Cleared after the focus call, so btnAdapter0BiosState has its highlight while the flag
        ' is still 1 and reverts normally on its next LostFocus.
        biosStateSelect = 0
        pnlColorAdapter0.BackColor = Color.Yellow
        lblAdapter0.ForeColor = Color.Yellow
        ' Stored after the header is repainted, but before LoadAdapter0Values, so the reload sees
        ' the new value.
        biosStateValue = btnBiosStateEnable.Text
        Call LoadAdapter0Values()
    End Sub
    Private Sub btnBiosStateEnable_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBiosStateEnable.GotFocus
        btnBiosStateEnable.ForeColor = Color.MediumBlue
        btnBiosStateEnable.BackColor = Color.Silver
    End Sub
    Private Sub btnBiosStateEnable_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBiosStateEnable.LostFocus
        btnBiosStateEnable.ForeColor = Color.White
        btnBiosStateEnable.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Same sequence as the Enable option, storing this button's Text instead.
    ''' </summary>
    Private Sub btnBiosStateDisable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBiosStateDisable.Click
        pnlAdapter0BiosState.Visible = False
        btnAdapter0BiosState.Focus()
        biosStateSelect = 0
        pnlColorAdapter0.BackColor = Color.Yellow
        lblAdapter0.ForeColor = Color.Yellow
        biosStateValue = btnBiosStateDisable.Text
        Call LoadAdapter0Values()
    End Sub
    ''' <summary>
    ''' Paints the same silver highlight as the other option buttons.
    ''' </summary>
    Private Sub btnBiosStateDisable_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBiosStateDisable.GotFocus
        btnBiosStateDisable.ForeColor = Color.MediumBlue
        btnBiosStateDisable.BackColor = Color.Silver
    End Sub

End Class
