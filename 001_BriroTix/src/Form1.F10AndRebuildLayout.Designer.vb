Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.btnf10span.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnf10span.ForeColor = System.Drawing.Color.White
        Me.btnf10span.Location = New System.Drawing.Point(4, 203)
        Me.btnf10span.Name = "btnf10span"
        Me.btnf10span.Size = New System.Drawing.Size(295, 30)
        Me.btnf10span.TabIndex = 24
        Me.btnf10span.Text = "Span    = 1"
        Me.btnf10span.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnf10span.UseVisualStyleBackColor = True
        '
        'btnf10size
        '
        Me.btnf10size.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnf10size.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnf10size.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnf10size.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnf10size.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnf10size.ForeColor = System.Drawing.Color.White
        Me.btnf10size.Location = New System.Drawing.Point(4, 75)
        Me.btnf10size.Name = "btnf10size"
        Me.btnf10size.Size = New System.Drawing.Size(295, 30)
        Me.btnf10size.TabIndex = 20
        Me.btnf10size.Text = "Size    = "
        Me.btnf10size.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnf10size.UseVisualStyleBackColor = True
        '
        'btnf10Raid
        '
        Me.btnf10Raid.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnf10Raid.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnf10Raid.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnf10Raid.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnf10Raid.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnf10Raid.ForeColor = System.Drawing.Color.White
        Me.btnf10Raid.Location = New System.Drawing.Point(4, 11)
        Me.btnf10Raid.Name = "btnf10Raid"
        Me.btnf10Raid.Size = New System.Drawing.Size(295, 30)
        Me.btnf10Raid.TabIndex = 18
        Me.btnf10Raid.Text = "RAID    = "
        Me.btnf10Raid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnf10Raid.UseVisualStyleBackColor = True
        '
        'btnf10units
        '
        Me.btnf10units.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnf10units.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnf10units.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnf10units.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnf10units.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnf10units.ForeColor = System.Drawing.Color.White
        Me.btnf10units.Location = New System.Drawing.Point(4, 43)
        Me.btnf10units.Name = "btnf10units"
        Me.btnf10units.Size = New System.Drawing.Size(295, 30)
        Me.btnf10units.TabIndex = 19
        Me.btnf10units.Text = "Units   = "
        Me.btnf10units.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnf10units.UseVisualStyleBackColor = True
        '
        'pnlf10raidselect
        '
        Me.pnlf10raidselect.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlf10raidselect.Controls.Add(Me.Label101)
        Me.pnlf10raidselect.Controls.Add(Me.Panel92)
        Me.pnlf10raidselect.Location = New System.Drawing.Point(350, 290)
        Me.pnlf10raidselect.Name = "pnlf10raidselect"
        Me.pnlf10raidselect.Size = New System.Drawing.Size(247, 194)
        Me.pnlf10raidselect.TabIndex = 58
        Me.pnlf10raidselect.Visible = False
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Yellow
        Me.Label101.Location = New System.Drawing.Point(91, 12)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(64, 29)
        Me.Label101.TabIndex = 4
        Me.Label101.Text = "RAID"
        '
        'Panel92
        '
        Me.Panel92.BackColor = System.Drawing.Color.Yellow
        Me.Panel92.Controls.Add(Me.Panel93)
        Me.Panel92.Location = New System.Drawing.Point(6, 21)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(235, 168)
        Me.Panel92.TabIndex = 19
        '
        'Panel93
        '
        Me.Panel93.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel93.Controls.Add(Me.btnRAID5)
        Me.Panel93.Controls.Add(Me.btnRaid10)
        Me.Panel93.Controls.Add(Me.btnRaid0)
        Me.Panel93.Controls.Add(Me.btnRaid1)
        Me.Panel93.Location = New System.Drawing.Point(4, 4)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(227, 160)
        Me.Panel93.TabIndex = 15
        '
        'btnRAID5
        '
        Me.btnRAID5.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnRAID5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnRAID5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnRAID5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRAID5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRAID5.ForeColor = System.Drawing.Color.White
        Me.btnRAID5.Location = New System.Drawing.Point(9, 118)
        Me.btnRAID5.Name = "btnRAID5"
        Me.btnRAID5.Size = New System.Drawing.Size(175, 30)
        Me.btnRAID5.TabIndex = 8
        Me.btnRAID5.Text = "RAID 5"
        Me.btnRAID5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRAID5.UseVisualStyleBackColor = True
        '
        'btnRaid10
        '
        Me.btnRaid10.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnRaid10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnRaid10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnRaid10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRaid10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRaid10.ForeColor = System.Drawing.Color.White
        Me.btnRaid10.Location = New System.Drawing.Point(9, 86)
        Me.btnRaid10.Name = "btnRaid10"
        Me.btnRaid10.Size = New System.Drawing.Size(175, 30)
        Me.btnRaid10.TabIndex = 7
        Me.btnRaid10.Text = "RAID 10"
        Me.btnRaid10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRaid10.UseVisualStyleBackColor = True
        '
        'btnRaid0
        '
        Me.btnRaid0.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnRaid0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnRaid0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnRaid0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRaid0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRaid0.ForeColor = System.Drawing.Color.White
        Me.btnRaid0.Location = New System.Drawing.Point(9, 22)
        Me.btnRaid0.Name = "btnRaid0"
        Me.btnRaid0.Size = New System.Drawing.Size(175, 30)
        Me.btnRaid0.TabIndex = 5
        Me.btnRaid0.Text = "RAID 0"
        Me.btnRaid0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRaid0.UseVisualStyleBackColor = True
        '
        'btnRaid1
        '
        Me.btnRaid1.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnRaid1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnRaid1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnRaid1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRaid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRaid1.ForeColor = System.Drawing.Color.White
        Me.btnRaid1.Location = New System.Drawing.Point(9, 54)
        Me.btnRaid1.Name = "btnRaid1"
        Me.btnRaid1.Size = New System.Drawing.Size(175, 30)
        Me.btnRaid1.TabIndex = 6
        Me.btnRaid1.Text = "RAID 1"
        Me.btnRaid1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRaid1.UseVisualStyleBackColor = True
        '
        'pnlUnits
        '
        Me.pnlUnits.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlUnits.Controls.Add(Me.Label102)
        Me.pnlUnits.Controls.Add(Me.Panel91)
        Me.pnlUnits.Location = New System.Drawing.Point(350, 322)
        Me.pnlUnits.Name = "pnlUnits"
        Me.pnlUnits.Size = New System.Drawing.Size(247, 175)
        Me.pnlUnits.TabIndex = 59
        Me.pnlUnits.Visible = False
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Yellow
        Me.Label102.Location = New System.Drawing.Point(88, 12)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(70, 29)
        Me.Label102.TabIndex = 4
        Me.Label102.Text = "Units"
        '
        'Panel91
        '
        Me.Panel91.BackColor = System.Drawing.Color.Yellow
        Me.Panel91.Controls.Add(Me.Panel94)
        Me.Panel91.Location = New System.Drawing.Point(6, 21)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(235, 149)
        Me.Panel91.TabIndex = 19
        '
        'Panel94
        '
        Me.Panel94.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel94.Controls.Add(Me.btnTB)
        Me.Panel94.Controls.Add(Me.btnMB)
        Me.Panel94.Controls.Add(Me.btnGB)
        Me.Panel94.Location = New System.Drawing.Point(4, 4)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(227, 141)
        Me.Panel94.TabIndex = 15
        '
        'btnTB
        '
        Me.btnTB.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnTB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnTB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnTB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTB.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTB.ForeColor = System.Drawing.Color.White
        Me.btnTB.Location = New System.Drawing.Point(24, 94)
        Me.btnTB.Name = "btnTB"
        Me.btnTB.Size = New System.Drawing.Size(175, 34)
        Me.btnTB.TabIndex = 7
        Me.btnTB.Text = "TB"
        Me.btnTB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnTB.UseVisualStyleBackColor = True
        '
        'btnMB
        '
        Me.btnMB.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnMB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnMB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnMB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMB.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMB.ForeColor = System.Drawing.Color.White
        Me.btnMB.Location = New System.Drawing.Point(24, 18)
        Me.btnMB.Name = "btnMB"
        Me.btnMB.Size = New System.Drawing.Size(175, 34)
        Me.btnMB.TabIndex = 5
        Me.btnMB.Text = "MB"
        Me.btnMB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMB.UseVisualStyleBackColor = True
        '
        'btnGB
        '
        Me.btnGB.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnGB.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnGB.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnGB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGB.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGB.ForeColor = System.Drawing.Color.White
        Me.btnGB.Location = New System.Drawing.Point(24, 56)
        Me.btnGB.Name = "btnGB"
        Me.btnGB.Size = New System.Drawing.Size(175, 34)
        Me.btnGB.TabIndex = 6
        Me.btnGB.Text = "GB"
        Me.btnGB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnGB.UseVisualStyleBackColor = True
        '
        'pnlf10DWC
        '
        Me.pnlf10DWC.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlf10DWC.Controls.Add(Me.Label103)
        Me.pnlf10DWC.Controls.Add(Me.Panel95)
        Me.pnlf10DWC.Location = New System.Drawing.Point(350, 386)
        Me.pnlf10DWC.Name = "pnlf10DWC"
        Me.pnlf10DWC.Size = New System.Drawing.Size(247, 137)
        Me.pnlf10DWC.TabIndex = 60
        Me.pnlf10DWC.Visible = False
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Yellow
        Me.Label103.Location = New System.Drawing.Point(93, 12)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(60, 29)
        Me.Label103.TabIndex = 4
        Me.Label103.Text = "DWC"
        '
        'Panel95
        '
        Me.Panel95.BackColor = System.Drawing.Color.Yellow
        Me.Panel95.Controls.Add(Me.Panel96)
        Me.Panel95.Location = New System.Drawing.Point(6, 21)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(235, 111)
        Me.Panel95.TabIndex = 19
        '
        'Panel96
        '
        Me.Panel96.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel96.Controls.Add(Me.btnf10dwcNo)
        Me.Panel96.Controls.Add(Me.btnf10dwcYes)
        Me.Panel96.Location = New System.Drawing.Point(4, 4)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(227, 103)
        Me.Panel96.TabIndex = 15
        '
        'btnf10dwcNo
        '
        Me.btnf10dwcNo.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnf10dwcNo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnf10dwcNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnf10dwcNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnf10dwcNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnf10dwcNo.ForeColor = System.Drawing.Color.White
        Me.btnf10dwcNo.Location = New System.Drawing.Point(24, 56)
        Me.btnf10dwcNo.Name = "btnf10dwcNo"
        Me.btnf10dwcNo.Size = New System.Drawing.Size(175, 34)
        Me.btnf10dwcNo.TabIndex = 6
        Me.btnf10dwcNo.Text = "Off"
        Me.btnf10dwcNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnf10dwcNo.UseVisualStyleBackColor = True
        '
        'btnf10dwcYes
        '
        Me.btnf10dwcYes.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnf10dwcYes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnf10dwcYes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnf10dwcYes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnf10dwcYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnf10dwcYes.ForeColor = System.Drawing.Color.White
        Me.btnf10dwcYes.Location = New System.Drawing.Point(24, 18)
        Me.btnf10dwcYes.Name = "btnf10dwcYes"
        Me.btnf10dwcYes.Size = New System.Drawing.Size(175, 34)
        Me.btnf10dwcYes.TabIndex = 5
        Me.btnf10dwcYes.Text = "On"
        Me.btnf10dwcYes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnf10dwcYes.UseVisualStyleBackColor = True
        '
        'pnlf10ra
        '
        Me.pnlf10ra.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlf10ra.Controls.Add(Me.Label104)
        Me.pnlf10ra.Controls.Add(Me.Panel97)
        Me.pnlf10ra.Location = New System.Drawing.Point(350, 418)
        Me.pnlf10ra.Name = "pnlf10ra"
        Me.pnlf10ra.Size = New System.Drawing.Size(247, 137)
        Me.pnlf10ra.TabIndex = 61
        Me.pnlf10ra.Visible = False
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Yellow
        Me.Label104.Location = New System.Drawing.Point(58, 12)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(130, 29)
        Me.Label104.TabIndex = 4
        Me.Label104.Text = "Read Ahead"
        '
        'Panel97
        '
        Me.Panel97.BackColor = System.Drawing.Color.Yellow
        Me.Panel97.Controls.Add(Me.Panel98)
        Me.Panel97.Location = New System.Drawing.Point(6, 21)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(235, 111)
        Me.Panel97.TabIndex = 19
        '
        'Panel98
        '
        Me.Panel98.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel98.Controls.Add(Me.btnf10raOn)
        Me.Panel98.Controls.Add(Me.btnf10raOff)
        Me.Panel98.Location = New System.Drawing.Point(4, 4)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(227, 103)
        Me.Panel98.TabIndex = 15
        '
        'btnf10raOn
        '
        Me.btnf10raOn.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnf10raOn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnf10raOn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnf10raOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnf10raOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnf10raOn.ForeColor = System.Drawing.Color.White
        Me.btnf10raOn.Location = New System.Drawing.Point(24, 18)
        Me.btnf10raOn.Name = "btnf10raOn"
        Me.btnf10raOn.Size = New System.Drawing.Size(175, 34)
        Me.btnf10raOn.TabIndex = 5
        Me.btnf10raOn.Text = "On"
        Me.btnf10raOn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnf10raOn.UseVisualStyleBackColor = True
        '
        'btnf10raOff
        '
        Me.btnf10raOff.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnf10raOff.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnf10raOff.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnf10raOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnf10raOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnf10raOff.ForeColor = System.Drawing.Color.White
        Me.btnf10raOff.Location = New System.Drawing.Point(24, 56)
        Me.btnf10raOff.Name = "btnf10raOff"
        Me.btnf10raOff.Size = New System.Drawing.Size(175, 34)
        Me.btnf10raOff.TabIndex = 6
        Me.btnf10raOff.Text = "Off"
        Me.btnf10raOff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnf10raOff.UseVisualStyleBackColor = True
        '
        'pnlRebuild
        '
        Me.pnlRebuild.AutoSize = True
        Me.pnlRebuild.BackColor = System.Drawing.Color.LightSeaGreen
        Me.pnlRebuild.Controls.Add(Me.Label105)
        Me.pnlRebuild.Controls.Add(Me.Label106)
        Me.pnlRebuild.Location = New System.Drawing.Point(359, 558)
        Me.pnlRebuild.Name = "pnlRebuild"
        Me.pnlRebuild.Size = New System.Drawing.Size(499, 125)
        Me.pnlRebuild.TabIndex = 62
        Me.pnlRebuild.Visible = False
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Yellow
        Me.Label105.Location = New System.Drawing.Point(100, 67)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(276, 25)
        Me.Label105.TabIndex = 4
        Me.Label105.Text = "Press Any Key To Continue"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Yellow
        Me.Label106.Location = New System.Drawing.Point(92, 32)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(291, 25)
        Me.Label106.TabIndex = 3
        Me.Label106.Text = "No Virtual Drive Configured"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlRebuildMenu
        '
        Me.pnlRebuildMenu.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlRebuildMenu.Controls.Add(Me.lbl01)
        Me.pnlRebuildMenu.Controls.Add(Me.Panel16)
        Me.pnlRebuildMenu.Controls.Add(Me.Panel17)
        Me.pnlRebuildMenu.Location = New System.Drawing.Point(294, 89)
        Me.pnlRebuildMenu.Name = "pnlRebuildMenu"
        Me.pnlRebuildMenu.Size = New System.Drawing.Size(773, 461)
        Me.pnlRebuildMenu.TabIndex = 63
        Me.pnlRebuildMenu.Visible = False
        '
        'lbl01
        '
        Me.lbl01.AutoSize = True
        Me.lbl01.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl01.ForeColor = System.Drawing.Color.Yellow
        Me.lbl01.Location = New System.Drawing.Point(300, 12)
        Me.lbl01.Name = "lbl01"
        Me.lbl01.Size = New System.Drawing.Size(152, 29)
        Me.lbl01.TabIndex = 13
        Me.lbl01.Text = "Rebuild Menu"
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.LightSeaGreen
        Me.Panel16.Controls.Add(Me.lbl06)
        Me.Panel16.Controls.Add(Me.lbl05)
        Me.Panel16.Controls.Add(Me.lbl04)
        Me.Panel16.Controls.Add(Me.lbl03)
        Me.Panel16.Controls.Add(Me.btnRebuild04)
        Me.Panel16.Controls.Add(Me.btnRebuild03)
        Me.Panel16.Controls.Add(Me.btnRebuild02)
        Me.Panel16.Controls.Add(Me.btnRebuild01)
        Me.Panel16.Controls.Add(Me.lbl02)
        Me.Panel16.Controls.Add(Me.PictureBox2)
        Me.Panel16.Location = New System.Drawing.Point(224, 63)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(325, 366)
        Me.Panel16.TabIndex = 12
        '
        'lbl06
        '
        Me.lbl06.AutoSize = True
        Me.lbl06.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl06.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbl06.Location = New System.Drawing.Point(12, 190)
        Me.lbl06.Name = "lbl06"
        Me.lbl06.Size = New System.Drawing.Size(24, 25)
        Me.lbl06.TabIndex = 22
        Me.lbl06.Text = "5"
        '
        'lbl05
        '
        Me.lbl05.AutoSize = True
        Me.lbl05.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl05.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbl05.Location = New System.Drawing.Point(12, 141)
        Me.lbl05.Name = "lbl05"
        Me.lbl05.Size = New System.Drawing.Size(24, 25)
        Me.lbl05.TabIndex = 21
        Me.lbl05.Text = "4"
        '
        'lbl04
        '
        Me.lbl04.AutoSize = True
        Me.lbl04.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl04.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbl04.Location = New System.Drawing.Point(12, 97)
        Me.lbl04.Name = "lbl04"
        Me.lbl04.Size = New System.Drawing.Size(24, 25)
        Me.lbl04.TabIndex = 20
        Me.lbl04.Text = "3"
        '
        'lbl03
        '
        Me.lbl03.AutoSize = True
        Me.lbl03.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl03.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbl03.Location = New System.Drawing.Point(12, 53)
        Me.lbl03.Name = "lbl03"
        Me.lbl03.Size = New System.Drawing.Size(24, 25)
        Me.lbl03.TabIndex = 19
        Me.lbl03.Text = "2"
        '
        'btnRebuild04
        '
        Me.btnRebuild04.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnRebuild04.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnRebuild04.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnRebuild04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRebuild04.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRebuild04.ForeColor = System.Drawing.Color.Lime
        Me.btnRebuild04.Location = New System.Drawing.Point(46, 186)
        Me.btnRebuild04.Name = "btnRebuild04"
        Me.btnRebuild04.Size = New System.Drawing.Size(230, 34)
        Me.btnRebuild04.TabIndex = 17
        Me.btnRebuild04.Text = "ONLIN"
        Me.btnRebuild04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRebuild04.UseVisualStyleBackColor = True
        '
        'btnRebuild03
        '
        Me.btnRebuild03.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnRebuild03.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnRebuild03.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnRebuild03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRebuild03.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRebuild03.ForeColor = System.Drawing.Color.Lime
        Me.btnRebuild03.Location = New System.Drawing.Point(46, 139)
        Me.btnRebuild03.Name = "btnRebuild03"
        Me.btnRebuild03.Size = New System.Drawing.Size(230, 34)
        Me.btnRebuild03.TabIndex = 16
        Me.btnRebuild03.Text = "ONLIN"
        Me.btnRebuild03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRebuild03.UseVisualStyleBackColor = True
        '
        'btnRebuild02
        '
        Me.btnRebuild02.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnRebuild02.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnRebuild02.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnRebuild02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRebuild02.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRebuild02.ForeColor = System.Drawing.Color.Lime
        Me.btnRebuild02.Location = New System.Drawing.Point(46, 92)
        Me.btnRebuild02.Name = "btnRebuild02"
        Me.btnRebuild02.Size = New System.Drawing.Size(230, 34)
        Me.btnRebuild02.TabIndex = 15
        Me.btnRebuild02.Text = "ONLIN"
        Me.btnRebuild02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRebuild02.UseVisualStyleBackColor = True
        '
        'btnRebuild01
        '
        Me.btnRebuild01.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnRebuild01.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnRebuild01.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnRebuild01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRebuild01.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRebuild01.ForeColor = System.Drawing.Color.Lime
        Me.btnRebuild01.Location = New System.Drawing.Point(46, 45)
        Me.btnRebuild01.Name = "btnRebuild01"
        Me.btnRebuild01.Size = New System.Drawing.Size(230, 34)
        Me.btnRebuild01.TabIndex = 14
        Me.btnRebuild01.Text = "ONLIN"
        Me.btnRebuild01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRebuild01.UseVisualStyleBackColor = True
        '
        'lbl02
        '
        Me.lbl02.AutoSize = True
        Me.lbl02.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl02.ForeColor = System.Drawing.Color.MediumBlue
        Me.lbl02.Location = New System.Drawing.Point(125, 7)
        Me.lbl02.Name = "lbl02"
        Me.lbl02.Size = New System.Drawing.Size(100, 29)
        Me.lbl02.TabIndex = 13
        Me.lbl02.Text = "PORT #"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = My.Resources.Resources.lines
        Me.PictureBox2.Location = New System.Drawing.Point(40, 36)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(246, 290)
        Me.PictureBox2.TabIndex = 18
        Me.PictureBox2.TabStop = False
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.Yellow
        Me.Panel17.Controls.Add(Me.Panel18)
        Me.Panel17.Location = New System.Drawing.Point(11, 21)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(751, 424)
        Me.Panel17.TabIndex = 14
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel18.Location = New System.Drawing.Point(3, 3)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(745, 418)
        Me.Panel18.TabIndex = 15
        '
        'Form1
        '
        Me.BackColor = System.Drawing.Color.MediumBlue
        Me.ClientSize = New System.Drawing.Size(1266, 684)
        Me.Controls.Add(Me.pnlRebuildMenu)
        Me.Controls.Add(Me.pnlManagement)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.pnlConfigure)
        Me.Controls.Add(Me.pnlMgtDescription)
        Me.Controls.Add(Me.pnlEasyConfig)
        Me.Controls.Add(Me.pnlExit)
        Me.Controls.Add(Me.pnlNewConfig)
        Me.Controls.Add(Me.pnlClearConfig)
        Me.Controls.Add(Me.pnlNothing)
        Me.Controls.Add(Me.pnlSelectBootD)
        Me.Controls.Add(Me.pnlInitialize)
        Me.Controls.Add(Me.pnlInitializeQ)
        Me.Controls.Add(Me.pnlInitialize2)
        Me.Controls.Add(Me.pnlObjects)
        Me.Controls.Add(Me.pnlSelAdapter)
        Me.Controls.Add(Me.pnlAdapter0)
        Me.Controls.Add(Me.pnlAdapter0RebuildRate)
        Me.Controls.Add(Me.pnlAdapter0CheckConstRate)
        Me.Controls.Add(Me.pnlAdapter0FGIRate)
        Me.Controls.Add(Me.pnlAdapter0BGIRate)
        Me.Controls.Add(Me.pnlAdapter0DWC)
        Me.Controls.Add(Me.pnlWarning)
        Me.Controls.Add(Me.pnlAdapter0ReadAhead)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlAdapter0BiosState)
        Me.Controls.Add(Me.pnlAdapter0ContOnError)
        Me.Controls.Add(Me.pnlAdapter0FastInit)
        Me.Controls.Add(Me.pnlAdapter0AutoRebuild)
        Me.Controls.Add(Me.pnlAdapter0AutoResume)
        Me.Controls.Add(Me.pnlAdapter0DiskCoercion)
        Me.Controls.Add(Me.pnlAdapter0FactoryDefault)
        Me.Controls.Add(Me.pnlInitializeCC)
        Me.Controls.Add(Me.pnlCC)
        Me.Controls.Add(Me.pnlCCShadow)
        Me.Controls.Add(Me.pnlCCStop)
        Me.Controls.Add(Me.pnlCCStopShadow)
        Me.Controls.Add(Me.pnlCCEscape)
        Me.Controls.Add(Me.pnlCCEscapeShadow)
        Me.Controls.Add(Me.pnlPort2Info)
        Me.Controls.Add(Me.pnlPort3Info)
        Me.Controls.Add(Me.pnlPort4Info)
        Me.Controls.Add(Me.pnlPort5Info)
        Me.Controls.Add(Me.pnlFooter)
        Me.Controls.Add(Me.pnlBootableFooter)
        Me.Controls.Add(Me.pnlObjectVD)
        Me.Controls.Add(Me.pnlObjectVDs)
        Me.Controls.Add(Me.pnlObjectCheckConQ)
        Me.Controls.Add(Me.pnlViewUpdateParam)
        Me.Controls.Add(Me.pnlSelConfigArray)
        Me.Controls.Add(Me.pnlHotSpare)
        Me.Controls.Add(Me.pnlSaveConfig)
        Me.Controls.Add(Me.pnlChild)
        Me.Controls.Add(Me.pnlSlot)
        Me.Controls.Add(Me.pnlF10VD)
        Me.Controls.Add(Me.pnlf10raidselect)
        Me.Controls.Add(Me.pnlUnits)
        Me.Controls.Add(Me.pnlf10DWC)
        Me.Controls.Add(Me.pnlf10ra)
        Me.Controls.Add(Me.pnlRebuild)
        Me.KeyPreview = True
        Me.Name = "Form1"
        Me.Text = "BriroTix"
        Me.pnlManagement.ResumeLayout(False)
        Me.pnlManagement.PerformLayout()
        Me.pnlColor1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.pnlConfigure.ResumeLayout(False)
        Me.pnlConfigure.PerformLayout()
        Me.pnlColor2.ResumeLayout(False)
        Me.pnlMgtDescription.ResumeLayout(False)
        Me.pnlMgtDescription.PerformLayout()
        Me.pnlEasyConfig.ResumeLayout(False)
        Me.pnlEasyConfig.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlColor.ResumeLayout(False)
        Me.pnlExit.ResumeLayout(False)
        Me.pnlExit.PerformLayout()
        Me.pnlExitColor.ResumeLayout(False)
        Me.pnlNewConfig.ResumeLayout(False)
        Me.pnlNewConfig.PerformLayout()
        Me.pnlNewConfigColor.ResumeLayout(False)
        Me.pnlClearConfig.ResumeLayout(False)
        Me.pnlClearConfig.PerformLayout()
        Me.pnlClearColor.ResumeLayout(False)
        Me.pnlNothing.ResumeLayout(False)
        Me.pnlNothing.PerformLayout()
        Me.pnlSelectBootD.ResumeLayout(False)
        Me.pnlSelectBootD.PerformLayout()
        Me.pnlColorSelectBootable.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.pnlInitialize.ResumeLayout(False)
        Me.pnlInitialize.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.pnlInitVD0.ResumeLayout(False)
        Me.pnlInitVD0.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.pnlInitVD1.ResumeLayout(False)
        Me.pnlInitVD1.PerformLayout()
        Me.pnlInitializeQ.ResumeLayout(False)
        Me.pnlInitializeQ.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.pnlInitialize2.ResumeLayout(False)
        Me.pnlInitialize2.PerformLayout()
        Me.pnlInitQColor.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.pnlObjects.ResumeLayout(False)
        Me.pnlObjects.PerformLayout()
        Me.pnlColorObject.ResumeLayout(False)
        Me.pnlObj.ResumeLayout(False)
        Me.pnlSelAdapter.ResumeLayout(False)
        Me.pnlSelAdapter.PerformLayout()
        Me.pnlColorSelAdapter.ResumeLayout(False)
        Me.Panel23.ResumeLayout(False)
        Me.pnlAdapter0.ResumeLayout(False)
        Me.pnlAdapter0.PerformLayout()
        Me.pnlColorAdapter0.ResumeLayout(False)
        Me.pnlAdaptBlue.ResumeLayout(False)
        Me.pnlAdapter0RebuildRate.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.pnlAdapter0CheckConstRate.ResumeLayout(False)
        Me.Panel21.ResumeLayout(False)
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.pnlAdapter0FGIRate.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.pnlAdapter0BGIRate.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.pnlAdapter0DWC.ResumeLayout(False)
        Me.pnlAdapter0DWC.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.pnlWarning.ResumeLayout(False)
        Me.pnlWarning.PerformLayout()
        Me.pnlAdapter0ReadAhead.ResumeLayout(False)
        Me.pnlAdapter0ReadAhead.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel36.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlAdapter0BiosState.ResumeLayout(False)
        Me.pnlAdapter0BiosState.PerformLayout()
        Me.Panel37.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.pnlAdapter0ContOnError.ResumeLayout(False)
        Me.pnlAdapter0ContOnError.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel40.ResumeLayout(False)
        Me.pnlAdapter0FastInit.ResumeLayout(False)
        Me.pnlAdapter0FastInit.PerformLayout()
        Me.Panel41.ResumeLayout(False)
        Me.Panel42.ResumeLayout(False)
        Me.pnlAdapter0AutoRebuild.ResumeLayout(False)
        Me.pnlAdapter0AutoRebuild.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel44.ResumeLayout(False)
        Me.pnlAdapter0AutoResume.ResumeLayout(False)
        Me.pnlAdapter0AutoResume.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel46.ResumeLayout(False)
        Me.pnlAdapter0DiskCoercion.ResumeLayout(False)
        Me.pnlAdapter0DiskCoercion.PerformLayout()
        Me.pnlAdapter0FactoryDefault.ResumeLayout(False)
        Me.pnlAdapter0FactoryDefault.PerformLayout()
        Me.pnlInitializeCC.ResumeLayout(False)
        Me.pnlInitializeCC.PerformLayout()
        Me.pnlCC.ResumeLayout(False)
        Me.pnlCC.PerformLayout()
        Me.Panel47.ResumeLayout(False)
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.pnlCCVD.ResumeLayout(False)
        Me.pnlCCVD.PerformLayout()
        Me.pnlInitVD.ResumeLayout(False)
        Me.pnlInitVD.PerformLayout()
        Me.pnlCCStop.ResumeLayout(False)
        Me.Panel50.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.Panel52.ResumeLayout(False)
        Me.Panel53.ResumeLayout(False)
        Me.Panel53.PerformLayout()
        Me.pnlCCEscape.ResumeLayout(False)
        Me.Panel54.ResumeLayout(False)
        Me.Panel55.ResumeLayout(False)
        Me.Panel56.ResumeLayout(False)
        Me.Panel57.ResumeLayout(False)
        Me.Panel57.PerformLayout()
        Me.pnlPort2Info.ResumeLayout(False)
        Me.pnlPort2Info.PerformLayout()
        Me.Panel48.ResumeLayout(False)
        Me.Panel58.ResumeLayout(False)
        Me.Panel58.PerformLayout()
        Me.Panel59.ResumeLayout(False)
        Me.Panel60.ResumeLayout(False)
        Me.Panel60.PerformLayout()
        Me.pnlPort3Info.ResumeLayout(False)
        Me.pnlPort3Info.PerformLayout()
        Me.Panel61.ResumeLayout(False)
        Me.Panel62.ResumeLayout(False)
        Me.Panel62.PerformLayout()
        Me.Panel63.ResumeLayout(False)
        Me.Panel64.ResumeLayout(False)
        Me.Panel64.PerformLayout()
        Me.pnlPort4Info.ResumeLayout(False)
        Me.pnlPort4Info.PerformLayout()
        Me.Panel65.ResumeLayout(False)
        Me.Panel66.ResumeLayout(False)
        Me.Panel66.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel68.ResumeLayout(False)
        Me.Panel68.PerformLayout()
        Me.pnlPort5Info.ResumeLayout(False)
        Me.pnlPort5Info.PerformLayout()
        Me.Panel69.ResumeLayout(False)
        Me.Panel70.ResumeLayout(False)
        Me.Panel70.PerformLayout()
        Me.Panel71.ResumeLayout(False)
        Me.Panel72.ResumeLayout(False)
        Me.Panel72.PerformLayout()
        Me.pnlFooter.ResumeLayout(False)
        Me.pnlFooter.PerformLayout()
        Me.pnlBootableFooter.ResumeLayout(False)
        Me.pnlBootableFooter.PerformLayout()
        Me.pnlObjectVD.ResumeLayout(False)
        Me.pnlObjectVD.PerformLayout()
        Me.pnlColorObjectVD.ResumeLayout(False)
        Me.Panel74.ResumeLayout(False)
        Me.pnlObjectVDs.ResumeLayout(False)
        Me.pnlObjectVDs.PerformLayout()
        Me.pnlColorObjectVDs.ResumeLayout(False)
        Me.Panel75.ResumeLayout(False)
        Me.pnlObjectCheckConQ.ResumeLayout(False)
        Me.pnlObjectCheckConQ.PerformLayout()
        Me.pnlColorObjectCheckCon.ResumeLayout(False)
        Me.pnlViewUpdateParam.ResumeLayout(False)
        Me.pnlViewUpdateParam.PerformLayout()
        Me.pnlColorViewUpdateParam.ResumeLayout(False)
        Me.Panel77.ResumeLayout(False)
        Me.pnlSelConfigArray.ResumeLayout(False)
        Me.pnlSelConfigArray.PerformLayout()
        Me.Panel78.ResumeLayout(False)
        Me.Panel79.ResumeLayout(False)
        Me.Panel79.PerformLayout()
        Me.Panel80.ResumeLayout(False)
        Me.Panel81.ResumeLayout(False)
        Me.pnlHotSpare.ResumeLayout(False)
        Me.pnlHotSpare.PerformLayout()
        Me.Panel73.ResumeLayout(False)
        Me.Panel82.ResumeLayout(False)
        Me.pnlSaveConfig.ResumeLayout(False)
        Me.pnlSaveConfig.PerformLayout()
        Me.Panel83.ResumeLayout(False)
        Me.Panel84.ResumeLayout(False)
        Me.pnlChild.ResumeLayout(False)
        Me.pnlChild.PerformLayout()
        Me.Panel85.ResumeLayout(False)
        Me.Panel86.ResumeLayout(False)
        Me.Panel86.PerformLayout()
        Me.pnlSlot.ResumeLayout(False)
        Me.pnlSlot.PerformLayout()
        Me.Panel87.ResumeLayout(False)
        Me.Panel88.ResumeLayout(False)
        Me.Panel88.PerformLayout()
        Me.pnlF10VD.ResumeLayout(False)
        Me.pnlF10VD.PerformLayout()
        Me.pnlF10VDColor.ResumeLayout(False)
        Me.Panel90.ResumeLayout(False)
        Me.pnlf10raidselect.ResumeLayout(False)
        Me.Panel92.ResumeLayout(False)
        Me.Panel93.ResumeLayout(False)
        Me.pnlUnits.ResumeLayout(False)
        Me.Panel91.ResumeLayout(False)
        Me.Panel94.ResumeLayout(False)
        Me.pnlf10DWC.ResumeLayout(False)
        Me.Panel95.ResumeLayout(False)
        Me.Panel96.ResumeLayout(False)
        Me.pnlf10ra.ResumeLayout(False)
        Me.Panel97.ResumeLayout(False)
        Me.Panel98.ResumeLayout(False)
        Me.pnlRebuild.ResumeLayout(False)
        Me.pnlRebuildMenu.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel17.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub
End Class
