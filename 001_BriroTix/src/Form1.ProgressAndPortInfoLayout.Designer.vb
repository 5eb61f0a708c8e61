Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Panel46.Controls.Add(btnAutoResumeDisable)
        Me.Panel46.Location = New System.Drawing.Point(4, 4)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(289, 103)
        Me.Panel46.TabIndex = 15
        '
        'btnAutoResumeEnable
        '
        Me.btnAutoResumeEnable.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAutoResumeEnable.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAutoResumeEnable.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAutoResumeEnable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAutoResumeEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAutoResumeEnable.ForeColor = System.Drawing.Color.Transparent
        Me.btnAutoResumeEnable.Location = New System.Drawing.Point(20, 55)
        Me.btnAutoResumeEnable.Name = "btnAutoResumeEnable"
        Me.btnAutoResumeEnable.Size = New System.Drawing.Size(237, 35)
        Me.btnAutoResumeEnable.TabIndex = 5
        Me.btnAutoResumeEnable.Text = "Enable"
        Me.btnAutoResumeEnable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAutoResumeEnable.UseVisualStyleBackColor = True
        '
        'btnAutoResumeDisable
        '
        Me.btnAutoResumeDisable.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAutoResumeDisable.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAutoResumeDisable.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAutoResumeDisable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAutoResumeDisable.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAutoResumeDisable.ForeColor = System.Drawing.Color.Transparent
        Me.btnAutoResumeDisable.Location = New System.Drawing.Point(20, 17)
        Me.btnAutoResumeDisable.Name = "btnAutoResumeDisable"
        Me.btnAutoResumeDisable.Size = New System.Drawing.Size(237, 35)
        Me.btnAutoResumeDisable.TabIndex = 6
        Me.btnAutoResumeDisable.Text = "Disable"
        Me.btnAutoResumeDisable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAutoResumeDisable.UseVisualStyleBackColor = True
        '
        'pnlAdapter0DiskCoercion
        '
        Me.pnlAdapter0DiskCoercion.AutoSize = True
        Me.pnlAdapter0DiskCoercion.BackColor = System.Drawing.Color.LightSeaGreen
        Me.pnlAdapter0DiskCoercion.Controls.Add(Me.Label41)
        Me.pnlAdapter0DiskCoercion.Controls.Add(Me.Label42)
        Me.pnlAdapter0DiskCoercion.Location = New System.Drawing.Point(233, 562)
        Me.pnlAdapter0DiskCoercion.Name = "pnlAdapter0DiskCoercion"
        Me.pnlAdapter0DiskCoercion.Size = New System.Drawing.Size(774, 125)
        Me.pnlAdapter0DiskCoercion.TabIndex = 33
        Me.pnlAdapter0DiskCoercion.Visible = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Yellow
        Me.Label41.Location = New System.Drawing.Point(228, 67)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(276, 25)
        Me.Label41.TabIndex = 4
        Me.Label41.Text = "Press Any Key To Continue"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Yellow
        Me.Label42.Location = New System.Drawing.Point(14, 32)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(706, 25)
        Me.Label42.TabIndex = 3
        Me.Label42.Text = "Warning! You Must Clear Configuration Before Changing Coercion Mode"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlAdapter0FactoryDefault
        '
        Me.pnlAdapter0FactoryDefault.AutoSize = True
        Me.pnlAdapter0FactoryDefault.BackColor = System.Drawing.Color.LightSeaGreen
        Me.pnlAdapter0FactoryDefault.Controls.Add(Me.Label43)
        Me.pnlAdapter0FactoryDefault.Controls.Add(Me.Label44)
        Me.pnlAdapter0FactoryDefault.Location = New System.Drawing.Point(237, 562)
        Me.pnlAdapter0FactoryDefault.Name = "pnlAdapter0FactoryDefault"
        Me.pnlAdapter0FactoryDefault.Size = New System.Drawing.Size(779, 125)
        Me.pnlAdapter0FactoryDefault.TabIndex = 34
        Me.pnlAdapter0FactoryDefault.Visible = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Yellow
        Me.Label43.Location = New System.Drawing.Point(228, 67)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(276, 25)
        Me.Label43.TabIndex = 4
        Me.Label43.Text = "Press Any Key To Continue"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Yellow
        Me.Label44.Location = New System.Drawing.Point(7, 34)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(692, 25)
        Me.Label44.TabIndex = 3
        Me.Label44.Text = "Warning! You Must Clear Configuration Before Setting Factory Defaults"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlInitializeCC
        '
        Me.pnlInitializeCC.AutoSize = True
        Me.pnlInitializeCC.BackColor = System.Drawing.Color.LightSeaGreen
        Me.pnlInitializeCC.Controls.Add(Me.Label45)
        Me.pnlInitializeCC.Controls.Add(Me.Label46)
        Me.pnlInitializeCC.Location = New System.Drawing.Point(422, 558)
        Me.pnlInitializeCC.Name = "pnlInitializeCC"
        Me.pnlInitializeCC.Size = New System.Drawing.Size(358, 125)
        Me.pnlInitializeCC.TabIndex = 35
        Me.pnlInitializeCC.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Yellow
        Me.Label45.Location = New System.Drawing.Point(36, 67)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(276, 25)
        Me.Label45.TabIndex = 4
        Me.Label45.Text = "Press Any Key To Continue"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Yellow
        Me.Label46.Location = New System.Drawing.Point(76, 32)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(179, 25)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "CC Is In Progress"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlCC
        '
        Me.pnlCC.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlCC.Controls.Add(Me.lblInit)
        Me.pnlCC.Controls.Add(Me.lblCC)
        Me.pnlCC.Controls.Add(Me.Panel47)
        Me.pnlCC.Location = New System.Drawing.Point(148, 190)
        Me.pnlCC.Name = "pnlCC"
        Me.pnlCC.Size = New System.Drawing.Size(886, 337)
        Me.pnlCC.TabIndex = 36
        Me.pnlCC.Visible = False
        '
        'lblInit
        '
        Me.lblInit.AutoSize = True
        Me.lblInit.BackColor = System.Drawing.Color.MediumBlue
        Me.lblInit.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInit.ForeColor = System.Drawing.Color.Yellow
        Me.lblInit.Location = New System.Drawing.Point(283, 10)
        Me.lblInit.Name = "lblInit"
        Me.lblInit.Size = New System.Drawing.Size(266, 29)
        Me.lblInit.TabIndex = 13
        Me.lblInit.Text = "Init Of VD Is In Progress"
        Me.lblInit.Visible = False
        '
        'lblCC
        '
        Me.lblCC.AutoSize = True
        Me.lblCC.BackColor = System.Drawing.Color.MediumBlue
        Me.lblCC.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCC.ForeColor = System.Drawing.Color.Yellow
        Me.lblCC.Location = New System.Drawing.Point(324, 9)
        Me.lblCC.Name = "lblCC"
        Me.lblCC.Size = New System.Drawing.Size(223, 29)
        Me.lblCC.TabIndex = 3
        Me.lblCC.Text = "CC Under Progress"
        Me.lblCC.Visible = False
        '
        'Panel47
        '
        Me.Panel47.BackColor = System.Drawing.Color.Yellow
        Me.Panel47.Controls.Add(Me.Panel49)
        Me.Panel47.Location = New System.Drawing.Point(11, 21)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(864, 300)
        Me.Panel47.TabIndex = 17
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel49.Controls.Add(Me.pnlCCVD)
        Me.Panel49.Controls.Add(Me.pnlInitVD)
        Me.Panel49.Controls.Add(Me.lblInitPercent)
        Me.Panel49.Controls.Add(Me.lblCCPercent)
        Me.Panel49.Controls.Add(Me.pnlLoading)
        Me.Panel49.Location = New System.Drawing.Point(4, 4)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(856, 292)
        Me.Panel49.TabIndex = 15
        '
        'pnlCCVD
        '
        Me.pnlCCVD.Controls.Add(Me.lblVDCCNumber)
        Me.pnlCCVD.Controls.Add(Me.lblCCVD)
        Me.pnlCCVD.Location = New System.Drawing.Point(156, 74)
        Me.pnlCCVD.Name = "pnlCCVD"
        Me.pnlCCVD.Size = New System.Drawing.Size(544, 32)
        Me.pnlCCVD.TabIndex = 16
        Me.pnlCCVD.Visible = False
        '
        'lblVDCCNumber
        '
        Me.lblVDCCNumber.AutoSize = True
        Me.lblVDCCNumber.BackColor = System.Drawing.Color.MediumBlue
        Me.lblVDCCNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVDCCNumber.ForeColor = System.Drawing.Color.White
        Me.lblVDCCNumber.Location = New System.Drawing.Point(7, 4)
        Me.lblVDCCNumber.Name = "lblVDCCNumber"
        Me.lblVDCCNumber.Size = New System.Drawing.Size(51, 29)
        Me.lblVDCCNumber.TabIndex = 14
        Me.lblVDCCNumber.Text = "VD "
        '
        'lblCCVD
        '
        Me.lblCCVD.AutoSize = True
        Me.lblCCVD.BackColor = System.Drawing.Color.MediumBlue
        Me.lblCCVD.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCCVD.ForeColor = System.Drawing.Color.White
        Me.lblCCVD.Location = New System.Drawing.Point(56, 4)
        Me.lblCCVD.Name = "lblCCVD"
        Me.lblCCVD.Size = New System.Drawing.Size(448, 29)
        Me.lblCCVD.TabIndex = 13
        Me.lblCCVD.Text = " Consistency Check. Press Esc To Abort."
        '
        'pnlInitVD
        '
        Me.pnlInitVD.Controls.Add(Me.lblVDInitNumber)
        Me.pnlInitVD.Controls.Add(Me.lblVDInit)
        Me.pnlInitVD.Location = New System.Drawing.Point(156, 74)
        Me.pnlInitVD.Name = "pnlInitVD"
        Me.pnlInitVD.Size = New System.Drawing.Size(544, 32)
        Me.pnlInitVD.TabIndex = 15
        Me.pnlInitVD.Visible = False
        '
        'lblVDInitNumber
        '
        Me.lblVDInitNumber.AutoSize = True
        Me.lblVDInitNumber.BackColor = System.Drawing.Color.MediumBlue
        Me.lblVDInitNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVDInitNumber.ForeColor = System.Drawing.Color.White
        Me.lblVDInitNumber.Location = New System.Drawing.Point(28, 4)
        Me.lblVDInitNumber.Name = "lblVDInitNumber"
        Me.lblVDInitNumber.Size = New System.Drawing.Size(51, 29)
        Me.lblVDInitNumber.TabIndex = 14
        Me.lblVDInitNumber.Text = "VD "
        '
        'lblVDInit
        '
        Me.lblVDInit.AutoSize = True
        Me.lblVDInit.BackColor = System.Drawing.Color.MediumBlue
        Me.lblVDInit.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVDInit.ForeColor = System.Drawing.Color.White
        Me.lblVDInit.Location = New System.Drawing.Point(83, 4)
        Me.lblVDInit.Name = "lblVDInit"
        Me.lblVDInit.Size = New System.Drawing.Size(381, 29)
        Me.lblVDInit.TabIndex = 13
        Me.lblVDInit.Text = "Initialization Complete. Press Esc.." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblInitPercent
        '
        Me.lblInitPercent.AutoSize = True
        Me.lblInitPercent.BackColor = System.Drawing.Color.MediumBlue
        Me.lblInitPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInitPercent.ForeColor = System.Drawing.Color.White
        Me.lblInitPercent.Location = New System.Drawing.Point(326, 245)
        Me.lblInitPercent.Name = "lblInitPercent"
        Me.lblInitPercent.Size = New System.Drawing.Size(205, 29)
        Me.lblInitPercent.TabIndex = 14
        Me.lblInitPercent.Text = "100 % Completed"
        Me.lblInitPercent.Visible = False
        '
        'lblCCPercent
        '
        Me.lblCCPercent.AutoSize = True
        Me.lblCCPercent.BackColor = System.Drawing.Color.MediumBlue
        Me.lblCCPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCCPercent.ForeColor = System.Drawing.Color.White
        Me.lblCCPercent.Location = New System.Drawing.Point(334, 246)
        Me.lblCCPercent.Name = "lblCCPercent"
        Me.lblCCPercent.Size = New System.Drawing.Size(179, 29)
        Me.lblCCPercent.TabIndex = 12
        Me.lblCCPercent.Text = "0 % Completed"
        Me.lblCCPercent.Visible = False
        '
        'pnlLoading
        '
        Me.pnlLoading.BackColor = System.Drawing.Color.DimGray
        Me.pnlLoading.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlLoading.Location = New System.Drawing.Point(84, 113)
        Me.pnlLoading.Name = "pnlLoading"
        Me.pnlLoading.Size = New System.Drawing.Size(686, 36)
        Me.pnlLoading.TabIndex = 9
        '
        'pnlCCShadow
        '
        Me.pnlCCShadow.BackColor = System.Drawing.Color.Black
        Me.pnlCCShadow.Location = New System.Drawing.Point(157, 225)
        Me.pnlCCShadow.Name = "pnlCCShadow"
        Me.pnlCCShadow.Size = New System.Drawing.Size(886, 337)
        Me.pnlCCShadow.TabIndex = 37
        Me.pnlCCShadow.Visible = False
        '
        'pnlCCStop
        '
        Me.pnlCCStop.BackColor = System.Drawing.Color.DarkRed
        Me.pnlCCStop.Controls.Add(Me.Panel50)
        Me.pnlCCStop.Location = New System.Drawing.Point(209, 268)
        Me.pnlCCStop.Name = "pnlCCStop"
        Me.pnlCCStop.Size = New System.Drawing.Size(712, 196)
        Me.pnlCCStop.TabIndex = 38
        Me.pnlCCStop.Visible = False
        '
        'Panel50
        '
        Me.Panel50.BackColor = System.Drawing.Color.White
        Me.Panel50.Controls.Add(Me.Panel51)
        Me.Panel50.Location = New System.Drawing.Point(6, 13)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(697, 173)
        Me.Panel50.TabIndex = 39
        '
        'Panel51
        '
        Me.Panel51.BackColor = System.Drawing.Color.DarkRed
        Me.Panel51.Controls.Add(Me.Panel52)
        Me.Panel51.Location = New System.Drawing.Point(3, 3)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(691, 167)
        Me.Panel51.TabIndex = 40
        '
        'Panel52
        '
        Me.Panel52.BackColor = System.Drawing.Color.White
        Me.Panel52.Controls.Add(Me.Panel53)
        Me.Panel52.Location = New System.Drawing.Point(3, 2)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(684, 162)
        Me.Panel52.TabIndex = 40
        '
        'Panel53
        '
        Me.Panel53.BackColor = System.Drawing.Color.DarkRed
        Me.Panel53.Controls.Add(Me.Label56)
        Me.Panel53.Location = New System.Drawing.Point(3, 3)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(678, 156)
        Me.Panel53.TabIndex = 40
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.DarkRed
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.White
        Me.Label56.Location = New System.Drawing.Point(36, 72)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(570, 29)
        Me.Label56.TabIndex = 3
        Me.Label56.Text = "Stop(S), Continue(C), Or Abort(A) The CC Process? "
        '
        'pnlCCStopShadow
        '
        Me.pnlCCStopShadow.BackColor = System.Drawing.Color.Black
        Me.pnlCCStopShadow.Location = New System.Drawing.Point(221, 322)
        Me.pnlCCStopShadow.Name = "pnlCCStopShadow"
        Me.pnlCCStopShadow.Size = New System.Drawing.Size(717, 209)
        Me.pnlCCStopShadow.TabIndex = 39
        Me.pnlCCStopShadow.Visible = False
        '
        'pnlCCEscape
        '
        Me.pnlCCEscape.BackColor = System.Drawing.Color.DarkRed
        Me.pnlCCEscape.Controls.Add(Me.Panel54)
        Me.pnlCCEscape.Location = New System.Drawing.Point(302, 268)
        Me.pnlCCEscape.Name = "pnlCCEscape"
        Me.pnlCCEscape.Size = New System.Drawing.Size(508, 196)
        Me.pnlCCEscape.TabIndex = 40
        Me.pnlCCEscape.Visible = False
        '
        'Panel54
        '
        Me.Panel54.BackColor = System.Drawing.Color.White
        Me.Panel54.Controls.Add(Me.Panel55)
        Me.Panel54.Location = New System.Drawing.Point(6, 13)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(494, 173)
        Me.Panel54.TabIndex = 39
        '
        'Panel55
        '
        Me.Panel55.BackColor = System.Drawing.Color.DarkRed
        Me.Panel55.Controls.Add(Me.Panel56)
        Me.Panel55.Location = New System.Drawing.Point(3, 3)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(488, 167)
        Me.Panel55.TabIndex = 40
        '
        'Panel56
        '
        Me.Panel56.BackColor = System.Drawing.Color.White
        Me.Panel56.Controls.Add(Me.Panel57)
        Me.Panel56.Location = New System.Drawing.Point(3, 2)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(482, 162)
        Me.Panel56.TabIndex = 40
        '
        'Panel57
        '
        Me.Panel57.BackColor = System.Drawing.Color.DarkRed
        Me.Panel57.Controls.Add(Me.Label57)
        Me.Panel57.Location = New System.Drawing.Point(3, 3)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(476, 156)
        Me.Panel57.TabIndex = 40
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.DarkRed
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.White
        Me.Label57.Location = New System.Drawing.Point(56, 72)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(348, 29)
        Me.Label57.TabIndex = 3
        Me.Label57.Text = "CC Not Completed. Press Esc.."
        '
        'pnlCCEscapeShadow
        '
        Me.pnlCCEscapeShadow.BackColor = System.Drawing.Color.Black
        Me.pnlCCEscapeShadow.Location = New System.Drawing.Point(320, 295)
        Me.pnlCCEscapeShadow.Name = "pnlCCEscapeShadow"
        Me.pnlCCEscapeShadow.Size = New System.Drawing.Size(508, 196)
        Me.pnlCCEscapeShadow.TabIndex = 41
        Me.pnlCCEscapeShadow.Visible = False
        '
        'pnlPort2Info
        '
        Me.pnlPort2Info.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlPort2Info.Controls.Add(Me.Label54)
        Me.pnlPort2Info.Controls.Add(Me.Label53)
        Me.pnlPort2Info.Controls.Add(Me.Panel48)
        Me.pnlPort2Info.Location = New System.Drawing.Point(349, 200)
        Me.pnlPort2Info.Name = "pnlPort2Info"
        Me.pnlPort2Info.Size = New System.Drawing.Size(737, 431)
        Me.pnlPort2Info.TabIndex = 42
        Me.pnlPort2Info.Visible = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Yellow
        Me.Label54.Location = New System.Drawing.Point(207, 399)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(305, 29)
        Me.Label54.TabIndex = 21
        Me.Label54.Text = "Press Any Key To Continue"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Yellow
        Me.Label53.Location = New System.Drawing.Point(141, 12)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(393, 29)
        Me.Label53.TabIndex = 4
        Me.Label53.Text = "Physical Drive Information (Port # 2)"
        '
        'Panel48
        '
        Me.Panel48.BackColor = System.Drawing.Color.Yellow
        Me.Panel48.Controls.Add(Me.Panel58)
        Me.Panel48.Location = New System.Drawing.Point(6, 25)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(725, 389)
        Me.Panel48.TabIndex = 19
        '
        'Panel58
        '
        Me.Panel58.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel58.Controls.Add(Me.Label55)
        Me.Panel58.Controls.Add(Me.Panel59)
        Me.Panel58.Location = New System.Drawing.Point(4, 4)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(717, 381)
        Me.Panel58.TabIndex = 15
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Yellow
        Me.Label55.Location = New System.Drawing.Point(239, 28)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(205, 25)
        Me.Label55.TabIndex = 22
        Me.Label55.Text = "Device Identification"
        '
        'Panel59
        '
        Me.Panel59.BackColor = System.Drawing.Color.Yellow
        Me.Panel59.Controls.Add(Me.Panel60)
        Me.Panel59.Location = New System.Drawing.Point(62, 38)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(595, 257)
        Me.Panel59.TabIndex = 20
        '
        'Panel60
        '
        Me.Panel60.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel60.Controls.Add(Me.Label62)
        Me.Panel60.Controls.Add(Me.Label61)
        Me.Panel60.Controls.Add(Me.Label60)
        Me.Panel60.Controls.Add(Me.Label59)
        Me.Panel60.Controls.Add(Me.Label58)
        Me.Panel60.Location = New System.Drawing.Point(3, 3)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(589, 251)
        Me.Panel60.TabIndex = 15
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Yellow
        Me.Label62.Location = New System.Drawing.Point(26, 149)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(255, 25)
        Me.Label62.TabIndex = 27
        Me.Label62.Text = "Link Speed    :   3.0 Gbps"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Yellow
        Me.Label61.Location = New System.Drawing.Point(26, 123)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(251, 25)
        Me.Label61.TabIndex = 26
        Me.Label61.Text = "Revision No   :   02.1C03"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Yellow
        Me.Label60.Location = New System.Drawing.Point(26, 97)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(413, 25)
        Me.Label60.TabIndex = 25
        Me.Label60.Text = "Product ID    :   WDC WD2500KS-00MJB0"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Yellow
        Me.Label59.Location = New System.Drawing.Point(26, 71)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(264, 25)
        Me.Label59.TabIndex = 24
        Me.Label59.Text = "Capacity      :   231.898GB"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Yellow
        Me.Label58.Location = New System.Drawing.Point(26, 45)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(229, 25)
        Me.Label58.TabIndex = 23
        Me.Label58.Text = "Device Type   :   SATA"
        '
        'pnlPort3Info
        '
        Me.pnlPort3Info.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlPort3Info.Controls.Add(Me.Label63)
        Me.pnlPort3Info.Controls.Add(Me.Label64)
        Me.pnlPort3Info.Controls.Add(Me.Panel61)
        Me.pnlPort3Info.Location = New System.Drawing.Point(349, 200)
        Me.pnlPort3Info.Name = "pnlPort3Info"
        Me.pnlPort3Info.Size = New System.Drawing.Size(737, 431)
        Me.pnlPort3Info.TabIndex = 43
        Me.pnlPort3Info.Visible = False
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Yellow
        Me.Label63.Location = New System.Drawing.Point(207, 399)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(305, 29)
        Me.Label63.TabIndex = 21
        Me.Label63.Text = "Press Any Key To Continue"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Yellow
        Me.Label64.Location = New System.Drawing.Point(141, 12)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(393, 29)
        Me.Label64.TabIndex = 4
        Me.Label64.Text = "Physical Drive Information (Port # 3)"
        '
        'Panel61
        '
        Me.Panel61.BackColor = System.Drawing.Color.Yellow
        Me.Panel61.Controls.Add(Me.Panel62)
        Me.Panel61.Location = New System.Drawing.Point(6, 25)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(725, 389)
        Me.Panel61.TabIndex = 19
        '
        'Panel62
        '
        Me.Panel62.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel62.Controls.Add(Me.Label65)
        Me.Panel62.Controls.Add(Me.Panel63)
        Me.Panel62.Location = New System.Drawing.Point(4, 4)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(717, 381)
        Me.Panel62.TabIndex = 15
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Yellow
        Me.Label65.Location = New System.Drawing.Point(239, 28)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(205, 25)
        Me.Label65.TabIndex = 22
        Me.Label65.Text = "Device Identification"
        '
        'Panel63
        '
        Me.Panel63.BackColor = System.Drawing.Color.Yellow
        Me.Panel63.Controls.Add(Me.Panel64)
        Me.Panel63.Location = New System.Drawing.Point(62, 38)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(595, 257)
        Me.Panel63.TabIndex = 20
        '
        'Panel64
        '
        Me.Panel64.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel64.Controls.Add(Me.Label66)
        Me.Panel64.Controls.Add(Me.Label67)
        Me.Panel64.Controls.Add(Me.Label68)
        Me.Panel64.Controls.Add(Me.Label69)
        Me.Panel64.Controls.Add(Me.Label70)
        Me.Panel64.Location = New System.Drawing.Point(3, 3)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(589, 251)
        Me.Panel64.TabIndex = 15
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Yellow
        Me.Label66.Location = New System.Drawing.Point(26, 149)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(255, 25)
        Me.Label66.TabIndex = 27
        Me.Label66.Text = "Link Speed    :   3.0 Gbps"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Yellow
        Me.Label67.Location = New System.Drawing.Point(26, 123)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(251, 25)
        Me.Label67.TabIndex = 26
        Me.Label67.Text = "Revision No   :   02.1C03"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Yellow
        Me.Label68.Location = New System.Drawing.Point(26, 97)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(413, 25)
        Me.Label68.TabIndex = 25
        Me.Label68.Text = "Product ID    :   WDC WD2500KS-00MJB0"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Yellow
        Me.Label69.Location = New System.Drawing.Point(26, 71)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(264, 25)
        Me.Label69.TabIndex = 24
        Me.Label69.Text = "Capacity      :   231.898GB"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Yellow
        Me.Label70.Location = New System.Drawing.Point(26, 45)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(229, 25)
        Me.Label70.TabIndex = 23
        Me.Label70.Text = "Device Type   :   SATA"
        '
        'pnlPort4Info
        '
        Me.pnlPort4Info.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlPort4Info.Controls.Add(Me.Label71)
        Me.pnlPort4Info.Controls.Add(Me.Label72)
        Me.pnlPort4Info.Controls.Add(Me.Panel65)
        Me.pnlPort4Info.Location = New System.Drawing.Point(349, 200)
        Me.pnlPort4Info.Name = "pnlPort4Info"
        Me.pnlPort4Info.Size = New System.Drawing.Size(737, 431)
        Me.pnlPort4Info.TabIndex = 44
        Me.pnlPort4Info.Visible = False
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Yellow
        Me.Label71.Location = New System.Drawing.Point(207, 399)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(305, 29)
        Me.Label71.TabIndex = 21
        Me.Label71.Text = "Press Any Key To Continue"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Yellow
        Me.Label72.Location = New System.Drawing.Point(141, 12)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(393, 29)
        Me.Label72.TabIndex = 4
        Me.Label72.Text = "Physical Drive Information (Port # 4)"
        '
        'Panel65
        '
        Me.Panel65.BackColor = System.Drawing.Color.Yellow
        Me.Panel65.Controls.Add(Me.Panel66)
        Me.Panel65.Location = New System.Drawing.Point(6, 25)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(725, 389)
        Me.Panel65.TabIndex = 19
        '
        'Panel66
        '
        Me.Panel66.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel66.Controls.Add(Me.Label73)
        Me.Panel66.Controls.Add(Me.Panel67)
        Me.Panel66.Location = New System.Drawing.Point(4, 4)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(717, 381)
        Me.Panel66.TabIndex = 15
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Yellow
        Me.Label73.Location = New System.Drawing.Point(239, 28)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(205, 25)
        Me.Label73.TabIndex = 22
        Me.Label73.Text = "Device Identification"
        '
        'Panel67
        '
        Me.Panel67.BackColor = System.Drawing.Color.Yellow
        Me.Panel67.Controls.Add(Me.Panel68)
        Me.Panel67.Location = New System.Drawing.Point(62, 38)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(595, 257)
        Me.Panel67.TabIndex = 20
        '
        'Panel68
        '
        Me.Panel68.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel68.Controls.Add(Me.Label74)
        Me.Panel68.Controls.Add(Me.Label75)
        Me.Panel68.Controls.Add(Me.Label76)
        Me.Panel68.Controls.Add(Me.Label77)
        Me.Panel68.Controls.Add(Me.Label78)
        Me.Panel68.Location = New System.Drawing.Point(3, 3)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(589, 251)
        Me.Panel68.TabIndex = 15
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Yellow
        Me.Label74.Location = New System.Drawing.Point(26, 149)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(255, 25)
        Me.Label74.TabIndex = 27
        Me.Label74.Text = "Link Speed    :   1.5 Gbps"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Yellow
        Me.Label75.Location = New System.Drawing.Point(26, 123)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(223, 25)
        Me.Label75.TabIndex = 26
        Me.Label75.Text = "Revision No   :   SD15"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Yellow
        Me.Label76.Location = New System.Drawing.Point(26, 97)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(299, 25)
        Me.Label76.TabIndex = 25
        Me.Label76.Text = "Product ID    :   ST3500320AS"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Yellow
        Me.Label77.Location = New System.Drawing.Point(26, 71)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(264, 25)
        Me.Label77.TabIndex = 24
        Me.Label77.Text = "Capacity      :   464.729GB"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Yellow
        Me.Label78.Location = New System.Drawing.Point(26, 45)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(229, 25)
        Me.Label78.TabIndex = 23
        Me.Label78.Text = "Device Type   :   SATA"
        '
        'pnlPort5Info
        '
        Me.pnlPort5Info.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlPort5Info.Controls.Add(Me.Label79)
        Me.pnlPort5Info.Controls.Add(Me.Label80)
        Me.pnlPort5Info.Controls.Add(Me.Panel69)
        Me.pnlPort5Info.Location = New System.Drawing.Point(349, 200)
        Me.pnlPort5Info.Name = "pnlPort5Info"
        Me.pnlPort5Info.Size = New System.Drawing.Size(737, 431)
        Me.pnlPort5Info.TabIndex = 45
        Me.pnlPort5Info.Visible = False
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Yellow
        Me.Label79.Location = New System.Drawing.Point(207, 399)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(305, 29)
        Me.Label79.TabIndex = 21
        Me.Label79.Text = "Press Any Key To Continue"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Yellow
        Me.Label80.Location = New System.Drawing.Point(141, 12)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(393, 29)
        Me.Label80.TabIndex = 4
        Me.Label80.Text = "Physical Drive Information (Port # 5)"
        '
        'Panel69
        '
        Me.Panel69.BackColor = System.Drawing.Color.Yellow
        Me.Panel69.Controls.Add(Me.Panel70)
        Me.Panel69.Location = New System.Drawing.Point(6, 25)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(725, 389)
        Me.Panel69.TabIndex = 19
        '
        'Panel70
        '
        Me.Panel70.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel70.Controls.Add(Me.Label81)
        Me.Panel70.Controls.Add(Me.Panel71)
        Me.Panel70.Location = New System.Drawing.Point(4, 4)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(717, 381)
        Me.Panel70.TabIndex = 15
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Yellow
        Me.Label81.Location = New System.Drawing.Point(239, 28)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(205, 25)
        Me.Label81.TabIndex = 22
        Me.Label81.Text = "Device Identification"
        '
        'Panel71
        '
        Me.Panel71.BackColor = System.Drawing.Color.Yellow
        Me.Panel71.Controls.Add(Me.Panel72)
        Me.Panel71.Location = New System.Drawing.Point(62, 38)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(595, 257)
        Me.Panel71.TabIndex = 20
        '
        'Panel72
        '
        Me.Panel72.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel72.Controls.Add(Me.Label82)
        Me.Panel72.Controls.Add(Me.Label83)
        Me.Panel72.Controls.Add(Me.Label84)
        Me.Panel72.Controls.Add(Me.Label85)
        Me.Panel72.Controls.Add(Me.Label86)
        Me.Panel72.Location = New System.Drawing.Point(3, 3)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(589, 251)
        Me.Panel72.TabIndex = 15
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Yellow
        Me.Label82.Location = New System.Drawing.Point(26, 149)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(255, 25)
        Me.Label82.TabIndex = 27
        Me.Label82.Text = "Link Speed    :   1.5 Gbps"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Yellow
        Me.Label83.Location = New System.Drawing.Point(26, 123)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(223, 25)
        Me.Label83.TabIndex = 26
        Me.Label83.Text = "Revision No   :   SD15"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Yellow
        Me.Label84.Location = New System.Drawing.Point(26, 97)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(299, 25)
        Me.Label84.TabIndex = 25
        Me.Label84.Text = "Product ID    :   ST3500320AS"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Yellow
        Me.Label85.Location = New System.Drawing.Point(26, 71)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(264, 25)
        Me.Label85.TabIndex = 24
        Me.Label85.Text = "Capacity      :   464.729GB"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Yellow
        Me.Label86.Location = New System.Drawing.Point(26, 45)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(229, 25)
        Me.Label86.TabIndex = 23
        Me.Label86.Text = "Device Type   :   SATA"
        '
        'pnlFooter
        '
        Me.pnlFooter.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlFooter.Controls.Add(Me.Label87)
        Me.pnlFooter.Location = New System.Drawing.Point(-2, 645)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(1269, 39)
        Me.pnlFooter.TabIndex = 46
        Me.pnlFooter.Visible = False
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Cyan
        Me.Label87.Location = New System.Drawing.Point(459, 9)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(276, 25)
        Me.Label87.TabIndex = 1
        Me.Label87.Text = "Press Any Key To Continue"
        '
        'pnlBootableFooter
        '
        Me.pnlBootableFooter.AutoSize = True
        Me.pnlBootableFooter.BackColor = System.Drawing.Color.LightSeaGreen
        Me.pnlBootableFooter.Controls.Add(Me.Label6)
        Me.pnlBootableFooter.Controls.Add(Me.Label88)
        Me.pnlBootableFooter.Location = New System.Drawing.Point(400, 558)
        Me.pnlBootableFooter.Name = "pnlBootableFooter"
        Me.pnlBootableFooter.Size = New System.Drawing.Size(406, 125)
        Me.pnlBootableFooter.TabIndex = 47
        Me.pnlBootableFooter.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Yellow
        Me.Label6.Location = New System.Drawing.Point(57, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(276, 25)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Press Any Key To Continue"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Yellow
        Me.Label88.Location = New System.Drawing.Point(31, 32)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(313, 25)
        Me.Label88.TabIndex = 3
        Me.Label88.Text = "Boot Drive Information Is Saved"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlObjectVD
        '
        Me.pnlObjectVD.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlObjectVD.Controls.Add(Me.lblObjectVDNumber)
        Me.pnlObjectVD.Controls.Add(Me.lblObjectVD)
        Me.pnlObjectVD.Controls.Add(Me.pnlColorObjectVD)
        Me.pnlObjectVD.Location = New System.Drawing.Point(319, 69)
        Me.pnlObjectVD.Name = "pnlObjectVD"
        Me.pnlObjectVD.Size = New System.Drawing.Size(324, 142)
        Me.pnlObjectVD.TabIndex = 48
        '
    End Sub

End Class
