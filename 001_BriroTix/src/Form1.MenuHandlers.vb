' Handles the click and focus events of a text-mode style management and configuration menu, where
' each menu button opens a sub-panel and shows a short description of itself. Most buttons follow
' one pattern: GotFocus paints the button Silver on MediumBlue and moves the shared
' pnlMgtDescription under it with new text. Click shows a panel, sets a form-level flag such as
' config or objects to 1, moves focus into the panel, and turns the section header and color strip
' white. LostFocus restores White on MediumBlue only while that flag is 0, so whatever closes a
' sub-panel has to reset the flag for the button to lose its highlight. Rebuild and Consistency
' first check vdCount, and Select Boot checks vd0.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Opens the configure panel and leaves this button highlighted while it is open.
    ''' </summary>
    Private Sub btnConifgure_Click(sender As Object, e As EventArgs) Handles btnConifgure.Click

        pnlConfigure.Visible = True
        pnlConfigure.BringToFront()
        btnConifgure.BackColor = Color.Silver
        btnConifgure.ForeColor = Color.MediumBlue
        ' The flag is set before btnEasyConfig.Focus(), so the LostFocus raised by that focus
        ' change already sees 1 and keeps the highlight; the back color stays the Silver set
        ' above.
        config = 1
        btnEasyConfig.Focus()
        ' White marks the management header as inactive; the Rebuild handler below sets these two
        ' back to Yellow when its menu closes.
        lblMgt.ForeColor = Color.White
        pnlColor1.BackColor = Color.White

    End Sub
    ''' <summary>
    ''' Only X changes, so the description panel keeps its row. X and width are picked per button,
    ''' here 485 and 192.
    ''' </summary>
    Private Sub btnConifgure_GotFocus(sender As Object, e As EventArgs) Handles btnConifgure.GotFocus
        btnConifgure.BackColor = Color.Silver
        btnConifgure.ForeColor = Color.MediumBlue

        pnlMgtDescription.Visible = True
        lblMgtDescription.Text = "Configure VD(s) "
        pnlMgtDescription.Location = New Point(485, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 192


    End Sub
    Private Sub btnConifgure_LostFocus(sender As Object, e As EventArgs) Handles btnConifgure.LostFocus
        ' When the flag is 1 only the foreground is set, so the Silver back color from Click or
        ' GotFocus stays.
        If config = 0 Then
            btnConifgure.ForeColor = Color.White
            btnConifgure.BackColor = Color.MediumBlue
        Else
            btnConifgure.ForeColor = Color.MediumBlue

        End If

    End Sub

    Private Sub btnObjects_Click(sender As Object, e As EventArgs) Handles btnObjects.Click
        pnlObjects.Visible = True
        pnlObjects.BringToFront()
        ' Set before btnAdapter.Focus() for the same reason as config in the Configure handler.
        objects = 1
        btnObjects.BackColor = Color.Silver
        btnObjects.ForeColor = Color.MediumBlue
        btnAdapter.Focus()
        lblMgt.ForeColor = Color.White
        pnlColor1.BackColor = Color.White

    End Sub

    Private Sub btnObjects_GotFocus(sender As Object, e As EventArgs) Handles btnObjects.GotFocus

        btnObjects.BackColor = Color.Silver
        btnObjects.ForeColor = Color.MediumBlue

        pnlMgtDescription.Visible = True
        lblMgtDescription.Text = "Configure Objects Like Adapter Parameters "
        ' No width is set here, so the panel keeps whatever width the previously focused button
        ' gave it.
        pnlMgtDescription.Location = New Point(370, pnlMgtDescription.Location.Y)


    End Sub

    Private Sub btnObjects_LostFocus(sender As Object, e As EventArgs) Handles btnObjects.LostFocus
        If objects = 0 Then
            btnObjects.ForeColor = Color.White
            btnObjects.BackColor = Color.MediumBlue
        Else
            btnObjects.ForeColor = Color.MediumBlue

        End If

    End Sub

    Private Sub btnRebuild_Click(sender As Object, e As EventArgs) Handles btnRebuild.Click
        ' With no virtual drives, pnlRebuild is shown instead of the rebuild menu, and Panel3 and
        ' the description are hidden.
        If vdCount = 0 Then

            pnlRebuild.Visible = True
            pnlRebuild.BringToFront()
            pnlRebuild.Focus()
            Panel3.Visible = False
            pnlMgtDescription.Visible = False
        Else
            rebuild = 1
            btnRebuild.BackColor = Color.Silver
            btnRebuild.ForeColor = Color.MediumBlue

            pnlRebuildMenu.Visible = True
            lblMgt.ForeColor = Color.White
            pnlColor1.BackColor = Color.White

            ' MessageBox.Show is modal, so the lines after it run only once OK is pressed. The
            ' rebuild menu and the rebuild flag therefore stay set only while the message is open,
            ' and everything is put back afterwards.
            MessageBox.Show("The Intel® Embedded Server RAID BIOS Configuration utility includes a manual rebuild option that rebuilds a failed array due to an individual failed drive in RAID 1 or 10 array. RAID 0 drives are not redundant and cannot be rebuilt." & Environment.NewLine & Environment.NewLine & "No failed drive found. Click OK to return to the previous menu.", "Rebuild Menu")

            pnlRebuildMenu.Visible = False
            rebuild = 0
            lblMgt.ForeColor = Color.Yellow
            pnlColor1.BackColor = Color.Yellow
        End If

    End Sub
    Private Sub btnRebuild_GotFocus(sender As Object, e As EventArgs) Handles btnRebuild.GotFocus
        btnRebuild.BackColor = Color.Silver
        btnRebuild.ForeColor = Color.MediumBlue

        pnlMgtDescription.Visible = True
        lblMgtDescription.Text = "Rebuild PD(s) "
        pnlMgtDescription.Location = New Point(510, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160

    End Sub

    Private Sub btnRebuild_LostFocus(sender As Object, e As EventArgs) Handles btnRebuild.LostFocus
        ' Unlike the other LostFocus handlers this one checks no flag and always restores the
        ' normal colors.
        btnRebuild.ForeColor = Color.White
        btnRebuild.BackColor = Color.MediumBlue

    End Sub

    Private Sub btnConsistency_Click(sender As Object, e As EventArgs) Handles btnConsistency.Click
        ' Same zero-drive gate as Rebuild.
        If vdCount = 0 Then
            pnlRebuild.Visible = True
            pnlRebuild.BringToFront()
            pnlRebuild.Focus()
            Panel3.Visible = False
            pnlMgtDescription.Visible = False
        Else

            ' One drive hides the second VD button and two drives show it. Any other count leaves
            ' its visibility as it was.
            If vdCount = 1 Then
                btnInitVD1.Visible = False
            ElseIf vdCount = 2 Then
                btnInitVD1.Visible = True
            End If
            lblGuide.Text = "SPACE-(De)Select, F10-Check Consistency"
            lblGuide.Location = New Point(400, lblGuide.Location.Y)

            pnlInitialize.Visible = True
            ' Both loaders run before the panel is brought to front and placed at (285, 101).
            loadVDs()
            LoadInitialize()


            pnlInitialize.BringToFront()
            pnlInitialize.Location = New Point(285, 101)
            pnlInitialize2.Visible = True
            pnlInitialize2.BringToFront()
            ' Focusing btnInitVD0 raises LostFocus on this button while consistency may still be
            ' 0, which paints it White. The next two lines paint it Silver again, and only then is
            ' the flag set.
            btnInitVD0.Focus()
            btnConsistency.BackColor = Color.Silver
            btnConsistency.ForeColor = Color.MediumBlue
            consistency = 1
            lblMgt.ForeColor = Color.White
            pnlColor1.BackColor = Color.White
        End If


    End Sub

    Private Sub btnConsistency_GotFocus(sender As Object, e As EventArgs) Handles btnConsistency.GotFocus
        btnConsistency.BackColor = Color.Silver
        btnConsistency.ForeColor = Color.MediumBlue
        ' This is the only GotFocus handler that also resets another button, returning Configure
        ' to its normal colors.
        btnConifgure.ForeColor = Color.White
        btnConifgure.BackColor = Color.MediumBlue

        pnlMgtDescription.Visible = True
        lblMgtDescription.Text = "CC of VD(s) "
        pnlMgtDescription.Location = New Point(510, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160

    End Sub
    Private Sub btnConsistency_LostFocus(sender As Object, e As EventArgs) Handles btnConsistency.LostFocus
        If consistency = 0 Then
            btnConsistency.ForeColor = Color.White
            btnConsistency.BackColor = Color.MediumBlue
        Else
            btnConsistency.ForeColor = Color.MediumBlue

        End If

    End Sub

    Private Sub btnEasyConfig_Click(sender As Object, e As EventArgs) Handles btnEasyConfig.Click

        ' Set first so the LostFocus raised by btnPort2.Focus() keeps this button highlighted.
        easyConfig = 1
        pnlEasyConfig.Visible = True
        pnlEasyConfig.BringToFront()
        pnlEasyConfig.Location = New Point(294, 89)
        ' Key hints for the array selection screen; the same text is set by View/Add
        ' Configuration.
        lblGuide.Text = "SPACE-Sel, ENTER-EndArray, F10-Configure, F2-Drive Info, F3-Virtual Drives, F4-HSP"
        btnEasyConfig.BackColor = Color.Silver
        btnEasyConfig.ForeColor = Color.MediumBlue
        lblConfigure.Text = "Easy Configuration - ARRAY SELECTION MENU"
        btnPort2.Focus()
        lblConfig.ForeColor = Color.White
        pnlColor2.BackColor = Color.White

        ' A port whose hspSave flag is 0 is labelled READY. A port with a nonzero flag keeps its
        ' current text.
        If port2hspSave = 0 Then
            btnPort2.Text = "READY"
        End If
        If port3hspSave = 0 Then
            btnPort3.Text = "READY"
        End If
        If port4hspSave = 0 Then
            btnPort4.Text = "READY"
        End If
        If port5hspSave = 0 Then
            btnPort5.Text = "READY"
        End If

    End Sub
    Private Sub btnEasyConfig_GotFocus(sender As Object, e As EventArgs) Handles btnEasyConfig.GotFocus
        btnEasyConfig.BackColor = Color.Silver
        btnEasyConfig.ForeColor = Color.MediumBlue

        pnlMgtDescription.Visible = True
        lblMgtDescription.Text = "Defines Physical Arrays, An Array Will Automatically Become A VD "
        pnlMgtDescription.Location = New Point(250, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160


    End Sub
    Private Sub btnEasyConfig_LostFocus(sender As Object, e As EventArgs) Handles btnEasyConfig.LostFocus
        If easyConfig = 0 Then
            btnEasyConfig.ForeColor = Color.White
            btnEasyConfig.BackColor = Color.MediumBlue
        Else
            btnEasyConfig.ForeColor = Color.MediumBlue

        End If
    End Sub
    ''' <summary>
    ''' This handler sets no colors on its own button and relies on those set by GotFocus. Its
    ''' heading is the same one Easy Configuration uses.
    ''' </summary>
    Private Sub btnNewConfig_Click(sender As Object, e As EventArgs) Handles btnNewConfig.Click
        lblConfigure.Text = "Easy Configuration - ARRAY SELECTION MENU"
        newConfig = 1
        pnlNewConfig.Visible = True
        pnlNewConfig.BringToFront()
        ' newConfig is already 1 when this focus change raises LostFocus, so the button keeps a
        ' MediumBlue foreground.
        btnConfigureYes.Focus()
        lblConfig.ForeColor = Color.White
        pnlColor2.BackColor = Color.White

    End Sub
    Private Sub btnNewConfig_GotFocus(sender As Object, e As EventArgs) Handles btnNewConfig.GotFocus
        btnNewConfig.BackColor = Color.Silver
        btnNewConfig.ForeColor = Color.MediumBlue

        pnlMgtDescription.Visible = True
        lblMgtDescription.Text = "Clear Existing Configuration And Start A New Configuration "
        pnlMgtDescription.Location = New Point(270, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160


    End Sub
    Private Sub btnNewConfig_LostFocus(sender As Object, e As EventArgs) Handles btnNewConfig.LostFocus
        If newConfig = 0 Then
            btnNewConfig.ForeColor = Color.White
            btnNewConfig.BackColor = Color.MediumBlue
        Else
            btnNewConfig.ForeColor = Color.MediumBlue

        End If

    End Sub
    ''' <summary>
    ''' Same panel, position and key hints as Easy Configuration, with a different heading and the
    ''' viewAddConfig flag. Changes to the shared steps have to be made in both handlers.
    ''' </summary>
    Private Sub btnViewConfig_Click(sender As Object, e As EventArgs) Handles btnViewConfig.Click
        viewAddConfig = 1
        pnlEasyConfig.Visible = True
        pnlEasyConfig.BringToFront()
        pnlEasyConfig.Location = New Point(294, 89)
        lblGuide.Text = "SPACE-Sel, ENTER-EndArray, F10-Configure, F2-Drive Info, F3-Virtual Drives, F4-HSP"
        btnPort2.Focus()
        lblConfigure.Text = "View/Add Configuration - ARRAY SELECTION MENU"
        lblConfig.ForeColor = Color.White
        pnlColor2.BackColor = Color.White

        ' The same port READY rule as in Easy Configuration.
        If port2hspSave = 0 Then
            btnPort2.Text = "READY"
        End If
        If port3hspSave = 0 Then
            btnPort3.Text = "READY"
        End If
        If port4hspSave = 0 Then
            btnPort4.Text = "READY"
        End If
        If port5hspSave = 0 Then
            btnPort5.Text = "READY"
        End If

    End Sub
    Private Sub btnViewConfig_GotFocus(sender As Object, e As EventArgs) Handles btnViewConfig.GotFocus
        btnViewConfig.BackColor = Color.Silver
        btnViewConfig.ForeColor = Color.MediumBlue

        pnlMgtDescription.Visible = True
        lblMgtDescription.Text = "View/Add To The Existing Configuration "
        pnlMgtDescription.Location = New Point(370, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160

    End Sub
    Private Sub btnViewConfig_LostFocus(sender As Object, e As EventArgs) Handles btnViewConfig.LostFocus
        If viewAddConfig = 0 Then
            btnViewConfig.ForeColor = Color.White
            btnViewConfig.BackColor = Color.MediumBlue
        Else
            btnViewConfig.ForeColor = Color.MediumBlue

        End If

    End Sub

    Private Sub btnClearConfig_Click(sender As Object, e As EventArgs) Handles btnClearConfig.Click

        ' Set before btnClearYes.Focus() so this button keeps its highlight.
        clearConfig = 1
        pnlClearConfig.Visible = True
        pnlClearConfig.BringToFront()
        btnClearYes.Focus()
        lblConfig.ForeColor = Color.White
        pnlColor2.BackColor = Color.White
    End Sub
    Private Sub btnClearConfig_GotFocus(sender As Object, e As EventArgs) Handles btnClearConfig.GotFocus
        btnClearConfig.BackColor = Color.Silver
        btnClearConfig.ForeColor = Color.MediumBlue

        pnlMgtDescription.Visible = True
        lblMgtDescription.Text = "Clear Existing Configuration "
        pnlMgtDescription.Location = New Point(430, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160


    End Sub
    Private Sub btnClearConfig_LostFocus(sender As Object, e As EventArgs) Handles btnClearConfig.LostFocus
        If clearConfig = 0 Then
            btnClearConfig.ForeColor = Color.White
            btnClearConfig.BackColor = Color.MediumBlue
        Else
            btnClearConfig.ForeColor = Color.MediumBlue

        End If
    End Sub

    Private Sub btnSelectBootD_Click(sender As Object, e As EventArgs) Handles btnSelectBootD.Click


        ' When vd0 is 0 nothing opens and selectBootD stays 0. Otherwise vd1 = 1 decides whether
        ' the second bootable entry is offered.
        If vd0 = 0 Then
            Exit Sub
        ElseIf vd1 = 1 Then
            btnBootable1.Visible = True
        Else
            btnBootable1.Visible = False
        End If

        selectBootD = 1
        lblConfig.ForeColor = Color.White
        pnlSelectBootD.Visible = True
        pnlSelectBootD.BringToFront()
        pnlColor2.BackColor = Color.White

        ' Focus goes back to whichever bootable entry has its focus flag at 1, checking entry 0
        ' first. If neither flag is 1, focus is not moved.
        If bootable0Focus = 1 Then
            btnBootable0.Focus()
            bootable0Focus = 1
        ElseIf bootable1Focus = 1 Then
            btnBootable1.Focus()
            bootable1Focus = 1

        End If

        lblBootableNumber.ForeColor = Color.Yellow
        lblBootableNumber2.ForeColor = Color.Yellow

        ' This runs after pnlSelectBootD is made visible, because Visible reads False while a
        ' parent container is hidden. Each visible entry adds one to objectDriveCounter and shows
        ' the total: starting at 0 with both entries visible, the label ends at 2.
        If btnBootable0.Visible = True Then
            objectDriveCounter = objectDriveCounter + 1
            lblBootableNumber2.Text = objectDriveCounter
        End If
        If btnBootable1.Visible = True Then
            objectDriveCounter = objectDriveCounter + 1
            lblBootableNumber2.Text = objectDriveCounter
        End If

    End Sub

    Private Sub btnSelectBootD_GotFocus(sender As Object, e As EventArgs) Handles btnSelectBootD.GotFocus
        btnSelectBootD.BackColor = Color.Silver
        btnSelectBootD.ForeColor = Color.MediumBlue

        pnlMgtDescription.Visible = True
        lblMgtDescription.Text = "Select A Boot VD "
        pnlMgtDescription.Location = New Point(480, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 160

    End Sub
    Private Sub btnSelectBootD_LostFocus(sender As Object, e As EventArgs) Handles btnSelectBootD.LostFocus
        ' Same flag rule as the other menu buttons.
        If selectBootD = 0 Then
            btnSelectBootD.ForeColor = Color.White
            btnSelectBootD.BackColor = Color.MediumBlue
        Else
            btnSelectBootD.ForeColor = Color.MediumBlue

        End If
    End Sub

End Class
