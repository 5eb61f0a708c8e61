' Runs the configuration screens for hot spares, saving a configuration and the F10 virtual disk
' dialog. Picking a RAID level fills in the units and size text, and accepting it moves selected
' ports to locked and stores the disk's settings in the first free pair of vd0 or vd1 fields.
' Saving with Yes makes those locks and disks permanent through the hspSave and vdLock flags,
' while saving with No rolls back whatever still lacks them. Submenus set a select flag so that
' their parent button stays highlighted while focus is inside the submenu. Every button switches
' between silver on blue when focused and white on blue when not.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Initialize"

    ''' <summary>
    ''' Brings back the white on blue look of a button without focus, the reverse of the silver
    ''' scheme set on focus.
    ''' </summary>
    Private Sub btnHotSpareYes_LostFocus(sender As Object, e As System.EventArgs) Handles btnHotSpareYes.LostFocus
        btnHotSpareYes.ForeColor = Color.White
        btnHotSpareYes.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' The ports are checked from 2 to 5 and only the first one with an hsp flag of 1 gets focus
    ''' and has that flag cleared, so if more than one flag is set the rest are left as they were.
    ''' </summary>
    Private Sub btnHotSpareNo_Click(sender As Object, e As System.EventArgs) Handles btnHotSpareNo.Click
        pnlHotSpare.Visible = False

        If port2hsp = 1 Then
            btnPort2.Focus()
            port2hsp = 0
        ElseIf port3hsp = 1 Then
            btnPort3.Focus()
            port3hsp = 0
        ElseIf port4hsp = 1 Then
            btnPort4.Focus()
            port4hsp = 0
        ElseIf port5hsp = 1 Then
            btnPort5.Focus()
            port5hsp = 0
        End If
        ' Setting the configure label back to yellow marks the configure menu as the active menu
        ' again once the prompt is closed.
        pnlColor.BackColor = Color.Yellow
        lblConfigure.ForeColor = Color.Yellow
    End Sub


    ''' <summary>
    ''' Every focus handler in this class follows this pattern: silver background with blue text on
    ''' focus, white on blue when focus leaves.
    ''' </summary>
    Private Sub btnHotSpareNo_GotFocus(sender As Object, e As System.EventArgs) Handles btnHotSpareNo.GotFocus
        btnHotSpareNo.ForeColor = Color.MediumBlue
        btnHotSpareNo.BackColor = Color.Silver
    End Sub


    Private Sub btnHotSpareNo_LostFocus(sender As Object, e As System.EventArgs) Handles btnHotSpareNo.LostFocus
        btnHotSpareNo.ForeColor = Color.White
        btnHotSpareNo.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Discards everything since the last save. Ports locked since then (hspSave still 0) return
    ''' to unselected, and disks whose Lock is still 0 are erased.
    ''' </summary>
    Private Sub btnSaveConfigNo_Click(sender As Object, e As System.EventArgs) Handles btnSaveConfigNo.Click
        pnlSaveConfig.Visible = False
        pnlInitialize.Visible = False
        pnlEasyConfig.Visible = False
        btnEasyConfig.Focus()
        lblConfig.ForeColor = Color.Yellow
        pnlColor2.BackColor = Color.Yellow
        ' These flags are cleared first so that the easy configuration starts with no ports chosen
        ' next time, whatever the later steps undo.
        easyConfig = 0
        easySelectBoolean2 = 0
        easySelectBoolean3 = 0
        easySelectBoolean4 = 0
        easySelectBoolean5 = 0

        hspChanges = 0

        ' When a new configuration was in progress, the easy configuration is reloaded before the
        ' flag is cleared, and focus moves again, from btnEasyConfig to btnNewConfig.
        If newconfig = 1 Then
            reloadeasyconfig()

            newconfig = 0
            btnNewConfig.Focus()
        End If

        ' Example: port 2 was accepted (port2Lock 1) but never saved (port2hspSave 0), so all four
        ' of its flags return to 0. A port saved earlier has hspSave 1 and keeps its lock.
        If (port2Lock = 1 Or port2hspLock = 1) And port2hspSave = 0 Then
            port2hsp = 0
            port2hspLock = 0
            port2Lock = 0
            port2Select = 0
        End If

        If (port3Lock = 1 Or port3hspLock = 1) And port3hspSave = 0 Then
            port3hsp = 0
            port3hspLock = 0
            port3Lock = 0
            port3Select = 0
        End If

        If (port4Lock = 1 Or port4hspLock = 1) And port4hspSave = 0 Then
            port4hsp = 0
            port4hspLock = 0
            port4Lock = 0
            port4Select = 0
        End If

        If (port5Lock = 1 Or port5hspLock = 1) And port5hspSave = 0 Then
            port5hsp = 0
            port5hspLock = 0
            port5Lock = 0
            port5Select = 0
        End If
        If vd0Lock = 0 Then

            vd0 = 0
            clearvd0()

        End If

        ' An unsaved second disk is dropped from the count, which then holds the first disk only
        ' if it was kept.
        If vd1Lock = 0 Then
            vd1 = 0
            clearvd1()
            vdCount = vd0

        End If
        ' Once the flag is cleared, no accepted disk is left waiting for a save decision.
        vdPendingChange = 0
    End Sub

    ''' <summary>
    ''' Apart from the colours, focus also rewrites the help text and moves its panel to x 480 at
    ''' its current height with a width of 210, so the short prompt fits.
    ''' </summary>
    Private Sub btnSaveConfigNo_GotFocus(sender As Object, e As System.EventArgs) Handles btnSaveConfigNo.GotFocus
        btnSaveConfigNo.ForeColor = Color.MediumBlue
        btnSaveConfigNo.BackColor = Color.Silver

        lblMgtDescription.Text = "Select Yes Or No "

        pnlMgtDescription.Location = New Point(480, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 210
    End Sub

    Private Sub btnSaveConfigNo_LostFocus(sender As Object, e As System.EventArgs) Handles btnSaveConfigNo.LostFocus
        btnSaveConfigNo.ForeColor = Color.White
        btnSaveConfigNo.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Commits the accepted work. Unlike the No path it never calls reloadeasyconfig, and it clears
    ''' newconfig directly.
    ''' </summary>
    Private Sub btnSaveConfigYes_Click(sender As Object, e As System.EventArgs) Handles btnSaveConfigYes.Click
        pnlSaveConfig.Visible = False
        pnlInitialize.Visible = False
        pnlEasyConfig.Visible = False
        btnEasyConfig.Focus()
        lblConfig.ForeColor = Color.Yellow
        pnlColor2.BackColor = Color.Yellow
        easyConfig = 0
        newconfig = 0
        btnNewConfig.BackColor = Color.MediumBlue
        btnNewConfig.ForeColor = Color.White
        hspChanges = 0
        easySelectBoolean2 = 0
        easySelectBoolean3 = 0
        easySelectBoolean4 = 0
        easySelectBoolean5 = 0

        ' Any port that is locked gets hspSave 1, which is the flag the No path checks, so a later
        ' No keeps this port. Its hsp flag is cleared as well.
        If port2hspLock = 1 Or port2Lock = 1 Then
            port2hsp = 0
            port2hspSave = 1
        End If

        If port3hspLock = 1 Or port3Lock = 1 Then
            port3hsp = 0
            port3hspSave = 1
        End If

        If port4hspLock = 1 Or port4Lock = 1 Then
            port4hsp = 0
            port4hspSave = 1
        End If

        If port5hspLock = 1 Or port5Lock = 1 Then
            port5hsp = 0
            port5hspSave = 1
        End If

        ' vd0 and vd1 are 1 only after an accept. Locking them here protects them from the clear
        ' calls made on the No path.
        If vd0 = 1 Then
            vd0Lock = 1
        End If

        If vd1 = 1 Then
            vd1Lock = 1
        End If
        vdPendingChange = 0
    End Sub

    Private Sub btnSaveConfigYes_GotFocus(sender As Object, e As System.EventArgs) Handles btnSaveConfigYes.GotFocus
        btnSaveConfigYes.ForeColor = Color.MediumBlue
        btnSaveConfigYes.BackColor = Color.Silver

        lblMgtDescription.Text = "Select Yes Or No "

        pnlMgtDescription.Location = New Point(480, pnlMgtDescription.Location.Y)
        pnlMgtDescription.Width = 210
    End Sub

    Private Sub btnSaveConfigYes_LostFocus(sender As Object, e As System.EventArgs) Handles btnSaveConfigYes.LostFocus
        btnSaveConfigYes.ForeColor = Color.White
        btnSaveConfigYes.BackColor = Color.MediumBlue
    End Sub

#End Region

#Region "F10_VirtualDisk"

    ''' <summary>
    ''' Opens the RAID level submenu. The flag f10raidselect tells LostFocus to keep this button
    ''' highlighted while focus moves into the submenu.
    ''' </summary>
    Private Sub btnf10Raid_Click(sender As Object, e As System.EventArgs) Handles btnf10Raid.Click

        f10raidselect = 1
        pnlf10raidselect.Visible = True
        pnlf10raidselect.BringToFront()
        pnlF10VDColor.BackColor = Color.White
        lblF10VDColor.ForeColor = Color.White

        btnRaid0.Focus()


        ' The value of selected decides which levels appear, and btnRaid0 is never hidden here.
        ' With 1, only RAID 0 shows. With 2, RAID 0 and 1 show. With 3, RAID 0 and 5 show, and
        ' RAID 5 moves up to y 54 to fill the gap. Above 3, all four show and RAID 5 sits at y
        ' 118. With 0 or less, visibility is left as it was.
        If selected = 1 Then
            btnRaid1.Visible = False
            btnRaid10.Visible = False
            btnRAID5.Visible = False

        ElseIf selected = 2 Then
            btnRaid1.Visible = True
            btnRaid10.Visible = False
            btnRAID5.Visible = False

        ElseIf selected = 3 Then
            btnRaid1.Visible = False
            btnRaid10.Visible = False
            btnRAID5.Visible = True
            btnRAID5.Location = New Point(9, 54)
        ElseIf selected > 3 Then
            btnRaid1.Visible = True
            btnRaid10.Visible = True
            btnRAID5.Visible = True
            btnRAID5.Location = New Point(9, 118)
        End If
    End Sub

    Private Sub btnf10Raid_GotFocus(sender As Object, e As System.EventArgs) Handles btnf10Raid.GotFocus
        btnf10Raid.BackColor = Color.Silver
        btnf10Raid.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnf10Raid_LostFocus(sender As Object, e As System.EventArgs) Handles btnf10Raid.LostFocus
        ' While the submenu flag is set, only the text colour changes, so the silver background
        ' from GotFocus stays and the button still looks selected. Each RAID choice clears the
        ' flag and resets both colours itself.
        If f10raidselect = 0 Then
            btnf10Raid.ForeColor = Color.White
            btnf10Raid.BackColor = Color.MediumBlue
        Else
            btnf10Raid.ForeColor = Color.MediumBlue
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as the RAID submenu: the flag keeps this button highlighted in LostFocus until
    ''' a unit choice clears it.
    ''' </summary>
    Private Sub btnf10units_Click(sender As Object, e As System.EventArgs) Handles btnf10units.Click
        pnlF10VDColor.BackColor = Color.White
        lblF10VDColor.ForeColor = Color.White

        f10unitsselect = 1
        pnlUnits.Visible = True
        pnlUnits.BringToFront()
        btnMB.Focus()

    End Sub

    Private Sub btnf10units_GotFocus(sender As Object, e As System.EventArgs) Handles btnf10units.GotFocus
        btnf10units.BackColor = Color.Silver
        btnf10units.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnf10units_LostFocus(sender As Object, e As System.EventArgs) Handles btnf10units.LostFocus
        If f10unitsselect = 0 Then
            btnf10units.ForeColor = Color.White
            btnf10units.BackColor = Color.MediumBlue
        Else
            btnf10units.ForeColor = Color.MediumBlue
        End If

    End Sub

    Private Sub btnf10size_Click(sender As Object, e As System.EventArgs) Handles btnf10size.Click

    End Sub

    Private Sub btnf10size_GotFocus(sender As Object, e As System.EventArgs) Handles btnf10size.GotFocus
        btnf10size.BackColor = Color.Silver
        btnf10size.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnf10size_LostFocus(sender As Object, e As System.EventArgs) Handles btnf10size.LostFocus
        btnf10size.ForeColor = Color.White
        btnf10size.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Opens the panel for this setting, and its flag keeps the button highlighted in LostFocus
    ''' while that panel has focus.
    ''' </summary>
    Private Sub btnf10dwc_Click(sender As Object, e As System.EventArgs) Handles btnf10dwc.Click
        pnlF10VDColor.BackColor = Color.White
        lblF10VDColor.ForeColor = Color.White

        f10dwcselect = 1
        pnlf10DWC.Visible = True
        pnlf10DWC.BringToFront()
        btnf10dwcYes.Focus()

    End Sub

    Private Sub btnf10dwc_GotFocus(sender As Object, e As System.EventArgs) Handles btnf10dwc.GotFocus
        btnf10dwc.BackColor = Color.Silver
        btnf10dwc.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnf10dwc_LostFocus(sender As Object, e As System.EventArgs) Handles btnf10dwc.LostFocus
        If f10dwcselect = 0 Then
            btnf10dwc.ForeColor = Color.White
            btnf10dwc.BackColor = Color.MediumBlue
        Else
            btnf10dwc.ForeColor = Color.MediumBlue
        End If

    End Sub

    ''' <summary>
    ''' Works the same way as the units and write cache buttons, with f10raselect as the flag.
    ''' </summary>
    Private Sub btnf10ra_Click(sender As Object, e As System.EventArgs) Handles btnf10ra.Click
        pnlF10VDColor.BackColor = Color.White
        lblF10VDColor.ForeColor = Color.White

        f10raselect = 1
        pnlf10ra.Visible = True
        pnlf10ra.BringToFront()
        btnf10raOn.Focus()

    End Sub

    Private Sub btnf10ra_GotFocus(sender As Object, e As System.EventArgs) Handles btnf10ra.GotFocus
        btnf10ra.BackColor = Color.Silver
        btnf10ra.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnf10ra_LostFocus(sender As Object, e As System.EventArgs) Handles btnf10ra.LostFocus
        If f10raselect = 0 Then
            btnf10ra.ForeColor = Color.White
            btnf10ra.BackColor = Color.MediumBlue
        Else
            btnf10ra.ForeColor = Color.MediumBlue
        End If
    End Sub

    Private Sub btnf10accept_Click(sender As Object, e As System.EventArgs) Handles btnf10accept.Click
        pnlInitialize.Visible = False
        pnlF10VD.Visible = False
        easyConfig = 0
        pnlColor.BackColor = Color.Yellow
        lblConfigure.ForeColor = Color.Yellow
        easySelectBoolean2 = 0
        easySelectBoolean3 = 0
        easySelectBoolean4 = 0
        easySelectBoolean5 = 0

        ' Each selected port becomes locked, which turns a pending choice into an accepted one
        ' that the Save Yes or Save No handler later commits or rolls back.
        If port2Select = 1 Then
            port2Select = 0
            port2Lock = 1
        End If

        If port3Select = 1 Then
            port3Select = 0
            port3Lock = 1
        End If

        If port4Select = 1 Then
            port4Select = 0
            port4Lock = 1
        End If

        If port5Select = 1 Then
            port5Select = 0
            port5Lock = 1
        End If


        ' The first accepted disk fills the Object fields without a suffix, and any later one
        ' fills the fields ending in 1, so only two disks are held. Each disk has its own meta
        ' variables.
        If vd0 = 0 Then
            vd0 = 1
            vd0RaidMeta = vd0Raid
            ObjectRaid = vd0RaidMeta
            ' The exact text "Units   = GB" or "Units   = TB" picks this branch. Remove(0, 10)
            ' strips the ten-character "Size    = " prefix and keeps the number together with its
            ' unit, for example "120GB".
            If btnf10units.Text = "Units   = GB" Or btnf10units.Text = "Units   = TB" Then
                raidSizeString = btnf10size.Text
                raidSizeString = raidSizeString.Remove(0, 10)
                vd0SizeMeta = (raidSizeString)
                ObjectSize = vd0SizeMeta
            Else
                ' In the MB branch, Remove(6, 2) deletes the two characters at index 6, which are
                ' the "MB" only when the number has exactly six digits. Example: "Size    =
                ' 474928MB" becomes "474928MB", then "474928", then 474928 / 1024 = 463.796875,
                ' stored as "463.796875GB".
                raidSizeString = btnf10size.Text
                raidSizeString = raidSizeString.Remove(0, 10)
                raidSizeString = raidSizeString.Remove(6, 2)
                raidSizeString = raidSizeString / 1024
                vd0SizeMeta = raidSizeString + "GB"
                ObjectSize = vd0SizeMeta
            End If

            vd0StripeMeta = "64 KB"
            ObjectStripeSize = vd0StripeMeta

            ' The current value of selected is kept as this disk's ObjectStripes value before
            ' selected is reset below.
            vd0StripeSizeMeta = selected
            ObjectStripes = vd0StripeSizeMeta

            vd0StatusMeta = "ONLINE"

            ' PrintVD is called once the Object fields for this disk are filled, the same way in
            ' both branches.
            PrintVD()

        Else
            vd1 = 1
            ' vd0Raid holds the level most recently picked in the RAID submenu, whichever disk is
            ' being accepted, so the second disk reads it too.
            vd1RaidMeta = vd0Raid
            ObjectRaid1 = vd1RaidMeta
            If btnf10units.Text = "Units   = GB" Or btnf10units.Text = "Units   = TB" Then
                raidSizeString = btnf10size.Text
                raidSizeString = raidSizeString.Remove(0, 10)
                vd1SizeMeta = (raidSizeString)
                ObjectSize1 = vd1SizeMeta
            Else
                raidSizeString = btnf10size.Text
                raidSizeString = raidSizeString.Remove(0, 10)
                raidSizeString = raidSizeString.Remove(6, 2)
                raidSizeString = raidSizeString / 1024
                vd1SizeMeta = (raidSizeString) + "GB"
                ObjectSize1 = vd1SizeMeta
            End If

            vd1StripeMeta = "64 KB"
            ObjectStripeSize1 = vd1StripeMeta

            vd1StripeSizeMeta = selected
            ObjectStripes1 = vd1StripeSizeMeta

            vd1StatusMeta = "ONLINE"

            PrintVD()

        End If

        ' vdCount rises once per accepted disk. The No path sets it back to the disks it keeps.
        vdCount = vdCount + 1

        ' Resetting selected to 0 means a later RAID submenu open changes no button visibility
        ' until selected is set again.
        selected = 0

        btnPort2.Focus()
        ' Marks an accepted disk that has not been saved yet. Both save handlers set this back to
        ' 0.
        vdPendingChange = 1

        pnlColor1.BackColor = Color.Yellow
        lblMgt.ForeColor = Color.Yellow


    End Sub

    Private Sub btnf10accept_GotFocus(sender As Object, e As System.EventArgs) Handles btnf10accept.GotFocus
        btnf10accept.BackColor = Color.Silver
        btnf10accept.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnf10accept_LostFocus(sender As Object, e As System.EventArgs) Handles btnf10accept.LostFocus
        btnf10accept.ForeColor = Color.White
        btnf10accept.BackColor = Color.MediumBlue
    End Sub

    Private Sub btnf10span_GotFocus(sender As Object, e As System.EventArgs) Handles btnf10span.GotFocus
        btnf10span.BackColor = Color.Silver
        btnf10span.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnf10span_LostFocus(sender As Object, e As System.EventArgs) Handles btnf10span.LostFocus
        btnf10span.ForeColor = Color.White
        btnf10span.BackColor = Color.MediumBlue
    End Sub

#Region "RAID_Select"

    ''' <summary>
    ''' A level choice closes the submenu, clears its flag and resets the colours of btnf10Raid
    ''' directly, because its LostFocus already ran while the flag was still 1. The units always go
    ''' back to the text of btnMB.
    ''' </summary>
    Private Sub btnRaid0_Click(sender As Object, e As System.EventArgs) Handles btnRaid0.Click
        btnf10Raid.Text = "RAID    = 0"
        pnlf10raidselect.Visible = False
        f10raidselect = 0
        btnf10units.Focus()
        btnf10Raid.ForeColor = Color.White
        btnf10Raid.BackColor = Color.MediumBlue
        btnf10units.Text = "Units   = " + btnMB.Text
        ' RAID 0 uses the full f10sizeOriginal, and that value is cached in f10raid0.
        btnf10size.Text = "Size    = " + f10sizeOriginal.ToString + "MB"
        f10raid0 = f10sizeOriginal.ToString
        vd0Raid = 0
        pnlF10VDColor.BackColor = Color.Yellow
        lblF10VDColor.ForeColor = Color.Yellow
    End Sub

    Private Sub btnRaid0_GotFocus(sender As Object, e As System.EventArgs) Handles btnRaid0.GotFocus
        btnRaid0.BackColor = Color.Silver
        btnRaid0.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnRaid0_LostFocus(sender As Object, e As System.EventArgs) Handles btnRaid0.LostFocus
        btnRaid0.ForeColor = Color.White
        btnRaid0.BackColor = Color.MediumBlue
    End Sub

    Private Sub btnRaid1_Click(sender As Object, e As System.EventArgs) Handles btnRaid1.Click
        btnf10Raid.Text = "RAID    = 1"
        pnlf10raidselect.Visible = False
        f10raidselect = 0
        btnf10units.Focus()
        btnf10Raid.ForeColor = Color.White
        btnf10Raid.BackColor = Color.MediumBlue
        btnf10units.Text = "Units   = " + btnMB.Text
        ' RAID 1 shows half of f10sizeOriginal. Example: 200000 gives "Size    = 100000MB". An odd
        ' size gives a fraction, for example 237465 gives 118732.5. The half is cached in f10raid1
        ' so the MB handler can show it again.
        btnf10size.Text = "Size    = " + (f10sizeOriginal / 2).ToString + "MB"
        f10raid1 = (f10sizeOriginal / 2).ToString
        vd0Raid = 1
        pnlF10VDColor.BackColor = Color.Yellow
        lblF10VDColor.ForeColor = Color.Yellow
    End Sub

    Private Sub btnRaid1_GotFocus(sender As Object, e As System.EventArgs) Handles btnRaid1.GotFocus
        btnRaid1.BackColor = Color.Silver
        btnRaid1.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnRaid1_LostFocus(sender As Object, e As System.EventArgs) Handles btnRaid1.LostFocus
        btnRaid1.ForeColor = Color.White
        btnRaid1.BackColor = Color.MediumBlue
    End Sub

    Private Sub btnRaid10_Click(sender As Object, e As System.EventArgs) Handles btnRaid10.Click
        btnf10Raid.Text = "RAID    = 10"
        pnlf10raidselect.Visible = False
        f10raidselect = 0
        btnf10units.Focus()
        btnf10Raid.ForeColor = Color.White
        btnf10Raid.BackColor = Color.MediumBlue
        btnf10units.Text = "Units   = " + btnMB.Text
        ' RAID 10 uses the same halving as RAID 1, and its value is cached separately in
        ' f10raid10.
        btnf10size.Text = "Size    = " + (f10sizeOriginal / 2).ToString + "MB"
        f10raid10 = (f10sizeOriginal / 2).ToString
        vd0Raid = 10
        pnlF10VDColor.BackColor = Color.Yellow
        lblF10VDColor.ForeColor = Color.Yellow
    End Sub

    Private Sub btnRaid10_GotFocus(sender As Object, e As System.EventArgs) Handles btnRaid10.GotFocus
        btnRaid10.BackColor = Color.Silver
        btnRaid10.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnRaid10_LostFocus(sender As Object, e As System.EventArgs) Handles btnRaid10.LostFocus
        btnRaid10.ForeColor = Color.White
        btnRaid10.BackColor = Color.MediumBlue
    End Sub

    Private Sub btnRaid5_Click(sender As Object, e As System.EventArgs) Handles btnRAID5.Click
        btnf10Raid.Text = "RAID    = 5"
        pnlf10raidselect.Visible = False
        f10raidselect = 0
        btnf10units.Focus()
        btnf10Raid.ForeColor = Color.White
        btnf10Raid.BackColor = Color.MediumBlue
        btnf10units.Text = "Units   = " + btnMB.Text
        ' The net size for RAID 5 is a fixed value chosen by selected being 3 or 4. For any other
        ' value, f10sizeNet keeps whatever it held before.
        If selected = 3 Then
            f10sizeNet = 474928
        ElseIf selected = 4 Then
            f10sizeNet = 712392
        End If
        btnf10size.Text = "Size    = " + f10sizeNet.ToString + "MB"
        f10raid5 = f10sizeNet.ToString
        ' vd0Raid is the field that btnf10accept_Click reads to set the RAID level of either disk.
        vd0Raid = 5
        pnlF10VDColor.BackColor = Color.Yellow
        lblF10VDColor.ForeColor = Color.Yellow

    End Sub

    Private Sub btnRaid5_GotFocus(sender As Object, e As System.EventArgs) Handles btnRAID5.GotFocus
        btnRAID5.BackColor = Color.Silver
        btnRAID5.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnRaid5_LostFocus(sender As Object, e As System.EventArgs) Handles btnRAID5.LostFocus
        btnRAID5.ForeColor = Color.White
        btnRAID5.BackColor = Color.MediumBlue
    End Sub

#End Region

#Region "Units_Select"


    ''' <summary>
    ''' Rebuilds the size text in MB from the values cached by the RAID handlers, so switching units
    ''' back to MB shows the size for the current level.
    ''' </summary>
    Private Sub btnMB_Click(sender As Object, e As System.EventArgs) Handles btnMB.Click
        pnlUnits.Visible = False
        f10unitsselect = 0
        btnf10size.Focus()
        btnf10units.ForeColor = Color.White
        btnf10units.BackColor = Color.MediumBlue
        btnf10units.Text = "Units   = " + btnMB.Text

        ' The level is read from the button text, so these strings must match exactly, spaces
        ' included, what the RAID handlers write. Any other text, including RAID 0, falls through
        ' to f10size.
        If btnf10Raid.Text = "RAID    = 5" Then
            If selected = 3 Then
                f10sizeNet = 474928
            ElseIf selected = 4 Then
                f10sizeNet = 712392
            End If
            btnf10size.Text = "Size    = " + f10sizeNet.ToString + "MB"
        ElseIf btnf10Raid.Text = "RAID    = 1" Then
            btnf10size.Text = "Size    = " + f10raid1.ToString + "MB"
        ElseIf btnf10Raid.Text = "RAID    = 10" Then
            btnf10size.Text = "Size    = " + f10raid10.ToString + "MB"
        Else
            btnf10size.Text = "Size    = " + f10size.ToString + "MB"
        End If

        pnlF10VDColor.BackColor = Color.Yellow
        lblF10VDColor.ForeColor = Color.Yellow
    End Sub

    Private Sub btnMB_GotFocus(sender As Object, e As System.EventArgs) Handles btnMB.GotFocus
        btnMB.BackColor = Color.Silver
        btnMB.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnMB_LostFocus(sender As Object, e As System.EventArgs) Handles btnMB.LostFocus
        btnMB.ForeColor = Color.White
        btnMB.BackColor = Color.MediumBlue
    End Sub

#End Region

#End Region

End Class
