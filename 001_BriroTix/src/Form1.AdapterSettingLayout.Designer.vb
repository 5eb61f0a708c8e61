Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'btnAdapter0DiskCoercion
        '
        Me.btnAdapter0DiskCoercion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdapter0DiskCoercion.UseVisualStyleBackColor = True
        '
        'btnAdapter0AutoRebuild
        '
        Me.btnAdapter0AutoRebuild.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAdapter0AutoRebuild.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0AutoRebuild.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0AutoRebuild.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdapter0AutoRebuild.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdapter0AutoRebuild.ForeColor = System.Drawing.Color.Transparent
        Me.btnAdapter0AutoRebuild.Location = New System.Drawing.Point(4, 310)
        Me.btnAdapter0AutoRebuild.Name = "btnAdapter0AutoRebuild"
        Me.btnAdapter0AutoRebuild.Size = New System.Drawing.Size(381, 30)
        Me.btnAdapter0AutoRebuild.TabIndex = 27
        Me.btnAdapter0AutoRebuild.Text = "Auto Rebuild         =  "
        Me.btnAdapter0AutoRebuild.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdapter0AutoRebuild.UseVisualStyleBackColor = True
        '
        'btnAdapter0AutoResume
        '
        Me.btnAdapter0AutoResume.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAdapter0AutoResume.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0AutoResume.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0AutoResume.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdapter0AutoResume.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdapter0AutoResume.ForeColor = System.Drawing.Color.Transparent
        Me.btnAdapter0AutoResume.Location = New System.Drawing.Point(4, 344)
        Me.btnAdapter0AutoResume.Name = "btnAdapter0AutoResume"
        Me.btnAdapter0AutoResume.Size = New System.Drawing.Size(381, 30)
        Me.btnAdapter0AutoResume.TabIndex = 28
        Me.btnAdapter0AutoResume.Text = "Auto Resume          =  "
        Me.btnAdapter0AutoResume.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdapter0AutoResume.UseVisualStyleBackColor = True
        '
        'btnAdapter0FastInit
        '
        Me.btnAdapter0FastInit.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAdapter0FastInit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0FastInit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0FastInit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdapter0FastInit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdapter0FastInit.ForeColor = System.Drawing.Color.Transparent
        Me.btnAdapter0FastInit.Location = New System.Drawing.Point(4, 278)
        Me.btnAdapter0FastInit.Name = "btnAdapter0FastInit"
        Me.btnAdapter0FastInit.Size = New System.Drawing.Size(381, 30)
        Me.btnAdapter0FastInit.TabIndex = 26
        Me.btnAdapter0FastInit.Text = "Fast Init            =  "
        Me.btnAdapter0FastInit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdapter0FastInit.UseVisualStyleBackColor = True
        '
        'btnAdapter0BiosState
        '
        Me.btnAdapter0BiosState.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAdapter0BiosState.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0BiosState.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0BiosState.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdapter0BiosState.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdapter0BiosState.ForeColor = System.Drawing.Color.Transparent
        Me.btnAdapter0BiosState.Location = New System.Drawing.Point(4, 210)
        Me.btnAdapter0BiosState.Name = "btnAdapter0BiosState"
        Me.btnAdapter0BiosState.Size = New System.Drawing.Size(381, 30)
        Me.btnAdapter0BiosState.TabIndex = 24
        Me.btnAdapter0BiosState.Text = "Bios State           =  "
        Me.btnAdapter0BiosState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdapter0BiosState.UseVisualStyleBackColor = True
        '
        'btnAdapter0ContOnError
        '
        Me.btnAdapter0ContOnError.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAdapter0ContOnError.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0ContOnError.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0ContOnError.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdapter0ContOnError.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdapter0ContOnError.ForeColor = System.Drawing.Color.Transparent
        Me.btnAdapter0ContOnError.Location = New System.Drawing.Point(4, 244)
        Me.btnAdapter0ContOnError.Name = "btnAdapter0ContOnError"
        Me.btnAdapter0ContOnError.Size = New System.Drawing.Size(381, 30)
        Me.btnAdapter0ContOnError.TabIndex = 25
        Me.btnAdapter0ContOnError.Text = "Cont On Error        =  "
        Me.btnAdapter0ContOnError.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdapter0ContOnError.UseVisualStyleBackColor = True
        '
        'btnAdapter0ReadAhead
        '
        Me.btnAdapter0ReadAhead.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAdapter0ReadAhead.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0ReadAhead.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0ReadAhead.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdapter0ReadAhead.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdapter0ReadAhead.ForeColor = System.Drawing.Color.Transparent
        Me.btnAdapter0ReadAhead.Location = New System.Drawing.Point(4, 176)
        Me.btnAdapter0ReadAhead.Name = "btnAdapter0ReadAhead"
        Me.btnAdapter0ReadAhead.Size = New System.Drawing.Size(381, 30)
        Me.btnAdapter0ReadAhead.TabIndex = 23
        Me.btnAdapter0ReadAhead.Text = "Read Ahead           =  "
        Me.btnAdapter0ReadAhead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdapter0ReadAhead.UseVisualStyleBackColor = True
        '
        'btnAdapter0BGI
        '
        Me.btnAdapter0BGI.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAdapter0BGI.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0BGI.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0BGI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdapter0BGI.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdapter0BGI.ForeColor = System.Drawing.Color.Transparent
        Me.btnAdapter0BGI.Location = New System.Drawing.Point(4, 108)
        Me.btnAdapter0BGI.Name = "btnAdapter0BGI"
        Me.btnAdapter0BGI.Size = New System.Drawing.Size(381, 30)
        Me.btnAdapter0BGI.TabIndex = 21
        Me.btnAdapter0BGI.Text = "BGI Rate             =  "
        Me.btnAdapter0BGI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdapter0BGI.UseVisualStyleBackColor = True
        '
        'btnAdapter0DiskWC
        '
        Me.btnAdapter0DiskWC.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAdapter0DiskWC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0DiskWC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0DiskWC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdapter0DiskWC.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdapter0DiskWC.ForeColor = System.Drawing.Color.Transparent
        Me.btnAdapter0DiskWC.Location = New System.Drawing.Point(4, 142)
        Me.btnAdapter0DiskWC.Name = "btnAdapter0DiskWC"
        Me.btnAdapter0DiskWC.Size = New System.Drawing.Size(381, 30)
        Me.btnAdapter0DiskWC.TabIndex = 22
        Me.btnAdapter0DiskWC.Text = "Disk WC              =  "
        Me.btnAdapter0DiskWC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdapter0DiskWC.UseVisualStyleBackColor = True
        '
        'btnAdapter0FGI
        '
        Me.btnAdapter0FGI.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAdapter0FGI.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0FGI.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0FGI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdapter0FGI.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdapter0FGI.ForeColor = System.Drawing.Color.Transparent
        Me.btnAdapter0FGI.Location = New System.Drawing.Point(4, 76)
        Me.btnAdapter0FGI.Name = "btnAdapter0FGI"
        Me.btnAdapter0FGI.Size = New System.Drawing.Size(381, 30)
        Me.btnAdapter0FGI.TabIndex = 20
        Me.btnAdapter0FGI.Text = "FGI Rate             =  "
        Me.btnAdapter0FGI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdapter0FGI.UseVisualStyleBackColor = True
        '
        'btnAdapter0RebuildRate
        '
        Me.btnAdapter0RebuildRate.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAdapter0RebuildRate.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0RebuildRate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0RebuildRate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdapter0RebuildRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdapter0RebuildRate.ForeColor = System.Drawing.Color.Transparent
        Me.btnAdapter0RebuildRate.Location = New System.Drawing.Point(4, 12)
        Me.btnAdapter0RebuildRate.Name = "btnAdapter0RebuildRate"
        Me.btnAdapter0RebuildRate.Size = New System.Drawing.Size(381, 30)
        Me.btnAdapter0RebuildRate.TabIndex = 5
        Me.btnAdapter0RebuildRate.Text = "Rebuild Rate         =  " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnAdapter0RebuildRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdapter0RebuildRate.UseVisualStyleBackColor = True
        '
        'btnAdapter0ChkConst
        '
        Me.btnAdapter0ChkConst.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAdapter0ChkConst.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0ChkConst.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAdapter0ChkConst.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdapter0ChkConst.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdapter0ChkConst.ForeColor = System.Drawing.Color.Transparent
        Me.btnAdapter0ChkConst.Location = New System.Drawing.Point(4, 44)
        Me.btnAdapter0ChkConst.Name = "btnAdapter0ChkConst"
        Me.btnAdapter0ChkConst.Size = New System.Drawing.Size(381, 30)
        Me.btnAdapter0ChkConst.TabIndex = 6
        Me.btnAdapter0ChkConst.Text = "Chk Const Rate       =  "
        Me.btnAdapter0ChkConst.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAdapter0ChkConst.UseVisualStyleBackColor = True
        '
        'pnlAdapter0RebuildRate
        '
        Me.pnlAdapter0RebuildRate.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlAdapter0RebuildRate.Controls.Add(Me.Panel14)
        Me.pnlAdapter0RebuildRate.Location = New System.Drawing.Point(121, 337)
        Me.pnlAdapter0RebuildRate.Name = "pnlAdapter0RebuildRate"
        Me.pnlAdapter0RebuildRate.Size = New System.Drawing.Size(599, 92)
        Me.pnlAdapter0RebuildRate.TabIndex = 23
        Me.pnlAdapter0RebuildRate.Visible = False
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.Yellow
        Me.Panel14.Controls.Add(Me.Panel22)
        Me.Panel14.Location = New System.Drawing.Point(6, 7)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(587, 80)
        Me.Panel14.TabIndex = 19
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel22.Controls.Add(Me.Label17)
        Me.Panel22.Controls.Add(Me.Panel24)
        Me.Panel22.Location = New System.Drawing.Point(4, 4)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(579, 72)
        Me.Panel22.TabIndex = 15
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Silver
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label17.Location = New System.Drawing.Point(3, 26)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(338, 29)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Enter Rebuild Rate (0-100%):  "
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.Silver
        Me.Panel24.Controls.Add(Me.txtRebuild)
        Me.Panel24.Location = New System.Drawing.Point(2, 14)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(561, 44)
        Me.Panel24.TabIndex = 22
        '
        'txtRebuild
        '
        Me.txtRebuild.BackColor = System.Drawing.Color.Silver
        Me.txtRebuild.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRebuild.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebuild.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtRebuild.Location = New System.Drawing.Point(372, 12)
        Me.txtRebuild.Name = "txtRebuild"
        Me.txtRebuild.Size = New System.Drawing.Size(100, 28)
        Me.txtRebuild.TabIndex = 0
        Me.txtRebuild.Text = "50"
        '
        'pnlAdapter0CheckConstRate
        '
        Me.pnlAdapter0CheckConstRate.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlAdapter0CheckConstRate.Controls.Add(Me.Panel21)
        Me.pnlAdapter0CheckConstRate.Location = New System.Drawing.Point(121, 337)
        Me.pnlAdapter0CheckConstRate.Name = "pnlAdapter0CheckConstRate"
        Me.pnlAdapter0CheckConstRate.Size = New System.Drawing.Size(599, 92)
        Me.pnlAdapter0CheckConstRate.TabIndex = 24
        Me.pnlAdapter0CheckConstRate.Visible = False
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.Yellow
        Me.Panel21.Controls.Add(Me.Panel25)
        Me.Panel21.Location = New System.Drawing.Point(6, 7)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(587, 80)
        Me.Panel21.TabIndex = 19
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel25.Controls.Add(Me.Label29)
        Me.Panel25.Controls.Add(Me.Panel26)
        Me.Panel25.Location = New System.Drawing.Point(4, 4)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(579, 72)
        Me.Panel25.TabIndex = 15
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Silver
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label29.Location = New System.Drawing.Point(3, 26)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(384, 29)
        Me.Label29.TabIndex = 21
        Me.Label29.Text = "Enter CheckConst Rate (0-100%):  "
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.Silver
        Me.Panel26.Controls.Add(Me.txtCheckConst)
        Me.Panel26.Location = New System.Drawing.Point(2, 14)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(561, 44)
        Me.Panel26.TabIndex = 22
        '
        'txtCheckConst
        '
        Me.txtCheckConst.BackColor = System.Drawing.Color.Silver
        Me.txtCheckConst.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCheckConst.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheckConst.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtCheckConst.Location = New System.Drawing.Point(410, 12)
        Me.txtCheckConst.Name = "txtCheckConst"
        Me.txtCheckConst.Size = New System.Drawing.Size(100, 28)
        Me.txtCheckConst.TabIndex = 0
        Me.txtCheckConst.Text = "50"
        '
        'pnlAdapter0FGIRate
        '
        Me.pnlAdapter0FGIRate.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlAdapter0FGIRate.Controls.Add(Me.Panel27)
        Me.pnlAdapter0FGIRate.Location = New System.Drawing.Point(121, 337)
        Me.pnlAdapter0FGIRate.Name = "pnlAdapter0FGIRate"
        Me.pnlAdapter0FGIRate.Size = New System.Drawing.Size(599, 92)
        Me.pnlAdapter0FGIRate.TabIndex = 25
        Me.pnlAdapter0FGIRate.Visible = False
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.Yellow
        Me.Panel27.Controls.Add(Me.Panel28)
        Me.Panel27.Location = New System.Drawing.Point(6, 7)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(587, 80)
        Me.Panel27.TabIndex = 19
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel28.Controls.Add(Me.Label30)
        Me.Panel28.Controls.Add(Me.Panel29)
        Me.Panel28.Location = New System.Drawing.Point(4, 4)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(579, 72)
        Me.Panel28.TabIndex = 15
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Silver
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label30.Location = New System.Drawing.Point(3, 26)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(293, 29)
        Me.Label30.TabIndex = 21
        Me.Label30.Text = "Enter FGI Rate (0-100%):  "
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.Silver
        Me.Panel29.Controls.Add(Me.txtFGI)
        Me.Panel29.Location = New System.Drawing.Point(2, 14)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(561, 44)
        Me.Panel29.TabIndex = 22
        '
        'txtFGI
        '
        Me.txtFGI.BackColor = System.Drawing.Color.Silver
        Me.txtFGI.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFGI.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFGI.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtFGI.Location = New System.Drawing.Point(326, 12)
        Me.txtFGI.Name = "txtFGI"
        Me.txtFGI.Size = New System.Drawing.Size(100, 28)
        Me.txtFGI.TabIndex = 0
        Me.txtFGI.Text = "50"
        '
        'pnlAdapter0BGIRate
        '
        Me.pnlAdapter0BGIRate.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlAdapter0BGIRate.Controls.Add(Me.Panel30)
        Me.pnlAdapter0BGIRate.Location = New System.Drawing.Point(121, 337)
        Me.pnlAdapter0BGIRate.Name = "pnlAdapter0BGIRate"
        Me.pnlAdapter0BGIRate.Size = New System.Drawing.Size(599, 92)
        Me.pnlAdapter0BGIRate.TabIndex = 26
        Me.pnlAdapter0BGIRate.Visible = False
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.Yellow
        Me.Panel30.Controls.Add(Me.Panel31)
        Me.Panel30.Location = New System.Drawing.Point(6, 7)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(587, 80)
        Me.Panel30.TabIndex = 19
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel31.Controls.Add(Me.Label31)
        Me.Panel31.Controls.Add(Me.Panel32)
        Me.Panel31.Location = New System.Drawing.Point(4, 4)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(579, 72)
        Me.Panel31.TabIndex = 15
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Silver
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label31.Location = New System.Drawing.Point(3, 26)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(294, 29)
        Me.Label31.TabIndex = 21
        Me.Label31.Text = "Enter BGI Rate (0-100%):  "
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.Silver
        Me.Panel32.Controls.Add(Me.txtBGI)
        Me.Panel32.Location = New System.Drawing.Point(2, 14)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(561, 44)
        Me.Panel32.TabIndex = 22
        '
        'txtBGI
        '
        Me.txtBGI.BackColor = System.Drawing.Color.Silver
        Me.txtBGI.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBGI.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBGI.ForeColor = System.Drawing.Color.MediumBlue
        Me.txtBGI.Location = New System.Drawing.Point(326, 12)
        Me.txtBGI.Name = "txtBGI"
        Me.txtBGI.Size = New System.Drawing.Size(100, 28)
        Me.txtBGI.TabIndex = 0
        Me.txtBGI.Text = "50"
        '
        'pnlAdapter0DWC
        '
        Me.pnlAdapter0DWC.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlAdapter0DWC.Controls.Add(Me.Label32)
        Me.pnlAdapter0DWC.Controls.Add(Me.Panel33)
        Me.pnlAdapter0DWC.Location = New System.Drawing.Point(653, 286)
        Me.pnlAdapter0DWC.Name = "pnlAdapter0DWC"
        Me.pnlAdapter0DWC.Size = New System.Drawing.Size(247, 137)
        Me.pnlAdapter0DWC.TabIndex = 20
        Me.pnlAdapter0DWC.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Yellow
        Me.Label32.Location = New System.Drawing.Point(52, 12)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(159, 29)
        Me.Label32.TabIndex = 4
        Me.Label32.Text = "Change DWC"
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.Yellow
        Me.Panel33.Controls.Add(Me.Panel34)
        Me.Panel33.Location = New System.Drawing.Point(6, 21)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(235, 111)
        Me.Panel33.TabIndex = 19
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel34.Controls.Add(Me.btnDWCOn)
        Me.Panel34.Controls.Add(Me.btnDWCOff)
        Me.Panel34.Location = New System.Drawing.Point(4, 4)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(227, 103)
        Me.Panel34.TabIndex = 15
        '
        'btnDWCOn
        '
        Me.btnDWCOn.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnDWCOn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnDWCOn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnDWCOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDWCOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDWCOn.ForeColor = System.Drawing.Color.Transparent
        Me.btnDWCOn.Location = New System.Drawing.Point(24, 56)
        Me.btnDWCOn.Name = "btnDWCOn"
        Me.btnDWCOn.Size = New System.Drawing.Size(175, 34)
        Me.btnDWCOn.TabIndex = 5
        Me.btnDWCOn.Text = "On"
        Me.btnDWCOn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDWCOn.UseVisualStyleBackColor = True
        '
        'btnDWCOff
        '
        Me.btnDWCOff.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnDWCOff.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnDWCOff.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnDWCOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDWCOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDWCOff.ForeColor = System.Drawing.Color.Transparent
        Me.btnDWCOff.Location = New System.Drawing.Point(24, 18)
        Me.btnDWCOff.Name = "btnDWCOff"
        Me.btnDWCOff.Size = New System.Drawing.Size(175, 34)
        Me.btnDWCOff.TabIndex = 6
        Me.btnDWCOff.Text = "Off"
        Me.btnDWCOff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDWCOff.UseVisualStyleBackColor = True
        '
        'pnlWarning
        '
        Me.pnlWarning.AutoSize = True
        Me.pnlWarning.BackColor = System.Drawing.Color.LightSeaGreen
        Me.pnlWarning.Controls.Add(Me.Label33)
        Me.pnlWarning.Controls.Add(Me.Label34)
        Me.pnlWarning.Location = New System.Drawing.Point(312, 562)
        Me.pnlWarning.Name = "pnlWarning"
        Me.pnlWarning.Size = New System.Drawing.Size(610, 125)
        Me.pnlWarning.TabIndex = 27
        Me.pnlWarning.Visible = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Yellow
        Me.Label33.Location = New System.Drawing.Point(176, 67)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(276, 25)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Press Any Key To Continue"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Yellow
        Me.Label34.Location = New System.Drawing.Point(42, 32)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(560, 25)
        Me.Label34.TabIndex = 3
        Me.Label34.Text = "Warning! This May Result In Data Lost When Power Fails"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlAdapter0ReadAhead
        '
        Me.pnlAdapter0ReadAhead.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlAdapter0ReadAhead.Controls.Add(Me.Label35)
        Me.pnlAdapter0ReadAhead.Controls.Add(Me.Panel35)
        Me.pnlAdapter0ReadAhead.Location = New System.Drawing.Point(653, 392)
        Me.pnlAdapter0ReadAhead.Name = "pnlAdapter0ReadAhead"
        Me.pnlAdapter0ReadAhead.Size = New System.Drawing.Size(309, 137)
        Me.pnlAdapter0ReadAhead.TabIndex = 28
        Me.pnlAdapter0ReadAhead.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Yellow
        Me.Label35.Location = New System.Drawing.Point(52, 12)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(236, 29)
        Me.Label35.TabIndex = 4
        Me.Label35.Text = "Change Read Ahead"
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.Yellow
        Me.Panel35.Controls.Add(Me.Panel36)
        Me.Panel35.Location = New System.Drawing.Point(6, 21)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(297, 111)
        Me.Panel35.TabIndex = 19
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel36.Controls.Add(Me.btnReadAheadOn)
        Me.Panel36.Controls.Add(Me.btnReadAheadOff)
        Me.Panel36.Location = New System.Drawing.Point(4, 4)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(289, 103)
        Me.Panel36.TabIndex = 15
        '
        'btnReadAheadOn
        '
        Me.btnReadAheadOn.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnReadAheadOn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnReadAheadOn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnReadAheadOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReadAheadOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReadAheadOn.ForeColor = System.Drawing.Color.Transparent
        Me.btnReadAheadOn.Location = New System.Drawing.Point(20, 55)
        Me.btnReadAheadOn.Name = "btnReadAheadOn"
        Me.btnReadAheadOn.Size = New System.Drawing.Size(237, 35)
        Me.btnReadAheadOn.TabIndex = 5
        Me.btnReadAheadOn.Text = "On"
        Me.btnReadAheadOn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReadAheadOn.UseVisualStyleBackColor = True
        '
        'btnReadAheadOff
        '
        Me.btnReadAheadOff.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnReadAheadOff.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnReadAheadOff.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnReadAheadOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReadAheadOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReadAheadOff.ForeColor = System.Drawing.Color.Transparent
        Me.btnReadAheadOff.Location = New System.Drawing.Point(20, 17)
        Me.btnReadAheadOff.Name = "btnReadAheadOff"
        Me.btnReadAheadOff.Size = New System.Drawing.Size(237, 35)
        Me.btnReadAheadOff.TabIndex = 6
        Me.btnReadAheadOff.Text = "Off"
        Me.btnReadAheadOff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReadAheadOff.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(315, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(622, 25)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Embedded RAID II Configuration Utility    Ver. C.05 Oct 26, 2011"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(472, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(309, 25)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "BIOS Version   A.11.01061105I"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkRed
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Location = New System.Drawing.Point(-1, -1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1269, 67)
        Me.Panel1.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Snow
        Me.Label23.Location = New System.Drawing.Point(141, 19)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(65, 29)
        Me.Label23.TabIndex = 4
        Me.Label23.Text = "boot"
        Me.Label23.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Snow
        Me.Label22.Location = New System.Drawing.Point(29, 19)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(106, 29)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Label22"
        Me.Label22.Visible = False
        '
        'pnlAdapter0BiosState
        '
        Me.pnlAdapter0BiosState.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlAdapter0BiosState.Controls.Add(Me.Label36)
        Me.pnlAdapter0BiosState.Controls.Add(Me.Panel37)
        Me.pnlAdapter0BiosState.Location = New System.Drawing.Point(653, 286)
        Me.pnlAdapter0BiosState.Name = "pnlAdapter0BiosState"
        Me.pnlAdapter0BiosState.Size = New System.Drawing.Size(309, 137)
        Me.pnlAdapter0BiosState.TabIndex = 29
        Me.pnlAdapter0BiosState.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Yellow
        Me.Label36.Location = New System.Drawing.Point(54, 12)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(206, 29)
        Me.Label36.TabIndex = 4
        Me.Label36.Text = "Change BiosState"
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.Color.Yellow
        Me.Panel37.Controls.Add(Me.Panel38)
        Me.Panel37.Location = New System.Drawing.Point(6, 21)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(297, 111)
        Me.Panel37.TabIndex = 19
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel38.Controls.Add(Me.btnBiosStateDisable)
        Me.Panel38.Controls.Add(Me.btnBiosStateEnable)
        Me.Panel38.Location = New System.Drawing.Point(4, 4)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(289, 103)
        Me.Panel38.TabIndex = 15
        '
        'btnBiosStateDisable
        '
        Me.btnBiosStateDisable.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnBiosStateDisable.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnBiosStateDisable.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnBiosStateDisable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBiosStateDisable.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBiosStateDisable.ForeColor = System.Drawing.Color.Transparent
        Me.btnBiosStateDisable.Location = New System.Drawing.Point(20, 55)
        Me.btnBiosStateDisable.Name = "btnBiosStateDisable"
        Me.btnBiosStateDisable.Size = New System.Drawing.Size(237, 35)
        Me.btnBiosStateDisable.TabIndex = 5
        Me.btnBiosStateDisable.Text = "Disable"
        Me.btnBiosStateDisable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBiosStateDisable.UseVisualStyleBackColor = True
        '
        'btnBiosStateEnable
        '
        Me.btnBiosStateEnable.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnBiosStateEnable.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnBiosStateEnable.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnBiosStateEnable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBiosStateEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBiosStateEnable.ForeColor = System.Drawing.Color.Transparent
        Me.btnBiosStateEnable.Location = New System.Drawing.Point(20, 17)
        Me.btnBiosStateEnable.Name = "btnBiosStateEnable"
        Me.btnBiosStateEnable.Size = New System.Drawing.Size(237, 35)
        Me.btnBiosStateEnable.TabIndex = 6
        Me.btnBiosStateEnable.Text = "Enable"
        Me.btnBiosStateEnable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBiosStateEnable.UseVisualStyleBackColor = True
        '
        'pnlAdapter0ContOnError
        '
        Me.pnlAdapter0ContOnError.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlAdapter0ContOnError.Controls.Add(Me.Label37)
        Me.pnlAdapter0ContOnError.Controls.Add(Me.Panel39)
        Me.pnlAdapter0ContOnError.Location = New System.Drawing.Point(653, 286)
        Me.pnlAdapter0ContOnError.Name = "pnlAdapter0ContOnError"
        Me.pnlAdapter0ContOnError.Size = New System.Drawing.Size(309, 137)
        Me.pnlAdapter0ContOnError.TabIndex = 30
        Me.pnlAdapter0ContOnError.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Yellow
        Me.Label37.Location = New System.Drawing.Point(42, 12)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(239, 29)
        Me.Label37.TabIndex = 4
        Me.Label37.Text = "Change ContOnError"
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.Color.Yellow
        Me.Panel39.Controls.Add(Me.Panel40)
        Me.Panel39.Location = New System.Drawing.Point(6, 21)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(297, 111)
        Me.Panel39.TabIndex = 19
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel40.Controls.Add(Me.btnContOnErrorNo)
        Me.Panel40.Controls.Add(Me.btnContOnErrorYes)
        Me.Panel40.Location = New System.Drawing.Point(4, 4)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(289, 103)
        Me.Panel40.TabIndex = 15
        '
        'btnContOnErrorNo
        '
        Me.btnContOnErrorNo.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnContOnErrorNo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnContOnErrorNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnContOnErrorNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContOnErrorNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContOnErrorNo.ForeColor = System.Drawing.Color.Transparent
        Me.btnContOnErrorNo.Location = New System.Drawing.Point(20, 55)
        Me.btnContOnErrorNo.Name = "btnContOnErrorNo"
        Me.btnContOnErrorNo.Size = New System.Drawing.Size(237, 35)
        Me.btnContOnErrorNo.TabIndex = 5
        Me.btnContOnErrorNo.Text = "No"
        Me.btnContOnErrorNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnContOnErrorNo.UseVisualStyleBackColor = True
        '
        'btnContOnErrorYes
        '
        Me.btnContOnErrorYes.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnContOnErrorYes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnContOnErrorYes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnContOnErrorYes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContOnErrorYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContOnErrorYes.ForeColor = System.Drawing.Color.Transparent
        Me.btnContOnErrorYes.Location = New System.Drawing.Point(20, 17)
        Me.btnContOnErrorYes.Name = "btnContOnErrorYes"
        Me.btnContOnErrorYes.Size = New System.Drawing.Size(237, 35)
        Me.btnContOnErrorYes.TabIndex = 6
        Me.btnContOnErrorYes.Text = "Yes"
        Me.btnContOnErrorYes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnContOnErrorYes.UseVisualStyleBackColor = True
        '
        'pnlAdapter0FastInit
        '
        Me.pnlAdapter0FastInit.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlAdapter0FastInit.Controls.Add(Me.Label38)
        Me.pnlAdapter0FastInit.Controls.Add(Me.Panel41)
        Me.pnlAdapter0FastInit.Location = New System.Drawing.Point(653, 286)
        Me.pnlAdapter0FastInit.Name = "pnlAdapter0FastInit"
        Me.pnlAdapter0FastInit.Size = New System.Drawing.Size(309, 137)
        Me.pnlAdapter0FastInit.TabIndex = 30
        Me.pnlAdapter0FastInit.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Yellow
        Me.Label38.Location = New System.Drawing.Point(56, 12)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(180, 29)
        Me.Label38.TabIndex = 4
        Me.Label38.Text = "Change FastInit"
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.Yellow
        Me.Panel41.Controls.Add(Me.Panel42)
        Me.Panel41.Location = New System.Drawing.Point(6, 21)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(297, 111)
        Me.Panel41.TabIndex = 19
        '
        'Panel42
        '
        Me.Panel42.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel42.Controls.Add(Me.btnFastInitEnable)
        Me.Panel42.Controls.Add(Me.btnFastInitDisable)
        Me.Panel42.Location = New System.Drawing.Point(4, 4)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(289, 103)
        Me.Panel42.TabIndex = 15
        '
        'btnFastInitEnable
        '
        Me.btnFastInitEnable.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnFastInitEnable.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnFastInitEnable.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnFastInitEnable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFastInitEnable.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFastInitEnable.ForeColor = System.Drawing.Color.Transparent
        Me.btnFastInitEnable.Location = New System.Drawing.Point(20, 55)
        Me.btnFastInitEnable.Name = "btnFastInitEnable"
        Me.btnFastInitEnable.Size = New System.Drawing.Size(237, 35)
        Me.btnFastInitEnable.TabIndex = 5
        Me.btnFastInitEnable.Text = "Enable"
        Me.btnFastInitEnable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFastInitEnable.UseVisualStyleBackColor = True
        '
        'btnFastInitDisable
        '
        Me.btnFastInitDisable.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnFastInitDisable.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnFastInitDisable.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnFastInitDisable.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFastInitDisable.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFastInitDisable.ForeColor = System.Drawing.Color.Transparent
        Me.btnFastInitDisable.Location = New System.Drawing.Point(20, 17)
        Me.btnFastInitDisable.Name = "btnFastInitDisable"
        Me.btnFastInitDisable.Size = New System.Drawing.Size(237, 35)
        Me.btnFastInitDisable.TabIndex = 6
        Me.btnFastInitDisable.Text = "Disable"
        Me.btnFastInitDisable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFastInitDisable.UseVisualStyleBackColor = True
        '
        'pnlAdapter0AutoRebuild
        '
        Me.pnlAdapter0AutoRebuild.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlAdapter0AutoRebuild.Controls.Add(Me.Label39)
        Me.pnlAdapter0AutoRebuild.Controls.Add(Me.Panel43)
        Me.pnlAdapter0AutoRebuild.Location = New System.Drawing.Point(653, 286)
        Me.pnlAdapter0AutoRebuild.Name = "pnlAdapter0AutoRebuild"
        Me.pnlAdapter0AutoRebuild.Size = New System.Drawing.Size(309, 137)
        Me.pnlAdapter0AutoRebuild.TabIndex = 31
        Me.pnlAdapter0AutoRebuild.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Yellow
        Me.Label39.Location = New System.Drawing.Point(35, 12)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(241, 29)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "Change Auto Rebuild"
        '
        'Panel43
        '
        Me.Panel43.BackColor = System.Drawing.Color.Yellow
        Me.Panel43.Controls.Add(Me.Panel44)
        Me.Panel43.Location = New System.Drawing.Point(6, 21)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(297, 111)
        Me.Panel43.TabIndex = 19
        '
        'Panel44
        '
        Me.Panel44.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel44.Controls.Add(Me.btnAutoRebuildOn)
        Me.Panel44.Controls.Add(Me.btnAutoRebuildOff)
        Me.Panel44.Location = New System.Drawing.Point(4, 4)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(289, 103)
        Me.Panel44.TabIndex = 15
        '
        'btnAutoRebuildOn
        '
        Me.btnAutoRebuildOn.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAutoRebuildOn.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAutoRebuildOn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAutoRebuildOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAutoRebuildOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAutoRebuildOn.ForeColor = System.Drawing.Color.Transparent
        Me.btnAutoRebuildOn.Location = New System.Drawing.Point(20, 55)
        Me.btnAutoRebuildOn.Name = "btnAutoRebuildOn"
        Me.btnAutoRebuildOn.Size = New System.Drawing.Size(237, 35)
        Me.btnAutoRebuildOn.TabIndex = 5
        Me.btnAutoRebuildOn.Text = "On"
        Me.btnAutoRebuildOn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAutoRebuildOn.UseVisualStyleBackColor = True
        '
        'btnAutoRebuildOff
        '
        Me.btnAutoRebuildOff.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        Me.btnAutoRebuildOff.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnAutoRebuildOff.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.btnAutoRebuildOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAutoRebuildOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAutoRebuildOff.ForeColor = System.Drawing.Color.Transparent
        Me.btnAutoRebuildOff.Location = New System.Drawing.Point(20, 17)
        Me.btnAutoRebuildOff.Name = "btnAutoRebuildOff"
        Me.btnAutoRebuildOff.Size = New System.Drawing.Size(237, 35)
        Me.btnAutoRebuildOff.TabIndex = 6
        Me.btnAutoRebuildOff.Text = "Off"
        Me.btnAutoRebuildOff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAutoRebuildOff.UseVisualStyleBackColor = True
        '
        'pnlAdapter0AutoResume
        '
        Me.pnlAdapter0AutoResume.BackColor = System.Drawing.Color.MediumBlue
        Me.pnlAdapter0AutoResume.Controls.Add(Me.Label40)
        Me.pnlAdapter0AutoResume.Controls.Add(Me.Panel45)
        Me.pnlAdapter0AutoResume.Location = New System.Drawing.Point(653, 286)
        Me.pnlAdapter0AutoResume.Name = "pnlAdapter0AutoResume"
        Me.pnlAdapter0AutoResume.Size = New System.Drawing.Size(309, 137)
        Me.pnlAdapter0AutoResume.TabIndex = 32
        Me.pnlAdapter0AutoResume.Visible = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Yellow
        Me.Label40.Location = New System.Drawing.Point(48, 12)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(241, 29)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "Change AutoResume"
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.Color.Yellow
        Me.Panel45.Controls.Add(Me.Panel46)
        Me.Panel45.Location = New System.Drawing.Point(6, 21)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(297, 111)
        Me.Panel45.TabIndex = 19
        '
        'Panel46
        '
        Me.Panel46.BackColor = System.Drawing.Color.MediumBlue
        Me.Panel46.Controls.Add(Me.btnAutoResumeEnable)
    End Sub

End Class
