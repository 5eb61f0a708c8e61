' Sets up this form's look when it loads, handles the exit confirmation panel, and recolours
' buttons as keyboard focus moves between them. Form1_Load puts focus on btnConifgure, then calls
' Modifyfont and LoadFont in that order. LoadFont gives a long fixed list of buttons and labels
' the font returned by CustomFont.GetInstance. Each focusable button has a GotFocus and LostFocus
' handler pair that swap its colours, so the focused control is the highlighted one. The port
' buttons also write a fixed text line into lblMgtDescription when focused, and their LostFocus
' colour depends on the fields port2hsp and port3hsp.
Imports System.Drawing.Drawing2D

Partial Public Class Form1

    ''' <summary>
    ''' Assigns a CustomFont.GetInstance font to each control named below, one explicit line per
    ''' control. A control added to the designer gets no custom font until a line is added here, and
    ''' a renamed or deleted control breaks the build. Every control gets a separate GetInstance
    ''' call, so whether controls share one Font object depends on that method, which this code does
    ''' not settle.
    ''' </summary>
    Public Sub LoadFont()
        ' Every assignment in this method uses this size except lblMgtDescription, so changing
        ' this value resizes all the listed controls but leaves that label alone.
        Dim fontsize As Integer = 14
        btnAdapter.Font = CustomFont.GetInstance(fontsize)
        btnAdapter0.Font = CustomFont.GetInstance(fontsize)
        btnAdapter0AutoRebuild.Font = CustomFont.GetInstance(fontsize)
        btnAdapter0AutoResume.Font = CustomFont.GetInstance(fontsize)
        btnAdapter0BGI.Font = CustomFont.GetInstance(fontsize)
        btnAdapter0BiosState.Font = CustomFont.GetInstance(fontsize)
        btnAdapter0ChkConst.Font = CustomFont.GetInstance(fontsize)
        btnAdapter0ContOnError.Font = CustomFont.GetInstance(fontsize)
        btnAdapter0DiskCoercion.Font = CustomFont.GetInstance(fontsize)
        btnAdapter0DiskWC.Font = CustomFont.GetInstance(fontsize)
        btnAdapter0FactoryDefault.Font = CustomFont.GetInstance(fontsize)
        btnAdapter0FastInit.Font = CustomFont.GetInstance(fontsize)
        btnAdapter0FGI.Font = CustomFont.GetInstance(fontsize)
        btnAdapter0ReadAhead.Font = CustomFont.GetInstance(fontsize)
        btnAdapter0RebuildRate.Font = CustomFont.GetInstance(fontsize)
        btnAutoRebuildOff.Font = CustomFont.GetInstance(fontsize)
        btnAutoRebuildOn.Font = CustomFont.GetInstance(fontsize)
        btnAutoResumeDisable.Font = CustomFont.GetInstance(fontsize)
        btnAutoResumeEnable.Font = CustomFont.GetInstance(fontsize)
        btnBiosStateDisable.Font = CustomFont.GetInstance(fontsize)
        btnBiosStateEnable.Font = CustomFont.GetInstance(fontsize)
        btnBootable0.Font = CustomFont.GetInstance(fontsize)
        btnBootable1.Font = CustomFont.GetInstance(fontsize)
        btnClearConfig.Font = CustomFont.GetInstance(fontsize)
        btnClearNo.Font = CustomFont.GetInstance(fontsize)
        btnClearYes.Font = CustomFont.GetInstance(fontsize)
        btnConfigureNo.Font = CustomFont.GetInstance(fontsize)
        btnConfigureYes.Font = CustomFont.GetInstance(fontsize)
        btnConifgure.Font = CustomFont.GetInstance(fontsize)
        btnConsistency.Font = CustomFont.GetInstance(fontsize)
        btnContOnErrorNo.Font = CustomFont.GetInstance(fontsize)
        btnContOnErrorYes.Font = CustomFont.GetInstance(fontsize)
        btnDWCOff.Font = CustomFont.GetInstance(fontsize)
        btnDWCOn.Font = CustomFont.GetInstance(fontsize)
        btnEasyConfig.Font = CustomFont.GetInstance(fontsize)
        btnExitNo.Font = CustomFont.GetInstance(fontsize)
        btnExitYes.Font = CustomFont.GetInstance(fontsize)
        btnf10accept.Font = CustomFont.GetInstance(fontsize)
        btnf10dwc.Font = CustomFont.GetInstance(fontsize)
        btnf10ra.Font = CustomFont.GetInstance(fontsize)
        btnf10raOff.Font = CustomFont.GetInstance(fontsize)
        btnf10raOn.Font = CustomFont.GetInstance(fontsize)
        btnf10dwcYes.Font = CustomFont.GetInstance(fontsize)
        btnf10dwcNo.Font = CustomFont.GetInstance(fontsize)
        btnf10Raid.Font = CustomFont.GetInstance(fontsize)
        btnf10size.Font = CustomFont.GetInstance(fontsize)
        btnf10span.Font = CustomFont.GetInstance(fontsize)
        btnf10units.Font = CustomFont.GetInstance(fontsize)
        btnFastInitDisable.Font = CustomFont.GetInstance(fontsize)
        btnFastInitEnable.Font = CustomFont.GetInstance(fontsize)
        btnGB.Font = CustomFont.GetInstance(fontsize)
        btnHotSpareNo.Font = CustomFont.GetInstance(fontsize)
        btnHotSpareYes.Font = CustomFont.GetInstance(fontsize)
        btnInitialize.Font = CustomFont.GetInstance(fontsize)
        btnInitQNo.Font = CustomFont.GetInstance(fontsize)
        btnInitQYes.Font = CustomFont.GetInstance(fontsize)
        btnInitVD0.Font = CustomFont.GetInstance(fontsize)
        btnInitVD1.Font = CustomFont.GetInstance(fontsize)
        btnMB.Font = CustomFont.GetInstance(fontsize)
        btnNewConfig.Font = CustomFont.GetInstance(fontsize)
        btnObjectCheckCon.Font = CustomFont.GetInstance(fontsize)
        btnObjectCheckConQNo.Font = CustomFont.GetInstance(fontsize)
        btnObjectCheckConQYes.Font = CustomFont.GetInstance(fontsize)
        btnObjectInitialize.Font = CustomFont.GetInstance(fontsize)
        btnObjects.Font = CustomFont.GetInstance(fontsize)
        btnObjectVD0.Font = CustomFont.GetInstance(fontsize)
        btnObjectVD1.Font = CustomFont.GetInstance(fontsize)
        btnObjectViewUpdateParam.Font = CustomFont.GetInstance(fontsize)
        btnPhysicalDrives.Font = CustomFont.GetInstance(fontsize)
        btnPort2.Font = CustomFont.GetInstance(fontsize)
        btnPort3.Font = CustomFont.GetInstance(fontsize)
        btnPort4.Font = CustomFont.GetInstance(fontsize)
        btnPort5.Font = CustomFont.GetInstance(fontsize)
        btnRaid0.Font = CustomFont.GetInstance(fontsize)
        btnRaid1.Font = CustomFont.GetInstance(fontsize)
        btnRaid10.Font = CustomFont.GetInstance(fontsize)
        btnRAID5.Font = CustomFont.GetInstance(fontsize)
        btnReadAheadOff.Font = CustomFont.GetInstance(fontsize)
        btnReadAheadOn.Font = CustomFont.GetInstance(fontsize)
        btnRebuild.Font = CustomFont.GetInstance(fontsize)
        btnSaveConfigNo.Font = CustomFont.GetInstance(fontsize)
        btnSaveConfigYes.Font = CustomFont.GetInstance(fontsize)
        btnSelectBootD.Font = CustomFont.GetInstance(fontsize)
        btnSpan.Font = CustomFont.GetInstance(fontsize)
        btnTB.Font = CustomFont.GetInstance(fontsize)
        btnViewConfig.Font = CustomFont.GetInstance(fontsize)
        btnVirtualDrives.Font = CustomFont.GetInstance(fontsize)
        btnVUPRaid.Font = CustomFont.GetInstance(fontsize)
        btnVUPDiskWC.Font = CustomFont.GetInstance(fontsize)
        btnVUPReadAhead.Font = CustomFont.GetInstance(fontsize)
        btnVUPSize.Font = CustomFont.GetInstance(fontsize)
        btnVUPSpans.Font = CustomFont.GetInstance(fontsize)
        btnVUPState.Font = CustomFont.GetInstance(fontsize)
        btnVUPStripes.Font = CustomFont.GetInstance(fontsize)
        btnVUPStripeSize.Font = CustomFont.GetInstance(fontsize)
        btnRebuild01.Font = CustomFont.GetInstance(fontsize)
        btnRebuild02.Font = CustomFont.GetInstance(fontsize)
        btnRebuild03.Font = CustomFont.GetInstance(fontsize)
        btnRebuild04.Font = CustomFont.GetInstance(fontsize)

        ' Labels follow the same pattern as the buttons above. The list is not in numeric order
        ' and skips some numbers, so check the whole block before adding a label to avoid a
        ' duplicate line.
        Label100.Font = CustomFont.GetInstance(fontsize)
        Label101.Font = CustomFont.GetInstance(fontsize)
        Label102.Font = CustomFont.GetInstance(fontsize)
        Label103.Font = CustomFont.GetInstance(fontsize)
        Label104.Font = CustomFont.GetInstance(fontsize)
        Label105.Font = CustomFont.GetInstance(fontsize)
        Label106.Font = CustomFont.GetInstance(fontsize)
        Label11.Font = CustomFont.GetInstance(fontsize)
        Label10.Font = CustomFont.GetInstance(fontsize)
        Label12.Font = CustomFont.GetInstance(fontsize)
        Label13.Font = CustomFont.GetInstance(fontsize)
        Label14.Font = CustomFont.GetInstance(fontsize)
        Label15.Font = CustomFont.GetInstance(fontsize)
        Label16.Font = CustomFont.GetInstance(fontsize)
        Label17.Font = CustomFont.GetInstance(fontsize)
        Label18.Font = CustomFont.GetInstance(fontsize)
        Label19.Font = CustomFont.GetInstance(fontsize)
        Label2.Font = CustomFont.GetInstance(fontsize)
        Label20.Font = CustomFont.GetInstance(fontsize)
        Label21.Font = CustomFont.GetInstance(fontsize)
        Label28.Font = CustomFont.GetInstance(fontsize)
        Label29.Font = CustomFont.GetInstance(fontsize)
        Label3.Font = CustomFont.GetInstance(fontsize)
        Label30.Font = CustomFont.GetInstance(fontsize)
        Label31.Font = CustomFont.GetInstance(fontsize)
        Label32.Font = CustomFont.GetInstance(fontsize)
        Label33.Font = CustomFont.GetInstance(fontsize)
        Label34.Font = CustomFont.GetInstance(fontsize)
        Label35.Font = CustomFont.GetInstance(fontsize)
        Label36.Font = CustomFont.GetInstance(fontsize)
        Label37.Font = CustomFont.GetInstance(fontsize)
        Label38.Font = CustomFont.GetInstance(fontsize)
        Label39.Font = CustomFont.GetInstance(fontsize)
        Label4.Font = CustomFont.GetInstance(fontsize)
        Label40.Font = CustomFont.GetInstance(fontsize)
        Label41.Font = CustomFont.GetInstance(fontsize)
        Label42.Font = CustomFont.GetInstance(fontsize)
        Label43.Font = CustomFont.GetInstance(fontsize)
        Label44.Font = CustomFont.GetInstance(fontsize)
        Label45.Font = CustomFont.GetInstance(fontsize)
        Label46.Font = CustomFont.GetInstance(fontsize)
        Label47.Font = CustomFont.GetInstance(fontsize)
        Label48.Font = CustomFont.GetInstance(fontsize)
        Label5.Font = CustomFont.GetInstance(fontsize)
        lblVDNumber.Font = CustomFont.GetInstance(fontsize)
        Label53.Font = CustomFont.GetInstance(fontsize)
        Label54.Font = CustomFont.GetInstance(fontsize)
        Label55.Font = CustomFont.GetInstance(fontsize)
        Label56.Font = CustomFont.GetInstance(fontsize)
        Label57.Font = CustomFont.GetInstance(fontsize)
        Label58.Font = CustomFont.GetInstance(fontsize)
        Label59.Font = CustomFont.GetInstance(fontsize)
        Label6.Font = CustomFont.GetInstance(fontsize)
        Label60.Font = CustomFont.GetInstance(fontsize)
        Label61.Font = CustomFont.GetInstance(fontsize)
        Label62.Font = CustomFont.GetInstance(fontsize)
        Label63.Font = CustomFont.GetInstance(fontsize)
        Label64.Font = CustomFont.GetInstance(fontsize)
        Label65.Font = CustomFont.GetInstance(fontsize)
        Label66.Font = CustomFont.GetInstance(fontsize)
        Label67.Font = CustomFont.GetInstance(fontsize)
        Label68.Font = CustomFont.GetInstance(fontsize)
        Label69.Font = CustomFont.GetInstance(fontsize)
        Label7.Font = CustomFont.GetInstance(fontsize)
        Label70.Font = CustomFont.GetInstance(fontsize)
        Label71.Font = CustomFont.GetInstance(fontsize)
        Label72.Font = CustomFont.GetInstance(fontsize)
        Label73.Font = CustomFont.GetInstance(fontsize)
        Label74.Font = CustomFont.GetInstance(fontsize)
        Label75.Font = CustomFont.GetInstance(fontsize)
        Label76.Font = CustomFont.GetInstance(fontsize)
        Label77.Font = CustomFont.GetInstance(fontsize)
        Label78.Font = CustomFont.GetInstance(fontsize)
        Label79.Font = CustomFont.GetInstance(fontsize)
        Label8.Font = CustomFont.GetInstance(fontsize)
        Label80.Font = CustomFont.GetInstance(fontsize)
        Label81.Font = CustomFont.GetInstance(fontsize)
        Label82.Font = CustomFont.GetInstance(fontsize)
        Label83.Font = CustomFont.GetInstance(fontsize)
        Label84.Font = CustomFont.GetInstance(fontsize)
        Label85.Font = CustomFont.GetInstance(fontsize)
        Label86.Font = CustomFont.GetInstance(fontsize)
        Label87.Font = CustomFont.GetInstance(fontsize)
        Label88.Font = CustomFont.GetInstance(fontsize)
        Label89.Font = CustomFont.GetInstance(fontsize)
        Label9.Font = CustomFont.GetInstance(fontsize)
        Label90.Font = CustomFont.GetInstance(fontsize)
        Label91.Font = CustomFont.GetInstance(fontsize)
        Label92.Font = CustomFont.GetInstance(fontsize)
        Label93.Font = CustomFont.GetInstance(fontsize)
        Label94.Font = CustomFont.GetInstance(fontsize)
        Label95.Font = CustomFont.GetInstance(fontsize)
        Label96.Font = CustomFont.GetInstance(fontsize)
        Label97.Font = CustomFont.GetInstance(fontsize)
        Label98.Font = CustomFont.GetInstance(fontsize)
        lblF10VDColor.Font = CustomFont.GetInstance(fontsize)
        Label1.Font = CustomFont.GetInstance(fontsize)
        lbl01.Font = CustomFont.GetInstance(fontsize)
        lbl02.Font = CustomFont.GetInstance(fontsize)
        lbl03.Font = CustomFont.GetInstance(fontsize)
        lbl04.Font = CustomFont.GetInstance(fontsize)
        lbl05.Font = CustomFont.GetInstance(fontsize)
        lbl06.Font = CustomFont.GetInstance(fontsize)
        lblAdapter0.Font = CustomFont.GetInstance(fontsize)
        lblBootable.Font = CustomFont.GetInstance(fontsize)
        lblBootableNumber.Font = CustomFont.GetInstance(fontsize)
        lblBootableNumber2.Font = CustomFont.GetInstance(fontsize)
        lblCC.Font = CustomFont.GetInstance(fontsize)
        lblCCPercent.Font = CustomFont.GetInstance(fontsize)
        lblCCVD.Font = CustomFont.GetInstance(fontsize)
        lblChild0.Font = CustomFont.GetInstance(fontsize)
        lblChild1.Font = CustomFont.GetInstance(fontsize)
        lblChild2.Font = CustomFont.GetInstance(fontsize)
        lblChild3.Font = CustomFont.GetInstance(fontsize)
        lblChildInfo.Font = CustomFont.GetInstance(fontsize)
        lblConfig.Font = CustomFont.GetInstance(fontsize)
        lblConfigure.Font = CustomFont.GetInstance(fontsize)
        lblGuide.Font = CustomFont.GetInstance(fontsize)
        lblInit.Font = CustomFont.GetInstance(fontsize)
        lblInitPercent.Font = CustomFont.GetInstance(fontsize)
        lblInitQ.Font = CustomFont.GetInstance(fontsize)
        lblMgt.Font = CustomFont.GetInstance(fontsize)
        ' A literal 16 is used here rather than fontsize, which keeps this label two points larger
        ' than the rest. Editing fontsize does not change it.
        lblMgtDescription.Font = CustomFont.GetInstance(16)
        lblObject.Font = CustomFont.GetInstance(fontsize)
        lblObjectCheckConQ.Font = CustomFont.GetInstance(fontsize)
        lblObjectVD.Font = CustomFont.GetInstance(fontsize)
        lblObjectVDNumber.Font = CustomFont.GetInstance(fontsize)
        lblObjectVDs.Font = CustomFont.GetInstance(fontsize)
        lblObjectVDsNumber.Font = CustomFont.GetInstance(fontsize)
        lblRaidNumber.Font = CustomFont.GetInstance(fontsize)
        lblRaidSize.Font = CustomFont.GetInstance(fontsize)
        lblSaveConfiguration.Font = CustomFont.GetInstance(fontsize)
        lblSelAdapter.Font = CustomFont.GetInstance(fontsize)
        lblSlotNumber.Font = CustomFont.GetInstance(fontsize)
        lblSlotSize.Font = CustomFont.GetInstance(fontsize)
        lblStripeSize.Font = CustomFont.GetInstance(fontsize)
        lblVDCCNumber.Font = CustomFont.GetInstance(fontsize)
        lblVDInit.Font = CustomFont.GetInstance(fontsize)
        lblVDInitNumber.Font = CustomFont.GetInstance(fontsize)
        lblViewUpdateParam.Font = CustomFont.GetInstance(fontsize)
        lblStripeSize1.Font = CustomFont.GetInstance(fontsize)
        Label24.Font = CustomFont.GetInstance(fontsize)
        Label25.Font = CustomFont.GetInstance(fontsize)
        lblRaidnumber1.Font = CustomFont.GetInstance(fontsize)
        lblRaidSize1.Font = CustomFont.GetInstance(fontsize)
        lblVDNumber1.Font = CustomFont.GetInstance(fontsize)


    End Sub

    ''' <summary>
    ''' Runs once when the form loads and fixes the startup order: initial focus first, then the two
    ''' font routines.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        btnConifgure.Focus()
        ' LoadFont runs after Modifyfont, so for any control that both methods set, the font from
        ' LoadFont is the one left on the control.
        Modifyfont()
        LoadFont()
    End Sub

    ''' <summary>
    ''' Confirming the exit prompt closes the whole form.
    ''' </summary>
    Private Sub btnExitYes_Click(sender As Object, e As EventArgs) Handles btnExitYes.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Focused look for the Yes button: silver background with MediumBlue text. The LostFocus
    ''' handler below reverses the pair, so the two handlers must be changed together to keep the
    ''' colours consistent.
    ''' </summary>
    Private Sub btnExitYes_GotFocus(sender As Object, e As EventArgs) Handles btnExitYes.GotFocus
        Me.btnExitYes.BackColor = Color.Silver
        Me.btnExitYes.ForeColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Restores the unfocused look, MediumBlue background with white text, which is the exact
    ''' inverse of the GotFocus colours.
    ''' </summary>
    Private Sub btnExitYes_LostFocus(sender As Object, e As EventArgs) Handles btnExitYes.LostFocus
        Me.btnExitYes.ForeColor = Color.White
        Me.btnExitYes.BackColor = Color.MediumBlue
    End Sub
    Private Sub Tab_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Tab Then
        End If
    End Sub


    ''' <summary>
    ''' Declining the exit prompt hides the exit panel instead of closing anything, so the form
    ''' keeps running with all its state intact.
    ''' </summary>
    Private Sub btnExitNo_Click(sender As Object, e As EventArgs) Handles btnExitNo.Click
        pnlExit.Visible = False
        ' Focus returns explicitly to the same button that Form1_Load focuses. Without this call,
        ' focus would move to whichever control WinForms picks after the focused button's panel is
        ' hidden.
        btnConifgure.Focus()
    End Sub

    ''' <summary>
    ''' Same silver and MediumBlue focus highlight as btnExitYes, so the two exit buttons look alike
    ''' whichever one has focus.
    ''' </summary>
    Private Sub btnExitNo_GotFocus(sender As Object, e As EventArgs) Handles btnExitNo.GotFocus
        Me.btnExitNo.BackColor = Color.Silver
        Me.btnExitNo.ForeColor = Color.MediumBlue
    End Sub

    ''' <summary>
    ''' Inverse of the GotFocus colours, restoring the unfocused MediumBlue and white look.
    ''' </summary>
    Private Sub btnExitNo_LostFocus(sender As Object, e As EventArgs) Handles btnExitNo.LostFocus
        Me.btnExitNo.ForeColor = Color.White
        Me.btnExitNo.BackColor = Color.MediumBlue
    End Sub

    Private Sub btnPort2_Click(sender As Object, e As EventArgs) Handles btnPort2.Click

    End Sub

    ''' <summary>
    ''' Focusing port 2 highlights it in DarkOrange with Lime text and updates the shared
    ''' description line. Every port button writes into the same lblMgtDescription and
    ''' pnlMgtDescription, so the text shown always belongs to the port that last gained focus.
    ''' </summary>
    Private Sub btnPort2_GotFocus(sender As Object, e As EventArgs) Handles btnPort2.GotFocus
        Me.btnPort2.BackColor = Color.DarkOrange
        Me.btnPort2.ForeColor = Color.Lime
        ' The text is a fixed literal padded with spaces. Its spacing decides where each part
        ' falls inside the label, so edit it with the label width in mind.
        lblMgtDescription.Text = " Port # 2    DISK 231.898GB    WDC WD2500KS-00MJB0                                                   02.01C03  "
        ' Only the X coordinate is reset, to 10, and the current Y is kept. Whatever horizontal
        ' position the panel had is therefore undone each time this port gains focus.
        pnlMgtDescription.Location = New Point(10, pnlMgtDescription.Location.Y)
    End Sub

    ''' <summary>
    ''' The unfocused colour depends on port2hsp. When it is 1, the button keeps the DarkOrange
    ''' focus colours, so it looks the same whether or not it has focus. When it is 0, the button
    ''' goes back to LightSeaGreen.
    ''' </summary>
    Private Sub btnPort2_LostFocus(sender As Object, e As EventArgs) Handles btnPort2.LostFocus
        If port2hsp = 1 Then
            Me.btnPort2.BackColor = Color.DarkOrange
            Me.btnPort2.ForeColor = Color.Lime
        ElseIf port2hsp = 0 Then
            Me.btnPort2.BackColor = Color.LightSeaGreen
            Me.btnPort2.ForeColor = Color.Lime
        End If

    End Sub

    Private Sub btnPort3_Click(sender As Object, e As EventArgs) Handles btnPort3.Click

    End Sub

    ''' <summary>
    ''' Same behaviour as btnPort2_GotFocus, with port 3's fixed text. It moves the same shared
    ''' description panel back to X = 10.
    ''' </summary>
    Private Sub btnPort3_GotFocus(sender As Object, e As EventArgs) Handles btnPort3.GotFocus
        Me.btnPort3.BackColor = Color.DarkOrange
        Me.btnPort3.ForeColor = Color.Lime
        lblMgtDescription.Text = " Port # 3    DISK 231.898GB    WDC WD2500KS-00MJB0                                                   02.01C03  "
        pnlMgtDescription.Location = New Point(10, pnlMgtDescription.Location.Y)
    End Sub

    ''' <summary>
    ''' Follows the btnPort2 pattern, but it tests port3hsp and uses a plain Else for the second
    ''' branch.
    ''' </summary>
    Private Sub btnPort3_LostFocus(sender As Object, e As EventArgs) Handles btnPort3.LostFocus
        If port3hsp = 1 Then
            Me.btnPort3.BackColor = Color.DarkOrange
            Me.btnPort3.ForeColor = Color.Lime
        Else
            Me.btnPort3.BackColor = Color.LightSeaGreen
            Me.btnPort3.ForeColor = Color.Lime
        End If

    End Sub

    Private Sub btnPort4_Click(sender As Object, e As EventArgs) Handles btnPort4.Click

    End Sub


End Class
