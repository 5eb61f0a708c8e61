' Drives the option popups and virtual-disk bookkeeping of a disk-array configuration screen: size
' units, disk write cache, read-ahead, and a snapshot/restore of port and virtual-disk state. Each
' option click hides its popup panel, clears that option's select flag, moves focus to the next
' setting button and turns the VD color indicators yellow. Per-disk settings go to the plain
' fields when vd0 and vd1 are both 0, and to the fields ending in 1 when vd0 is 1 and vd1 is 0.
' LoadNewConfigure must run before ReloadEasyConfig, since the restore only copies back the temp
' fields the snapshot filled. CheckChanges decides between showing the save prompt and restoring
' that snapshot.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the size of the array for the RAID level named on btnf10Raid, dividing the stored
    ''' value by 1024 and labelling it GB; assigning 0 to Visible converts to False.
    ''' </summary>
    Private Sub btnGB_Click(sender As System.Object, e As System.EventArgs) Handles btnGB.Click
        pnlUnits.Visible = 0
        f10unitsselect = 0
        btnf10size.Focus()
        btnf10units.ForeColor = Color.White
        btnf10units.BackColor = Color.MediumBlue
        ' The match is on the exact caption, padding spaces included; any other RAID caption
        ' leaves the size text unchanged while the units caption still switches to GB.
        If btnf10Raid.Text = "RAID    = 0" Then
            ' The `/` operator divides as Double, so 3072 shows as "3GB" and 1536 as "1.5GB".
            btnf10size.Text = "Size    = " & (f10raid0 / 1024).ToString & "GB"
        ElseIf btnf10Raid.Text = "RAID    = 1" Then
            btnf10size.Text = "Size    = " & (f10raid1 / 1024).ToString & "GB"
        ElseIf btnf10Raid.Text = "RAID    = 5" Then
            btnf10size.Text = "Size    = " & (f10raid5 / 1024).ToString & "GB"
        ElseIf btnf10Raid.Text = "RAID    = 10" Then
            btnf10size.Text = "Size    = " & (f10raid10 / 1024).ToString & "GB"
        End If
        btnf10units.Text = "Units   = " & btnGB.Text
        pnlF10VDColor.BackColor = Color.Yellow
        lblF10VDColor.ForeColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Each GotFocus/LostFocus pair in this file swaps the button between silver-on-blue and
    ''' white-on-blue so the focused choice stands out.
    ''' </summary>
    Private Sub btnGB_GotFocus(sender As Object, e As System.EventArgs) Handles btnGB.GotFocus
        btnGB.BackColor = Color.Silver
        btnGB.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnGB_LostFocus(sender As Object, e As System.EventArgs) Handles btnGB.LostFocus
        btnGB.ForeColor = Color.White
        btnGB.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Same flow as the GB handler but divides by 1024 twice, so 1048576 shows as "1TB" and 524288
    ''' as "0.5TB".
    ''' </summary>
    Private Sub btnTB_Click(sender As System.Object, e As System.EventArgs) Handles btnTB.Click
        pnlUnits.Visible = 0
        f10unitsselect = 0
        btnf10size.Focus()
        btnf10units.ForeColor = Color.White
        btnf10units.BackColor = Color.MediumBlue
        If btnf10Raid.Text = "RAID    = 0" Then
            btnf10size.Text = "Size    = " & (f10raid0 / 1024 / 1024).ToString & "TB"
        ElseIf btnf10Raid.Text = "RAID    = 1" Then
            btnf10size.Text = "Size    = " & (f10raid1 / 1024 / 1024).ToString & "TB"
        ElseIf btnf10Raid.Text = "RAID    = 5" Then
            btnf10size.Text = "Size    = " & (f10raid5 / 1024 / 1024).ToString & "TB"
        ElseIf btnf10Raid.Text = "RAID    = 10" Then
            btnf10size.Text = "Size    = " & (f10raid10 / 1024 / 1024).ToString & "TB"
        End If
        btnf10units.Text = "Units   = " & btnTB.Text
        pnlF10VDColor.BackColor = Color.Yellow
        lblF10VDColor.ForeColor = Color.Yellow
    End Sub

    Private Sub btnTB_GotFocus(sender As Object, e As System.EventArgs) Handles btnTB.GotFocus
        btnTB.BackColor = Color.Silver
        btnTB.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnTB_LostFocus(sender As Object, e As System.EventArgs) Handles btnTB.LostFocus
        btnTB.ForeColor = Color.White
        btnTB.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Which field is set depends on the VD flags: both 0 writes ObjectDiskWC, vd0 = 1 with vd1 = 0
    ''' writes ObjectDiskWC1, and with vd1 = 1 nothing is stored even though the caption still reads
    ''' On.
    ''' </summary>
    Private Sub btnf10dwcYes_Click(sender As System.Object, e As System.EventArgs) Handles btnf10dwcYes.Click
        pnlf10DWC.Visible = 0
        btnf10ra.Focus()
        btnf10dwc.ForeColor = Color.White
        btnf10dwc.BackColor = Color.MediumBlue
        pnlF10VDColor.BackColor = Color.Yellow
        lblF10VDColor.ForeColor = Color.Yellow
        f10dwcselect = 0
        If vd0 = 0 And vd1 = 0 Then
            ObjectDiskWC = "On"
        ElseIf vd0 = 1 And vd1 = 0 Then
            ObjectDiskWC1 = "On"
        End If
        btnf10dwc.Text = "DWC     = On"
    End Sub

    Private Sub btnf10dwcYes_GotFocus(sender As Object, e As System.EventArgs) Handles btnf10dwcYes.GotFocus
        btnf10dwcYes.BackColor = Color.Silver
        btnf10dwcYes.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnf10dwcYes_LostFocus(sender As Object, e As System.EventArgs) Handles btnf10dwcYes.LostFocus
        btnf10dwcYes.ForeColor = Color.White
        btnf10dwcYes.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Mirror of the Yes handler, storing "Off" under the same vd0/vd1 rules.
    ''' </summary>
    Private Sub btnf10dwcNo_Click(sender As System.Object, e As System.EventArgs) Handles btnf10dwcNo.Click
        pnlf10DWC.Visible = 0
        btnf10ra.Focus()
        btnf10dwc.ForeColor = Color.White
        btnf10dwc.BackColor = Color.MediumBlue
        pnlF10VDColor.BackColor = Color.Yellow
        lblF10VDColor.ForeColor = Color.Yellow
        f10dwcselect = 0
        If vd0 = 0 And vd1 = 0 Then
            ObjectDiskWC = "Off"
        ElseIf vd0 = 1 And vd1 = 0 Then
            ObjectDiskWC1 = "Off"
        End If
        btnf10dwc.Text = "DWC     = Off"
    End Sub

    Private Sub btnf10dwcNo_GotFocus(sender As Object, e As System.EventArgs) Handles btnf10dwcNo.GotFocus
        btnf10dwcNo.BackColor = Color.Silver
        btnf10dwcNo.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnf10dwcNo_LostFocus(sender As Object, e As System.EventArgs) Handles btnf10dwcNo.LostFocus
        btnf10dwcNo.ForeColor = Color.White
        btnf10dwcNo.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Focus moves to btnf10accept, so read-ahead is the last option visited before accepting;
    ''' storage follows the same vd0/vd1 rules as DWC.
    ''' </summary>
    Private Sub btnf10raOff_Click(sender As System.Object, e As System.EventArgs) Handles btnf10raOff.Click
        pnlf10ra.Visible = 0
        btnf10accept.Focus()
        btnf10ra.ForeColor = Color.White
        btnf10ra.BackColor = Color.MediumBlue
        pnlF10VDColor.BackColor = Color.Yellow
        lblF10VDColor.ForeColor = Color.Yellow
        f10raselect = 0
        If vd0 = 0 And vd1 = 0 Then
            ObjectReadAhead = "Off"
        ElseIf vd0 = 1 And vd1 = 0 Then
            ObjectReadAhead1 = "Off"
        End If
        btnf10ra.Text = "RA      = Off"
    End Sub

    Private Sub btnf10raOff_GotFocus(sender As Object, e As System.EventArgs) Handles btnf10raOff.GotFocus
        btnf10raOff.BackColor = Color.Silver
        btnf10raOff.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnf10raOff_LostFocus(sender As Object, e As System.EventArgs) Handles btnf10raOff.LostFocus
        btnf10raOff.ForeColor = Color.White
        btnf10raOff.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Same as the Off handler, storing "On".
    ''' </summary>
    Private Sub btnf10raOn_Click(sender As System.Object, e As System.EventArgs) Handles btnf10raOn.Click
        pnlf10ra.Visible = 0
        btnf10accept.Focus()
        btnf10ra.ForeColor = Color.White
        btnf10ra.BackColor = Color.MediumBlue
        pnlF10VDColor.BackColor = Color.Yellow
        lblF10VDColor.ForeColor = Color.Yellow
        f10raselect = 0
        If vd0 = 0 And vd1 = 0 Then
            ObjectReadAhead = "On"
        ElseIf vd0 = 1 And vd1 = 0 Then
            ObjectReadAhead1 = "On"
        End If
        btnf10ra.Text = "RA      = On"
    End Sub

    Private Sub btnf10raOn_GotFocus(sender As Object, e As System.EventArgs) Handles btnf10raOn.GotFocus
        btnf10raOn.BackColor = Color.Silver
        btnf10raOn.ForeColor = Color.MediumBlue
    End Sub

    Private Sub btnf10raOn_LostFocus(sender As Object, e As System.EventArgs) Handles btnf10raOn.LostFocus
        btnf10raOn.ForeColor = Color.White
        btnf10raOn.BackColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Two selected drives give RAID 1 and three or more give RAID 0; a count below 2 leaves the
    ''' label as it was.
    ''' </summary>
    Sub LoadInitialize()
        If selected = 2 Then
            lblRaidNumber.Text = "1"
        ElseIf selected >= 3 Then
            lblRaidNumber.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Shows the first virtual-disk row only when at least one virtual disk is counted.
    ''' </summary>
    Sub loadVDs()

        If vdCount = 0 Then
            pnlInitVD0.Visible = 0
        Else
            pnlInitVD0.Visible = 1
        End If

    End Sub

    ''' <summary>
    ''' The numeric sum is converted implicitly to text, so vd0 = 1 and vd1 = 1 displays "2".
    ''' </summary>
    Private Sub Label22_Click(sender As Object, e As System.EventArgs) Handles Label22.Click
        Label22.Text = vd0 + vd1
    End Sub

    Private Sub Label23_Click(sender As Object, e As System.EventArgs) Handles Label23.Click
        Label23.Text = vd0.ToString
    End Sub

    ''' <summary>
    ''' Only one row is refreshed per call: vd0 = 1 with vd1 = 0 fills row 0, while both set reveals
    ''' and fills row 1 without touching row 0.
    ''' </summary>
    Sub PrintVD()
        If vd0 = 1 And vd1 = 0 Then
            lblRaidNumber.Text = vd0RaidMeta.ToString
            lblRaidSize.Text = vd0SizeMeta.ToString
            lblStripeSize.Text = vd0StripeSizeMeta.ToString
        ElseIf vd0 = 1 And vd1 = 1 Then
            pnlInitVD1.Visible = 1
            lblVDNumber1.Text = "1"
            lblRaidnumber1.Text = vd1RaidMeta.ToString
            lblRaidSize1.Text = vd1SizeMeta.ToString
            lblStripeSize1.Text = vd1StripeSizeMeta.ToString
        End If
    End Sub

    ''' <summary>
    ''' Zeroes all metadata and flags for the first virtual disk; unlike clearVD1 it leaves
    ''' pnlInitVD0 visible.
    ''' </summary>
    Sub clearVD0()
        vd0RaidMeta = 0
        vd0SizeMeta = 0
        vd0StripeMeta = 0
        vd0StripeSizeMeta = 0
        vd0StatusMeta = 0
        vd0 = 0
        vd0Lock = 0
    End Sub
    ''' <summary>
    ''' Zeroes the second virtual disk's metadata and flags and hides its row.
    ''' </summary>
    Sub clearVD1()
        vd1RaidMeta = 0
        vd1SizeMeta = 0
        vd1StripeMeta = 0
        vd1StripeSizeMeta = 0
        vd1StatusMeta = 0
        vd1 = 0
        vd1Lock = 0
        pnlInitVD1.Visible = 0
    End Sub
    ''' <summary>
    ''' Resets selection, hot-spare and lock flags on ports 2 to 5 and sets every port caption back
    ''' to READY.
    ''' </summary>
    Sub clearSelected()
        port2Lock = 0
        port3Lock = 0
        port4Lock = 0
        port5Lock = 0
        port2 = 0
        port2Select = 0
        port2hsp = 0
        port2hspLock = 0
        port2hspSave = 0
        port3 = 0
        port3Select = 0
        port3hsp = 0
        port3hspLock = 0
        port3hspSave = 0
        port4 = 0
        port4Select = 0
        port4hsp = 0
        port4hspLock = 0
        port4hspSave = 0
        port5 = 0
        port5Select = 0
        port5hsp = 0
        port5hspLock = 0
        port5hspSave = 0
        btnPort2.Text = "READY"
        btnPort3.Text = "READY"
        btnPort4.Text = "READY"
        btnPort5.Text = "READY"
    End Sub

    ''' <summary>
    ''' Snapshots every port flag, port caption and VD field into the temp fields, then empties the
    ''' live state so a new configuration starts from nothing.
    ''' </summary>
    Sub LoadNewConfigure()
        port2Locktemp = port2Lock
        port3Locktemp = port3Lock
        port4Locktemp = port4Lock
        port5Locktemp = port5Lock
        port2temp = port2
        port2Selecttemp = port2Select
        port2hsptemp = port2hsp
        port2hspLocktemp = port2hspLock
        port2hspSavetemp = port2hspSave
        port3temp = port3
        port3Selecttemp = port3Select
        port3hsptemp = port3hsp
        port3hspLocktemp = port3hspLock
        port3hspSavetemp = port3hspSave
        port4temp = port4
        port4Selecttemp = port4Select
        port4hsptemp = port4hsp
        port4hspLocktemp = port4hspLock
        port4hspSavetemp = port4hspSave
        port5temp = port5
        port5Selecttemp = port5Select
        port5hsptemp = port5hsp
        port5hspLocktemp = port5hspLock
        port5hspSavetemp = port5hspSave
        port2texttemp = btnPort2.Text
        port3texttemp = btnPort3.Text
        port4texttemp = btnPort4.Text
        port5texttemp = btnPort5.Text

        ' VD metadata is captured from the label captions rather than the Meta fields, so what is
        ' restored later is the text that was on screen.
        vd0RaidMetaTemp = lblRaidNumber.Text
        vd0SizeMetaTemp = lblRaidSize.Text
        vd0StripeSizeMetaTemp = lblStripeSize.Text
        vd1RaidMetaTemp = lblRaidnumber1.Text
        vd1SizeMetaTemp = lblRaidSize1.Text
        vd1StripeSizeMetaTemp = lblStripeSize1.Text
        vd0temp = vd0
        vd1temp = vd1
        ' These resets must come after the copies above; zeroing first would save zeros into
        ' vd0temp and vd1temp.
        vd0 = 0
        vd1 = 0
        vdcountTemp = vdCount
        vdCount = 0
        clearSelected()
        lblConfigure.Text = "New Configuration - ARRAY SELECTION MENU"
    End Sub
    ''' <summary>
    ''' Copies the LoadNewConfigure snapshot back into the live fields and captions; VD metadata
    ''' returns only to the labels, not to the vd0/vd1 Meta fields.
    ''' </summary>
    Sub ReloadEasyConfig()
        port2Lock = port2Locktemp
        port3Lock = port3Locktemp
        port4Lock = port4Locktemp
        port5Lock = port5Locktemp
        port2 = port2temp
        port2Select = port2Selecttemp
        port2hsp = port2hsptemp
        port2hspLock = port2hspLocktemp
        port2hspSave = port2hspSavetemp
        port3 = port3temp
        port3Select = port3Selecttemp
        port3hsp = port3hsptemp
        port3hspLock = port3hspLocktemp
        port3hspSave = port3hspSavetemp
        port4 = port4temp
        port4Select = port4Selecttemp
        port4hsp = port4hsptemp
        port4hspLock = port4hspLocktemp
        port4hspSave = port4hspSavetemp
        port5 = port5temp
        port5Select = port5Selecttemp
        port5hsp = port5hsptemp
        port5hspLock = port5hspLocktemp
        port5hspSave = port5hspSavetemp
        btnPort2.Text = port2texttemp
        btnPort3.Text = port3texttemp
        btnPort4.Text = port4texttemp
        btnPort5.Text = port5texttemp
        lblRaidNumber.Text = vd0RaidMetaTemp
        lblRaidSize.Text = vd0SizeMetaTemp
        lblStripeSize.Text = vd0StripeSizeMetaTemp
        lblRaidnumber1.Text = vd1RaidMetaTemp
        lblRaidSize1.Text = vd1SizeMetaTemp
        lblStripeSize1.Text = vd1StripeSizeMetaTemp
        vdCount = vdcountTemp
        vd0 = vd0temp
        vd1 = vd1temp
    End Sub

    ''' <summary>
    ''' Pending hot-spare or VD changes raise the initialize and save-config panels; otherwise the
    ''' earlier snapshot is restored and focus returns to the menu button that started the edit.
    ''' </summary>
    Public Sub CheckChanges()
        If hspChanges >= 1 Or vdPendingChange = 1 Then
            pnlInitialize.Visible = True
            ' Runs before the panel is brought forward so the RAID number reflects the current
            ' drive count when shown.
            LoadInitialize()
            pnlInitialize.BringToFront()
            pnlSaveConfig.Visible = True
            pnlSaveConfig.BringToFront()
            ' Focus starts on No, so pressing Enter straight away does not save.
            btnSaveConfigNo.Focus()
            If vd0 = 0 Then
                pnlInitVD0.Visible = 0
            Else
                pnlInitVD0.Visible = 1
            End If
        ElseIf hspChanges <= 0 Then
            lblConfig.ForeColor = Color.Yellow
            pnlColor2.BackColor = Color.Yellow
            ReloadEasyConfig()
            ' The easy-select flags for ports 2 to 5 are cleared because the restored state
            ' replaces any easy-mode picks.
            easySelectBoolean2 = 0
            easySelectBoolean3 = 0
            easySelectBoolean4 = 0
            easySelectBoolean5 = 0
            ' easyConfig is tested first; if both flags are 1, only easyConfig is cleared and
            ' newConfig stays set.
            If easyConfig = 1 Then
                easyConfig = 0
                btnEasyConfig.Focus()
            ElseIf newConfig = 1 Then
                newConfig = 0
                btnNewConfig.Focus()
            End If
        End If
    End Sub
End Class
