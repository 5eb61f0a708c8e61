Partial Class Form1
Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'pnlExit
        '
        Me.pnlExit.Location = New System.Drawing.Point(511, 384)
        Me.pnlExit.Name = "pnlExit"
        Me.pnlExit.Size = New System.Drawing.Size(212, 145)
        Me.pnlExit.TabIndex = 13
        Me.pnlExit.Visible = False
        '
        'btnExitNo
        '
        Me.btnExitNo.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnExitNo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnExitNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnExitNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExitNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitNo.ForeColor = System.Drawing.Color.Transparent
        Me.btnExitNo.Location = New System.Drawing.Point(32, 80)
        Me.btnExitNo.Name = "btnExitNo"
        Me.btnExitNo.Size = New System.Drawing.Size(145, 34)
        Me.btnExitNo.TabIndex = 6
        Me.btnExitNo.Text = "No"
        Me.btnExitNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExitNo.UseVisualStyleBackColor = True
        '
        'btnExitYes
        '
        Me.btnExitYes.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnExitYes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnExitYes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnExitYes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExitYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExitYes.ForeColor = System.Drawing.Color.Transparent
        Me.btnExitYes.Location = New System.Drawing.Point(32, 40)
        Me.btnExitYes.Name = "btnExitYes"
        Me.btnExitYes.Size = New System.Drawing.Size(145, 34)
        Me.btnExitYes.TabIndex = 5
        Me.btnExitYes.Text = "Yes"
        Me.btnExitYes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExitYes.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Yellow
        Me.Label9.Location = New System.Drawing.Point(70, 13)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 29)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Exit?"
        '
        'pnlExitColor
        '
        Me.pnlExitColor.BackColor = System.Drawing.Color.Yellow
        Me.pnlExitColor.Controls.Add(Me.Panel9)
        Me.pnlExitColor.Location = New System.Drawing.Point(6, 20)
        Me.pnlExitColor.Name = "pnlExitColor"
        Me.pnlExitColor.Size = New System.Drawing.Size(200, 110)
        Me.pnlExitColor.TabIndex = 19
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel9.Location = New System.Drawing.Point(4, 4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(192, 102)
        Me.Panel9.TabIndex = 15
        '
        'pnlNewConfig
        '
        Me.pnlNewConfig.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlNewConfig.Controls.Add(Me.btnConfigureNo)
        Me.pnlNewConfig.Controls.Add(Me.btnConfigureYes)
        Me.pnlNewConfig.Controls.Add(Me.Label5)
        Me.pnlNewConfig.Controls.Add(Me.pnlNewConfigColor)
        Me.pnlNewConfig.Location = New System.Drawing.Point(518, 203)
        Me.pnlNewConfig.Name = "pnlNewConfig"
        Me.pnlNewConfig.Size = New System.Drawing.Size(212, 145)
        Me.pnlNewConfig.TabIndex = 14
        Me.pnlNewConfig.Visible = False
        '
        'btnConfigureNo
        '
        Me.btnConfigureNo.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnConfigureNo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnConfigureNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnConfigureNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfigureNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfigureNo.ForeColor = System.Drawing.Color.Transparent
        Me.btnConfigureNo.Location = New System.Drawing.Point(32, 80)
        Me.btnConfigureNo.Name = "btnConfigureNo"
        Me.btnConfigureNo.Size = New System.Drawing.Size(145, 34)
        Me.btnConfigureNo.TabIndex = 6
        Me.btnConfigureNo.Text = "No"
        Me.btnConfigureNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfigureNo.UseVisualStyleBackColor = True
        '
        'btnConfigureYes
        '
        Me.btnConfigureYes.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnConfigureYes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnConfigureYes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnConfigureYes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnConfigureYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConfigureYes.ForeColor = System.Drawing.Color.Transparent
        Me.btnConfigureYes.Location = New System.Drawing.Point(32, 40)
        Me.btnConfigureYes.Name = "btnConfigureYes"
        Me.btnConfigureYes.Size = New System.Drawing.Size(145, 34)
        Me.btnConfigureYes.TabIndex = 5
        Me.btnConfigureYes.Text = "Yes"
        Me.btnConfigureYes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConfigureYes.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Yellow
        Me.Label5.Location = New System.Drawing.Point(57, 13)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 29)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Proceed?"
        '
        'pnlNewConfigColor
        '
        Me.pnlNewConfigColor.BackColor = System.Drawing.Color.Yellow
        Me.pnlNewConfigColor.Controls.Add(Me.Panel11)
        Me.pnlNewConfigColor.Location = New System.Drawing.Point(6, 21)
        Me.pnlNewConfigColor.Name = "pnlNewConfigColor"
        Me.pnlNewConfigColor.Size = New System.Drawing.Size(201, 111)
        Me.pnlNewConfigColor.TabIndex = 19
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel11.Location = New System.Drawing.Point(4, 4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(193, 103)
        Me.Panel11.TabIndex = 15
        '
        'pnlClearConfig
        '
        Me.pnlClearConfig.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlClearConfig.Controls.Add(Me.btnClearNo)
        Me.pnlClearConfig.Controls.Add(Me.btnClearYes)
        Me.pnlClearConfig.Controls.Add(Me.Label11)
        Me.pnlClearConfig.Controls.Add(Me.pnlClearColor)
        Me.pnlClearConfig.Location = New System.Drawing.Point(434, 282)
        Me.pnlClearConfig.Name = "pnlClearConfig"
        Me.pnlClearConfig.Size = New System.Drawing.Size(354, 151)
        Me.pnlClearConfig.TabIndex = 14
        Me.pnlClearConfig.Visible = False
        '
        'btnClearNo
        '
        Me.btnClearNo.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnClearNo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnClearNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnClearNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearNo.ForeColor = System.Drawing.Color.Transparent
        Me.btnClearNo.Location = New System.Drawing.Point(32, 80)
        Me.btnClearNo.Name = "btnClearNo"
        Me.btnClearNo.Size = New System.Drawing.Size(289, 34)
        Me.btnClearNo.TabIndex = 6
        Me.btnClearNo.Text = "No"
        Me.btnClearNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearNo.UseVisualStyleBackColor = True
        '
        'btnClearYes
        '
        Me.btnClearYes.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnClearYes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnClearYes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnClearYes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClearYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearYes.ForeColor = System.Drawing.Color.Transparent
        Me.btnClearYes.Location = New System.Drawing.Point(32, 40)
        Me.btnClearYes.Name = "btnClearYes"
        Me.btnClearYes.Size = New System.Drawing.Size(289, 34)
        Me.btnClearYes.TabIndex = 5
        Me.btnClearYes.Text = "Yes"
        Me.btnClearYes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClearYes.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Yellow
        Me.Label11.Location = New System.Drawing.Point(57, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(232, 29)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Clear Configuration?"
        '
        'pnlClearColor
        '
        Me.pnlClearColor.BackColor = System.Drawing.Color.Yellow
        Me.pnlClearColor.Controls.Add(Me.Panel10)
        Me.pnlClearColor.Location = New System.Drawing.Point(6, 22)
        Me.pnlClearColor.Name = "pnlClearColor"
        Me.pnlClearColor.Size = New System.Drawing.Size(341, 111)
        Me.pnlClearColor.TabIndex = 19
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel10.Location = New System.Drawing.Point(4, 4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(333, 103)
        Me.Panel10.TabIndex = 15
        '
        'pnlNothing
        '
        Me.pnlNothing.AutoSize = True
        Me.pnlNothing.BackColor = System.Drawing.Color.LightSeaGreen
        Me.pnlNothing.Controls.Add(Me.Label4)
        Me.pnlNothing.Controls.Add(Me.Label3)
        Me.pnlNothing.Location = New System.Drawing.Point(359, 558)
        Me.pnlNothing.Name = "pnlNothing"
        Me.pnlNothing.Size = New System.Drawing.Size(499, 125)
        Me.pnlNothing.TabIndex = 15
        Me.pnlNothing.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Yellow
        Me.Label4.Location = New System.Drawing.Point(100, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(276, 25)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Press Any Key To Continue"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Yellow
        Me.Label3.Location = New System.Drawing.Point(102, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(271, 25)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Nothing More To Configure"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlSelectBootD
        '
        Me.pnlSelectBootD.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlSelectBootD.Controls.Add(Me.lblBootableNumber2)
        Me.pnlSelectBootD.Controls.Add(Me.lblBootableNumber)
        Me.pnlSelectBootD.Controls.Add(Me.lblBootable)
        Me.pnlSelectBootD.Controls.Add(Me.pnlColorSelectBootable)
        Me.pnlSelectBootD.Location = New System.Drawing.Point(437, 249)
        Me.pnlSelectBootD.Name = "pnlSelectBootD"
        Me.pnlSelectBootD.Size = New System.Drawing.Size(765, 147)
        Me.pnlSelectBootD.TabIndex = 16
        Me.pnlSelectBootD.Visible = False
        '
        'lblBootableNumber2
        '
        Me.lblBootableNumber2.AutoSize = True
        Me.lblBootableNumber2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBootableNumber2.ForeColor = System.Drawing.Color.Yellow
        Me.lblBootableNumber2.Location = New System.Drawing.Point(286, 13)
        Me.lblBootableNumber2.Name = "lblBootableNumber2"
        Me.lblBootableNumber2.Size = New System.Drawing.Size(26, 29)
        Me.lblBootableNumber2.TabIndex = 20
        Me.lblBootableNumber2.Text = "0"
        '
        'lblBootableNumber
        '
        Me.lblBootableNumber.AutoSize = True
        Me.lblBootableNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBootableNumber.ForeColor = System.Drawing.Color.Yellow
        Me.lblBootableNumber.Location = New System.Drawing.Point(480, 13)
        Me.lblBootableNumber.Name = "lblBootableNumber"
        Me.lblBootableNumber.Size = New System.Drawing.Size(26, 29)
        Me.lblBootableNumber.TabIndex = 19
        Me.lblBootableNumber.Text = "0"
        '
        'lblBootable
        '
        Me.lblBootable.AutoSize = True
        Me.lblBootable.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBootable.ForeColor = System.Drawing.Color.Yellow
        Me.lblBootable.Location = New System.Drawing.Point(158, 13)
        Me.lblBootable.Name = "lblBootable"
        Me.lblBootable.Size = New System.Drawing.Size(395, 29)
        Me.lblBootable.TabIndex = 4
        Me.lblBootable.Text = "Bootable VDs(  ):Current Boot VD(  )"
        '
        'pnlColorSelectBootable
        '
        Me.pnlColorSelectBootable.BackColor = System.Drawing.Color.Yellow
        Me.pnlColorSelectBootable.Controls.Add(Me.Panel8)
        Me.pnlColorSelectBootable.Location = New System.Drawing.Point(12, 21)
        Me.pnlColorSelectBootable.Name = "pnlColorSelectBootable"
        Me.pnlColorSelectBootable.Size = New System.Drawing.Size(740, 112)
        Me.pnlColorSelectBootable.TabIndex = 18
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel8.Controls.Add(Me.btnBootable1)
        Me.Panel8.Controls.Add(Me.btnBootable0)
        Me.Panel8.Location = New System.Drawing.Point(4, 4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(732, 104)
        Me.Panel8.TabIndex = 15
        '
        'btnBootable1
        '
        Me.btnBootable1.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnBootable1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnBootable1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnBootable1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBootable1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBootable1.ForeColor = System.Drawing.Color.Transparent
        Me.btnBootable1.Location = New System.Drawing.Point(5, 60)
        Me.btnBootable1.Name = "btnBootable1"
        Me.btnBootable1.Size = New System.Drawing.Size(716, 34)
        Me.btnBootable1.TabIndex = 7
        Me.btnBootable1.Text = "Boot Drive 1"
        Me.btnBootable1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBootable1.UseVisualStyleBackColor = True
        Me.btnBootable1.Visible = False
        '
        'btnBootable0
        '
        Me.btnBootable0.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnBootable0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnBootable0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnBootable0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBootable0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBootable0.ForeColor = System.Drawing.Color.Transparent
        Me.btnBootable0.Location = New System.Drawing.Point(5, 20)
        Me.btnBootable0.Name = "btnBootable0"
        Me.btnBootable0.Size = New System.Drawing.Size(716, 34)
        Me.btnBootable0.TabIndex = 6
        Me.btnBootable0.Text = "Boot Drive 0"
        Me.btnBootable0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBootable0.UseVisualStyleBackColor = True
        '
        'pnlInitialize
        '
        Me.pnlInitialize.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlInitialize.Controls.Add(Me.Label8)
        Me.pnlInitialize.Controls.Add(Me.Panel12)
        Me.pnlInitialize.Location = New System.Drawing.Point(285, 101)
        Me.pnlInitialize.Name = "pnlInitialize"
        Me.pnlInitialize.Size = New System.Drawing.Size(886, 428)
        Me.pnlInitialize.TabIndex = 18
        Me.pnlInitialize.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.MediumBlue
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Yellow
        Me.Label8.Location = New System.Drawing.Point(265, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(295, 29)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Virtual Drive(s) Configured"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.Yellow
        Me.Panel12.Controls.Add(Me.pnlInitVD0)
        Me.Panel12.Controls.Add(Me.Panel13)
        Me.Panel12.Location = New System.Drawing.Point(11, 18)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(864, 399)
        Me.Panel12.TabIndex = 17
        '
        'pnlInitVD0
        '
        Me.pnlInitVD0.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlInitVD0.Controls.Add(Me.Label47)
        Me.pnlInitVD0.Controls.Add(Me.Label48)
        Me.pnlInitVD0.Controls.Add(Me.lblStripeSize)
        Me.pnlInitVD0.Controls.Add(Me.lblRaidSize)
        Me.pnlInitVD0.Controls.Add(Me.lblRaidNumber)
        Me.pnlInitVD0.Controls.Add(Me.lblVDNumber)
        Me.pnlInitVD0.Location = New System.Drawing.Point(36, 77)
        Me.pnlInitVD0.Name = "pnlInitVD0"
        Me.pnlInitVD0.Size = New System.Drawing.Size(803, 43)
        Me.pnlInitVD0.TabIndex = 25
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.MediumBlue
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Silver
        Me.Label47.Location = New System.Drawing.Point(699, 9)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(103, 29)
        Me.Label47.TabIndex = 30
        Me.Label47.Text = "ONLINE"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.MediumBlue
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Silver
        Me.Label48.Location = New System.Drawing.Point(540, 9)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(83, 29)
        Me.Label48.TabIndex = 29
        Me.Label48.Text = "64  KB"
        '
        'lblStripeSize
        '
        Me.lblStripeSize.AutoSize = True
        Me.lblStripeSize.BackColor = System.Drawing.Color.MediumBlue
        Me.lblStripeSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStripeSize.ForeColor = System.Drawing.Color.Silver
        Me.lblStripeSize.Location = New System.Drawing.Point(403, 9)
        Me.lblStripeSize.Name = "lblStripeSize"
        Me.lblStripeSize.Size = New System.Drawing.Size(26, 29)
        Me.lblStripeSize.TabIndex = 28
        Me.lblStripeSize.Text = "2"
        '
        'lblRaidSize
        '
        Me.lblRaidSize.AutoSize = True
        Me.lblRaidSize.BackColor = System.Drawing.Color.MediumBlue
        Me.lblRaidSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRaidSize.ForeColor = System.Drawing.Color.Silver
        Me.lblRaidSize.Location = New System.Drawing.Point(205, 9)
        Me.lblRaidSize.Name = "lblRaidSize"
        Me.lblRaidSize.Size = New System.Drawing.Size(131, 29)
        Me.lblRaidSize.TabIndex = 27
        Me.lblRaidSize.Text = "231.898GB"
        '
        'lblRaidNumber
        '
        Me.lblRaidNumber.AutoSize = True
        Me.lblRaidNumber.BackColor = System.Drawing.Color.MediumBlue
        Me.lblRaidNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRaidNumber.ForeColor = System.Drawing.Color.Silver
        Me.lblRaidNumber.Location = New System.Drawing.Point(126, 9)
        Me.lblRaidNumber.Name = "lblRaidNumber"
        Me.lblRaidNumber.Size = New System.Drawing.Size(26, 29)
        Me.lblRaidNumber.TabIndex = 26
        Me.lblRaidNumber.Text = "1"
        '
        'lblVDNumber
        '
        Me.lblVDNumber.AutoSize = True
        Me.lblVDNumber.BackColor = System.Drawing.Color.MediumBlue
        Me.lblVDNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVDNumber.ForeColor = System.Drawing.Color.Silver
        Me.lblVDNumber.Location = New System.Drawing.Point(13, 9)
        Me.lblVDNumber.Name = "lblVDNumber"
        Me.lblVDNumber.Size = New System.Drawing.Size(26, 29)
        Me.lblVDNumber.TabIndex = 25
        Me.lblVDNumber.Text = "0"
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel13.Controls.Add(Me.pnlInitVD1)
        Me.Panel13.Controls.Add(Me.Label16)
        Me.Panel13.Controls.Add(Me.Label15)
        Me.Panel13.Controls.Add(Me.Label14)
        Me.Panel13.Controls.Add(Me.Label13)
        Me.Panel13.Controls.Add(Me.Label12)
        Me.Panel13.Controls.Add(Me.Label10)
        Me.Panel13.Location = New System.Drawing.Point(4, 4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(856, 391)
        Me.Panel13.TabIndex = 15
        '
        'pnlInitVD1
        '
        Me.pnlInitVD1.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlInitVD1.Controls.Add(Me.Label24)
        Me.pnlInitVD1.Controls.Add(Me.Label25)
        Me.pnlInitVD1.Controls.Add(Me.lblStripeSize1)
        Me.pnlInitVD1.Controls.Add(Me.lblRaidSize1)
        Me.pnlInitVD1.Controls.Add(Me.lblRaidnumber1)
        Me.pnlInitVD1.Controls.Add(Me.lblVDNumber1)
        Me.pnlInitVD1.Location = New System.Drawing.Point(32, 119)
        Me.pnlInitVD1.Name = "pnlInitVD1"
        Me.pnlInitVD1.Size = New System.Drawing.Size(803, 43)
        Me.pnlInitVD1.TabIndex = 31
        Me.pnlInitVD1.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.MediumBlue
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Silver
        Me.Label24.Location = New System.Drawing.Point(699, 9)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(103, 29)
        Me.Label24.TabIndex = 30
        Me.Label24.Text = "ONLINE"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.MediumBlue
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Silver
        Me.Label25.Location = New System.Drawing.Point(540, 9)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(83, 29)
        Me.Label25.TabIndex = 29
        Me.Label25.Text = "64  KB"
        '
        'lblStripeSize1
        '
        Me.lblStripeSize1.AutoSize = True
        Me.lblStripeSize1.BackColor = System.Drawing.Color.MediumBlue
        Me.lblStripeSize1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStripeSize1.ForeColor = System.Drawing.Color.Silver
        Me.lblStripeSize1.Location = New System.Drawing.Point(403, 9)
        Me.lblStripeSize1.Name = "lblStripeSize1"
        Me.lblStripeSize1.Size = New System.Drawing.Size(26, 29)
        Me.lblStripeSize1.TabIndex = 28
        Me.lblStripeSize1.Text = "2"
        '
        'lblRaidSize1
        '
        Me.lblRaidSize1.AutoSize = True
        Me.lblRaidSize1.BackColor = System.Drawing.Color.MediumBlue
        Me.lblRaidSize1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRaidSize1.ForeColor = System.Drawing.Color.Silver
        Me.lblRaidSize1.Location = New System.Drawing.Point(205, 9)
        Me.lblRaidSize1.Name = "lblRaidSize1"
        Me.lblRaidSize1.Size = New System.Drawing.Size(131, 29)
        Me.lblRaidSize1.TabIndex = 27
        Me.lblRaidSize1.Text = "231.898GB"
        '
        'lblRaidnumber1
        '
        Me.lblRaidnumber1.AutoSize = True
        Me.lblRaidnumber1.BackColor = System.Drawing.Color.MediumBlue
        Me.lblRaidnumber1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRaidnumber1.ForeColor = System.Drawing.Color.Silver
        Me.lblRaidnumber1.Location = New System.Drawing.Point(126, 9)
        Me.lblRaidnumber1.Name = "lblRaidnumber1"
        Me.lblRaidnumber1.Size = New System.Drawing.Size(26, 29)
        Me.lblRaidnumber1.TabIndex = 26
        Me.lblRaidnumber1.Text = "1"
        '
        'lblVDNumber1
        '
        Me.lblVDNumber1.AutoSize = True
        Me.lblVDNumber1.BackColor = System.Drawing.Color.MediumBlue
        Me.lblVDNumber1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVDNumber1.ForeColor = System.Drawing.Color.Silver
        Me.lblVDNumber1.Location = New System.Drawing.Point(13, 9)
        Me.lblVDNumber1.Name = "lblVDNumber1"
        Me.lblVDNumber1.Size = New System.Drawing.Size(26, 29)
        Me.lblVDNumber1.TabIndex = 25
        Me.lblVDNumber1.Text = "1"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.MediumBlue
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Yellow
        Me.Label16.Location = New System.Drawing.Point(730, 27)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 29)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Status"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.MediumBlue
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Yellow
        Me.Label15.Location = New System.Drawing.Point(557, 27)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(104, 29)
        Me.Label15.TabIndex = 23
        Me.Label15.Text = "StripeSz"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.MediumBlue
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Yellow
        Me.Label14.Location = New System.Drawing.Point(395, 27)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(102, 29)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "#Stripes"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.MediumBlue
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Yellow
        Me.Label13.Location = New System.Drawing.Point(264, 27)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 29)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Size"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.MediumBlue
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Yellow
        Me.Label12.Location = New System.Drawing.Point(144, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 29)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "RAID"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.MediumBlue
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Yellow
        Me.Label10.Location = New System.Drawing.Point(38, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 29)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "VD"
        '
        'pnlInitializeQ
        '
        Me.pnlInitializeQ.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlInitializeQ.Controls.Add(Me.Label28)
        Me.pnlInitializeQ.Controls.Add(Me.btnInitQNo)
        Me.pnlInitializeQ.Controls.Add(Me.btnInitQYes)
        Me.pnlInitializeQ.Controls.Add(Me.Panel19)
        Me.pnlInitializeQ.Location = New System.Drawing.Point(642, 364)
        Me.pnlInitializeQ.Name = "pnlInitializeQ"
        Me.pnlInitializeQ.Size = New System.Drawing.Size(357, 137)
        Me.pnlInitializeQ.TabIndex = 19
        Me.pnlInitializeQ.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Yellow
        Me.Label28.Location = New System.Drawing.Point(89, 12)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(112, 29)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "Initialize?"
        '
        'btnInitQNo
        '
        Me.btnInitQNo.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnInitQNo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnInitQNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnInitQNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInitQNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInitQNo.ForeColor = System.Drawing.Color.White
        Me.btnInitQNo.Location = New System.Drawing.Point(32, 80)
        Me.btnInitQNo.Name = "btnInitQNo"
        Me.btnInitQNo.Size = New System.Drawing.Size(282, 34)
        Me.btnInitQNo.TabIndex = 6
        Me.btnInitQNo.Text = "No"
        Me.btnInitQNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInitQNo.UseVisualStyleBackColor = True
        '
        'btnInitQYes
        '
        Me.btnInitQYes.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnInitQYes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnInitQYes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnInitQYes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInitQYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInitQYes.ForeColor = System.Drawing.Color.White
        Me.btnInitQYes.Location = New System.Drawing.Point(32, 40)
        Me.btnInitQYes.Name = "btnInitQYes"
        Me.btnInitQYes.Size = New System.Drawing.Size(282, 34)
        Me.btnInitQYes.TabIndex = 5
        Me.btnInitQYes.Text = "Yes"
        Me.btnInitQYes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInitQYes.UseVisualStyleBackColor = True
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.Yellow
        Me.Panel19.Controls.Add(Me.Panel20)
        Me.Panel19.Location = New System.Drawing.Point(6, 21)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(345, 111)
        Me.Panel19.TabIndex = 19
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel20.Location = New System.Drawing.Point(4, 4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(337, 103)
        Me.Panel20.TabIndex = 15
        '
        'pnlInitialize2
        '
        Me.pnlInitialize2.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlInitialize2.Controls.Add(Me.lblInitQ)
        Me.pnlInitialize2.Controls.Add(Me.pnlInitQColor)
        Me.pnlInitialize2.Location = New System.Drawing.Point(32, 473)
        Me.pnlInitialize2.Name = "pnlInitialize2"
        Me.pnlInitialize2.Size = New System.Drawing.Size(257, 142)
        Me.pnlInitialize2.TabIndex = 18
        Me.pnlInitialize2.Visible = False
        '
        'lblInitQ
        '
        Me.lblInitQ.AutoSize = True
        Me.lblInitQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInitQ.ForeColor = System.Drawing.Color.Yellow
        Me.lblInitQ.Location = New System.Drawing.Point(40, 6)
        Me.lblInitQ.Name = "lblInitQ"
        Me.lblInitQ.Size = New System.Drawing.Size(154, 29)
        Me.lblInitQ.TabIndex = 3
        Me.lblInitQ.Text = "Virtual Drives"
        '
        'pnlInitQColor
        '
        Me.pnlInitQColor.BackColor = System.Drawing.Color.Yellow
        Me.pnlInitQColor.Controls.Add(Me.Panel15)
        Me.pnlInitQColor.Location = New System.Drawing.Point(9, 18)
        Me.pnlInitQColor.Name = "pnlInitQColor"
        Me.pnlInitQColor.Size = New System.Drawing.Size(237, 108)
        Me.pnlInitQColor.TabIndex = 17
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel15.Controls.Add(Me.btnInitVD1)
        Me.Panel15.Controls.Add(Me.btnInitVD0)
        Me.Panel15.Location = New System.Drawing.Point(3, 4)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(230, 100)
        Me.Panel15.TabIndex = 15
        '
        'btnInitVD1
        '
        Me.btnInitVD1.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnInitVD1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnInitVD1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnInitVD1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInitVD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInitVD1.ForeColor = System.Drawing.Color.White
        Me.btnInitVD1.Location = New System.Drawing.Point(19, 53)
        Me.btnInitVD1.Name = "btnInitVD1"
        Me.btnInitVD1.Size = New System.Drawing.Size(186, 34)
        Me.btnInitVD1.TabIndex = 8
        Me.btnInitVD1.Text = "Virtual Drive 1"
        Me.btnInitVD1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInitVD1.UseVisualStyleBackColor = True
        '
        'btnInitVD0
        '
        Me.btnInitVD0.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnInitVD0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnInitVD0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnInitVD0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInitVD0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInitVD0.ForeColor = System.Drawing.Color.White
        Me.btnInitVD0.Location = New System.Drawing.Point(19, 13)
        Me.btnInitVD0.Name = "btnInitVD0"
        Me.btnInitVD0.Size = New System.Drawing.Size(186, 34)
        Me.btnInitVD0.TabIndex = 7
        Me.btnInitVD0.Text = "Virtual Drive 0"
        Me.btnInitVD0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnInitVD0.UseVisualStyleBackColor = True
        '
        'pnlObjects
        '
        Me.pnlObjects.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlObjects.Controls.Add(Me.lblObject)
        Me.pnlObjects.Controls.Add(Me.pnlColorObject)
        Me.pnlObjects.Location = New System.Drawing.Point(201, 128)
        Me.pnlObjects.Name = "pnlObjects"
        Me.pnlObjects.Size = New System.Drawing.Size(318, 204)
        Me.pnlObjects.TabIndex = 20
        Me.pnlObjects.Visible = False
        '
        'lblObject
        '
        Me.lblObject.AutoSize = True
        Me.lblObject.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblObject.ForeColor = System.Drawing.Color.Yellow
        Me.lblObject.Location = New System.Drawing.Point(116, 10)
        Me.lblObject.Name = "lblObject"
        Me.lblObject.Size = New System.Drawing.Size(96, 29)
        Me.lblObject.TabIndex = 4
        Me.lblObject.Text = "Objects"
        '
        'pnlColorObject
        '
        Me.pnlColorObject.BackColor = System.Drawing.Color.Yellow
        Me.pnlColorObject.Controls.Add(Me.pnlObj)
        Me.pnlColorObject.Location = New System.Drawing.Point(8, 21)
        Me.pnlColorObject.Name = "pnlColorObject"
        Me.pnlColorObject.Size = New System.Drawing.Size(301, 162)
        Me.pnlColorObject.TabIndex = 19
        '
        'pnlObj
        '
        Me.pnlObj.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlObj.Controls.Add(Me.btnPhysicalDrives)
        Me.pnlObj.Controls.Add(Me.btnAdapter)
        Me.pnlObj.Controls.Add(Me.btnVirtualDrives)
        Me.pnlObj.Location = New System.Drawing.Point(4, 4)
        Me.pnlObj.Name = "pnlObj"
        Me.pnlObj.Size = New System.Drawing.Size(293, 154)
        Me.pnlObj.TabIndex = 15
        '
        'btnPhysicalDrives
        '
        Me.btnPhysicalDrives.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnPhysicalDrives.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnPhysicalDrives.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnPhysicalDrives.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPhysicalDrives.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPhysicalDrives.ForeColor = System.Drawing.Color.White
        Me.btnPhysicalDrives.Location = New System.Drawing.Point(0, 95)
        Me.btnPhysicalDrives.Name = "btnPhysicalDrives"
        Me.btnPhysicalDrives.Size = New System.Drawing.Size(293, 34)
        Me.btnPhysicalDrives.TabIndex = 20
        Me.btnPhysicalDrives.Text = "Physical Drives"
        Me.btnPhysicalDrives.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPhysicalDrives.UseVisualStyleBackColor = True
        '
        'btnAdapter
        '
        Me.btnAdapter.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAdapter.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAdapter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAdapter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdapter.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdapter.ForeColor = System.Drawing.Color.White
        Me.btnAdapter.Location = New System.Drawing.Point(0, 17)
        Me.btnAdapter.Name = "btnAdapter"
        Me.btnAdapter.Size = New System.Drawing.Size(293, 34)
        Me.btnAdapter.TabIndex = 5
        Me.btnAdapter.Text = "Adapter"
        Me.btnAdapter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdapter.UseVisualStyleBackColor = True
        '
        'btnVirtualDrives
        '
        Me.btnVirtualDrives.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnVirtualDrives.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnVirtualDrives.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnVirtualDrives.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVirtualDrives.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVirtualDrives.ForeColor = System.Drawing.Color.White
        Me.btnVirtualDrives.Location = New System.Drawing.Point(0, 57)
        Me.btnVirtualDrives.Name = "btnVirtualDrives"
        Me.btnVirtualDrives.Size = New System.Drawing.Size(293, 34)
        Me.btnVirtualDrives.TabIndex = 6
        Me.btnVirtualDrives.Text = "Virtual Drives"
        Me.btnVirtualDrives.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnVirtualDrives.UseVisualStyleBackColor = True
        '
        'pnlSelAdapter
        '
        Me.pnlSelAdapter.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlSelAdapter.Controls.Add(Me.lblSelAdapter)
        Me.pnlSelAdapter.Controls.Add(Me.pnlColorSelAdapter)
        Me.pnlSelAdapter.Location = New System.Drawing.Point(309, 203)
        Me.pnlSelAdapter.Name = "pnlSelAdapter"
        Me.pnlSelAdapter.Size = New System.Drawing.Size(403, 110)
        Me.pnlSelAdapter.TabIndex = 21
        Me.pnlSelAdapter.Visible = False
        '
        'lblSelAdapter
        '
        Me.lblSelAdapter.AutoSize = True
        Me.lblSelAdapter.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelAdapter.ForeColor = System.Drawing.Color.Yellow
        Me.lblSelAdapter.Location = New System.Drawing.Point(130, 11)
        Me.lblSelAdapter.Name = "lblSelAdapter"
        Me.lblSelAdapter.Size = New System.Drawing.Size(145, 29)
        Me.lblSelAdapter.TabIndex = 4
        Me.lblSelAdapter.Text = "Sel. Adapter"
        '
        'pnlColorSelAdapter
        '
        Me.pnlColorSelAdapter.BackColor = System.Drawing.Color.Yellow
        Me.pnlColorSelAdapter.Controls.Add(Me.Panel23)
        Me.pnlColorSelAdapter.Location = New System.Drawing.Point(11, 21)
        Me.pnlColorSelAdapter.Name = "pnlColorSelAdapter"
        Me.pnlColorSelAdapter.Size = New System.Drawing.Size(381, 74)
        Me.pnlColorSelAdapter.TabIndex = 19
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel23.Controls.Add(Me.btnAdapter0)
        Me.Panel23.Location = New System.Drawing.Point(4, 4)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(373, 66)
        Me.Panel23.TabIndex = 15
        '
        'btnAdapter0
        '
        Me.btnAdapter0.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAdapter0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdapter0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdapter0.ForeColor = System.Drawing.Color.Transparent
        Me.btnAdapter0.Location = New System.Drawing.Point(5, 17)
        Me.btnAdapter0.Name = "btnAdapter0"
        Me.btnAdapter0.Size = New System.Drawing.Size(355, 34)
        Me.btnAdapter0.TabIndex = 5
        Me.btnAdapter0.Text = "Adapter-0 <Bus=00, Dev=1F>"
        Me.btnAdapter0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdapter0.UseVisualStyleBackColor = True
        '
        'pnlAdapter0
        '
        Me.pnlAdapter0.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlAdapter0.Controls.Add(Me.lblAdapter0)
        Me.pnlAdapter0.Controls.Add(Me.pnlColorAdapter0)
        Me.pnlAdapter0.Location = New System.Drawing.Point(341, 69)
        Me.pnlAdapter0.Name = "pnlAdapter0"
        Me.pnlAdapter0.Size = New System.Drawing.Size(420, 483)
        Me.pnlAdapter0.TabIndex = 22
        Me.pnlAdapter0.Visible = False
        '
        'lblAdapter0
        '
        Me.lblAdapter0.AutoSize = True
        Me.lblAdapter0.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdapter0.ForeColor = System.Drawing.Color.Yellow
        Me.lblAdapter0.Location = New System.Drawing.Point(152, 6)
        Me.lblAdapter0.Name = "lblAdapter0"
        Me.lblAdapter0.Size = New System.Drawing.Size(116, 29)
        Me.lblAdapter0.TabIndex = 20
        Me.lblAdapter0.Text = "Adapter 0"
        '
        'pnlColorAdapter0
        '
        Me.pnlColorAdapter0.BackColor = System.Drawing.Color.Yellow
        Me.pnlColorAdapter0.Controls.Add(Me.pnlAdaptBlue)
        Me.pnlColorAdapter0.Location = New System.Drawing.Point(9, 17)
        Me.pnlColorAdapter0.Name = "pnlColorAdapter0"
        Me.pnlColorAdapter0.Size = New System.Drawing.Size(403, 458)
        Me.pnlColorAdapter0.TabIndex = 21
        '
        'pnlAdaptBlue
        '
        Me.pnlAdaptBlue.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlAdaptBlue.Controls.Add(Me.btnAdapter0FactoryDefault)
        Me.pnlAdaptBlue.Controls.Add(Me.btnAdapter0DiskCoercion)
        Me.pnlAdaptBlue.Controls.Add(Me.btnAdapter0AutoRebuild)
        Me.pnlAdaptBlue.Controls.Add(Me.btnAdapter0AutoResume)
        Me.pnlAdaptBlue.Controls.Add(Me.btnAdapter0FastInit)
        Me.pnlAdaptBlue.Controls.Add(Me.btnAdapter0BiosState)
        Me.pnlAdaptBlue.Controls.Add(Me.btnAdapter0ContOnError)
        Me.pnlAdaptBlue.Controls.Add(Me.btnAdapter0ReadAhead)
        Me.pnlAdaptBlue.Controls.Add(Me.btnAdapter0BGI)
        Me.pnlAdaptBlue.Controls.Add(Me.btnAdapter0DiskWC)
        Me.pnlAdaptBlue.Controls.Add(Me.btnAdapter0FGI)
        Me.pnlAdaptBlue.Controls.Add(Me.btnAdapter0RebuildRate)
        Me.pnlAdaptBlue.Controls.Add(Me.btnAdapter0ChkConst)
        Me.pnlAdaptBlue.Location = New System.Drawing.Point(4, 4)
        Me.pnlAdaptBlue.Name = "pnlAdaptBlue"
        Me.pnlAdaptBlue.Size = New System.Drawing.Size(395, 450)
        Me.pnlAdaptBlue.TabIndex = 15
        '
        'btnAdapter0FactoryDefault
        '
        Me.btnAdapter0FactoryDefault.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAdapter0FactoryDefault.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0FactoryDefault.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0FactoryDefault.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdapter0FactoryDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdapter0FactoryDefault.ForeColor = System.Drawing.Color.Transparent
        Me.btnAdapter0FactoryDefault.Location = New System.Drawing.Point(4, 412)
        Me.btnAdapter0FactoryDefault.Name = "btnAdapter0FactoryDefault"
        Me.btnAdapter0FactoryDefault.Size = New System.Drawing.Size(381, 30)
        Me.btnAdapter0FactoryDefault.TabIndex = 30
        Me.btnAdapter0FactoryDefault.Text = "Factory Default"
        Me.btnAdapter0FactoryDefault.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdapter0FactoryDefault.UseVisualStyleBackColor = True
        '
        'btnAdapter0DiskCoercion
        '
        Me.btnAdapter0DiskCoercion.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAdapter0DiskCoercion.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0DiskCoercion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0DiskCoercion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdapter0DiskCoercion.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdapter0DiskCoercion.ForeColor = System.Drawing.Color.Transparent
        Me.btnAdapter0DiskCoercion.Location = New System.Drawing.Point(4, 378)
        Me.btnAdapter0DiskCoercion.Name = "btnAdapter0DiskCoercion"
        Me.btnAdapter0DiskCoercion.Size = New System.Drawing.Size(381, 30)
        Me.btnAdapter0DiskCoercion.TabIndex = 29
        Me.btnAdapter0DiskCoercion.Text = "Disk Coercion        =  1GB"

    End Sub

End Class
