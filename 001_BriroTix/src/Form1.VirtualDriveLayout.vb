Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        pnlObjectVD.Visible = False
        lblObjectVDNumber.AutoSize = True
        lblObjectVDNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblObjectVDNumber.ForeColor = System.Drawing.Color.Yellow
        lblObjectVDNumber.Location = New System.Drawing.Point(197, 6)
        lblObjectVDNumber.Name = "lblObjectVDNumber"
        lblObjectVDNumber.Size = New System.Drawing.Size(26, 29)
        lblObjectVDNumber.TabIndex = 9
        lblObjectVDNumber.Text = "1"
        '
        'lblObjectVD
        '
        lblObjectVD.AutoSize = True
        lblObjectVD.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblObjectVD.ForeColor = System.Drawing.Color.Yellow
        lblObjectVD.Location = New System.Drawing.Point(47, 6)
        lblObjectVD.Name = "lblObjectVD"
        lblObjectVD.Size = New System.Drawing.Size(182, 29)
        lblObjectVD.TabIndex = 3
        lblObjectVD.Text = "Virtual Drives(  )"
        '
        'pnlColorObjectVD
        '
        pnlColorObjectVD.BackColor = System.Drawing.Color.Yellow
        pnlColorObjectVD.Controls.Add(Panel74)
        pnlColorObjectVD.Location = New System.Drawing.Point(11, 18)
        pnlColorObjectVD.Name = "pnlColorObjectVD"
        pnlColorObjectVD.Size = New System.Drawing.Size(299, 108)
        pnlColorObjectVD.TabIndex = 17
        '
        'Panel74
        '
        Panel74.BackColor = System.Drawing.Color.MediumBlue
        Panel74.Controls.Add(btnObjectVD1)
        Panel74.Controls.Add(btnObjectVD0)
        Panel74.Location = New System.Drawing.Point(4, 4)
        Panel74.Name = "Panel74"
        Panel74.Size = New System.Drawing.Size(291, 100)
        Panel74.TabIndex = 15
        '
        'btnObjectVD1
        '
        btnObjectVD1.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnObjectVD1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnObjectVD1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnObjectVD1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnObjectVD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnObjectVD1.ForeColor = System.Drawing.Color.White
        btnObjectVD1.Location = New System.Drawing.Point(8, 53)
        btnObjectVD1.Name = "btnObjectVD1"
        btnObjectVD1.Size = New System.Drawing.Size(268, 34)
        btnObjectVD1.TabIndex = 8
        btnObjectVD1.Text = "Virtual Drive 1"
        btnObjectVD1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnObjectVD1.UseVisualStyleBackColor = True
        '
        'btnObjectVD0
        '
        btnObjectVD0.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnObjectVD0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnObjectVD0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnObjectVD0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnObjectVD0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnObjectVD0.ForeColor = System.Drawing.Color.White
        btnObjectVD0.Location = New System.Drawing.Point(8, 13)
        btnObjectVD0.Name = "btnObjectVD0"
        btnObjectVD0.Size = New System.Drawing.Size(268, 34)
        btnObjectVD0.TabIndex = 7
        btnObjectVD0.Text = "Virtual Drive 0"
        btnObjectVD0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnObjectVD0.UseVisualStyleBackColor = True
        '
        'pnlObjectVDs
        '
        pnlObjectVDs.BackColor = System.Drawing.Color.MediumBlue
        pnlObjectVDs.Controls.Add(lblObjectVDsNumber)
        pnlObjectVDs.Controls.Add(lblObjectVDs)
        pnlObjectVDs.Controls.Add(pnlColorObjectVDs)
        pnlObjectVDs.Location = New System.Drawing.Point(361, 326)
        pnlObjectVDs.Name = "pnlObjectVDs"
        pnlObjectVDs.Size = New System.Drawing.Size(400, 195)
        pnlObjectVDs.TabIndex = 49
        pnlObjectVDs.Visible = False
        '
        'lblObjectVDsNumber
        '
        lblObjectVDsNumber.AutoSize = True
        lblObjectVDsNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblObjectVDsNumber.ForeColor = System.Drawing.Color.Yellow
        lblObjectVDsNumber.Location = New System.Drawing.Point(248, 8)
        lblObjectVDsNumber.Name = "lblObjectVDsNumber"
        lblObjectVDsNumber.Size = New System.Drawing.Size(26, 29)
        lblObjectVDsNumber.TabIndex = 9
        lblObjectVDsNumber.Text = "0"
        '
        'lblObjectVDs
        '
        lblObjectVDs.AutoSize = True
        lblObjectVDs.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblObjectVDs.ForeColor = System.Drawing.Color.Yellow
        lblObjectVDs.Location = New System.Drawing.Point(104, 8)
        lblObjectVDs.Name = "lblObjectVDs"
        lblObjectVDs.Size = New System.Drawing.Size(154, 29)
        lblObjectVDs.TabIndex = 3
        lblObjectVDs.Text = "Virtual Drive  "
        '
        'pnlColorObjectVDs
        '
        pnlColorObjectVDs.BackColor = System.Drawing.Color.Yellow
        pnlColorObjectVDs.Controls.Add(Panel75)
        pnlColorObjectVDs.Location = New System.Drawing.Point(10, 18)
        pnlColorObjectVDs.Name = "pnlColorObjectVDs"
        pnlColorObjectVDs.Size = New System.Drawing.Size(380, 163)
        pnlColorObjectVDs.TabIndex = 17
        '
        'Panel75
        '
        Panel75.BackColor = System.Drawing.Color.MediumBlue
        Panel75.Controls.Add(btnObjectViewUpdateParam)
        Panel75.Controls.Add(btnObjectCheckCon)
        Panel75.Controls.Add(btnObjectInitialize)
        Panel75.Location = New System.Drawing.Point(4, 4)
        Panel75.Name = "Panel75"
        Panel75.Size = New System.Drawing.Size(372, 155)
        Panel75.TabIndex = 15
        '
        'btnObjectViewUpdateParam
        '
        btnObjectViewUpdateParam.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnObjectViewUpdateParam.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnObjectViewUpdateParam.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnObjectViewUpdateParam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnObjectViewUpdateParam.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnObjectViewUpdateParam.ForeColor = System.Drawing.Color.White
        btnObjectViewUpdateParam.Location = New System.Drawing.Point(7, 103)
        btnObjectViewUpdateParam.Name = "btnObjectViewUpdateParam"
        btnObjectViewUpdateParam.Size = New System.Drawing.Size(345, 34)
        btnObjectViewUpdateParam.TabIndex = 9
        btnObjectViewUpdateParam.Text = "View/Update Parameters"
        btnObjectViewUpdateParam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnObjectViewUpdateParam.UseVisualStyleBackColor = True
        '
        'btnObjectCheckCon
        '
        btnObjectCheckCon.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnObjectCheckCon.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnObjectCheckCon.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnObjectCheckCon.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnObjectCheckCon.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnObjectCheckCon.ForeColor = System.Drawing.Color.White
        btnObjectCheckCon.Location = New System.Drawing.Point(7, 63)
        btnObjectCheckCon.Name = "btnObjectCheckCon"
        btnObjectCheckCon.Size = New System.Drawing.Size(345, 34)
        btnObjectCheckCon.TabIndex = 8
        btnObjectCheckCon.Text = "Check Consistency"
        btnObjectCheckCon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnObjectCheckCon.UseVisualStyleBackColor = True
        '
        'btnObjectInitialize
        '
        btnObjectInitialize.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnObjectInitialize.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnObjectInitialize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnObjectInitialize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnObjectInitialize.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnObjectInitialize.ForeColor = System.Drawing.Color.White
        btnObjectInitialize.Location = New System.Drawing.Point(7, 23)
        btnObjectInitialize.Name = "btnObjectInitialize"
        btnObjectInitialize.Size = New System.Drawing.Size(345, 34)
        btnObjectInitialize.TabIndex = 7
        btnObjectInitialize.Text = "Initialize"
        btnObjectInitialize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnObjectInitialize.UseVisualStyleBackColor = True
        '
        'pnlObjectCheckConQ
        '
        pnlObjectCheckConQ.BackColor = System.Drawing.Color.MediumBlue
        pnlObjectCheckConQ.Controls.Add(lblObjectCheckConQ)
        pnlObjectCheckConQ.Controls.Add(btnObjectCheckConQNo)
        pnlObjectCheckConQ.Controls.Add(btnObjectCheckConQYes)
        pnlObjectCheckConQ.Controls.Add(pnlColorObjectCheckCon)
        pnlObjectCheckConQ.Location = New System.Drawing.Point(642, 364)
        pnlObjectCheckConQ.Name = "pnlObjectCheckConQ"
        pnlObjectCheckConQ.Size = New System.Drawing.Size(357, 137)
        pnlObjectCheckConQ.TabIndex = 50
        pnlObjectCheckConQ.Visible = False
        '
        'lblObjectCheckConQ
        '
        lblObjectCheckConQ.AutoSize = True
        lblObjectCheckConQ.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblObjectCheckConQ.ForeColor = System.Drawing.Color.Yellow
        lblObjectCheckConQ.Location = New System.Drawing.Point(64, 12)
        lblObjectCheckConQ.Name = "lblObjectCheckConQ"
        lblObjectCheckConQ.Size = New System.Drawing.Size(229, 29)
        lblObjectCheckConQ.TabIndex = 4
        lblObjectCheckConQ.Text = "Consistency Check?"
        '
        'btnObjectCheckConQNo
        '
        btnObjectCheckConQNo.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnObjectCheckConQNo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnObjectCheckConQNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnObjectCheckConQNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnObjectCheckConQNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnObjectCheckConQNo.ForeColor = System.Drawing.Color.White
        btnObjectCheckConQNo.Location = New System.Drawing.Point(32, 80)
        btnObjectCheckConQNo.Name = "btnObjectCheckConQNo"
        btnObjectCheckConQNo.Size = New System.Drawing.Size(282, 34)
        btnObjectCheckConQNo.TabIndex = 6
        btnObjectCheckConQNo.Text = "No"
        btnObjectCheckConQNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnObjectCheckConQNo.UseVisualStyleBackColor = True
        '
        'btnObjectCheckConQYes
        '
        btnObjectCheckConQYes.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnObjectCheckConQYes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnObjectCheckConQYes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnObjectCheckConQYes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnObjectCheckConQYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnObjectCheckConQYes.ForeColor = System.Drawing.Color.White
        btnObjectCheckConQYes.Location = New System.Drawing.Point(32, 40)
        btnObjectCheckConQYes.Name = "btnObjectCheckConQYes"
        btnObjectCheckConQYes.Size = New System.Drawing.Size(282, 34)
        btnObjectCheckConQYes.TabIndex = 5
        btnObjectCheckConQYes.Text = "Yes"
        btnObjectCheckConQYes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnObjectCheckConQYes.UseVisualStyleBackColor = True
        '
        'pnlColorObjectCheckCon
        '
        pnlColorObjectCheckCon.BackColor = System.Drawing.Color.Yellow
        pnlColorObjectCheckCon.Controls.Add(Panel76)
        pnlColorObjectCheckCon.Location = New System.Drawing.Point(6, 21)
        pnlColorObjectCheckCon.Name = "pnlColorObjectCheckCon"
        pnlColorObjectCheckCon.Size = New System.Drawing.Size(345, 111)
        pnlColorObjectCheckCon.TabIndex = 19
        '
        'Panel76
        '
        Panel76.BackColor = System.Drawing.Color.MediumBlue
        Panel76.Location = New System.Drawing.Point(4, 4)
        Panel76.Name = "Panel76"
        Panel76.Size = New System.Drawing.Size(337, 103)
        Panel76.TabIndex = 15
        '
        'pnlViewUpdateParam
        '
        pnlViewUpdateParam.BackColor = System.Drawing.Color.MediumBlue
        pnlViewUpdateParam.Controls.Add(lblViewUpdateParam)
        pnlViewUpdateParam.Controls.Add(pnlColorViewUpdateParam)
        pnlViewUpdateParam.Location = New System.Drawing.Point(84, 126)
        pnlViewUpdateParam.Name = "pnlViewUpdateParam"
        pnlViewUpdateParam.Size = New System.Drawing.Size(420, 322)
        pnlViewUpdateParam.TabIndex = 51
        pnlViewUpdateParam.Visible = False
        '
        'lblViewUpdateParam
        '
        lblViewUpdateParam.AutoSize = True
        lblViewUpdateParam.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblViewUpdateParam.ForeColor = System.Drawing.Color.Yellow
        lblViewUpdateParam.Location = New System.Drawing.Point(127, 6)
        lblViewUpdateParam.Name = "lblViewUpdateParam"
        lblViewUpdateParam.Size = New System.Drawing.Size(142, 29)
        lblViewUpdateParam.TabIndex = 20
        lblViewUpdateParam.Text = "Virtual Drive"
        '
        'pnlColorViewUpdateParam
        '
        pnlColorViewUpdateParam.BackColor = System.Drawing.Color.Yellow
        pnlColorViewUpdateParam.Controls.Add(Panel77)
        pnlColorViewUpdateParam.Location = New System.Drawing.Point(9, 17)
        pnlColorViewUpdateParam.Name = "pnlColorViewUpdateParam"
        pnlColorViewUpdateParam.Size = New System.Drawing.Size(403, 292)
        pnlColorViewUpdateParam.TabIndex = 21
        '
        'Panel77
        '
        Panel77.BackColor = System.Drawing.Color.MediumBlue
        Panel77.Controls.Add(btnVUPState)
        Panel77.Controls.Add(btnVUPSpans)
        Panel77.Controls.Add(btnVUPReadAhead)
        Panel77.Controls.Add(btnVUPStripes)
        Panel77.Controls.Add(btnVUPDiskWC)
        Panel77.Controls.Add(btnVUPStripeSize)
        Panel77.Controls.Add(btnVUPRaid)
        Panel77.Controls.Add(btnVUPSize)
        Panel77.Location = New System.Drawing.Point(4, 4)
        Panel77.Name = "Panel77"
        Panel77.Size = New System.Drawing.Size(395, 283)
        Panel77.TabIndex = 15
        '
        'btnVUPState
        '
        btnVUPState.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnVUPState.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnVUPState.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnVUPState.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnVUPState.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnVUPState.ForeColor = System.Drawing.Color.Transparent
        btnVUPState.Location = New System.Drawing.Point(4, 139)
        btnVUPState.Name = "btnVUPState"
        btnVUPState.Size = New System.Drawing.Size(381, 30)
        btnVUPState.TabIndex = 22
        btnVUPState.Text = "State                =  "
        btnVUPState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnVUPState.UseVisualStyleBackColor = True
        '
        'btnVUPSpans
        '
        btnVUPSpans.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnVUPSpans.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnVUPSpans.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnVUPSpans.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnVUPSpans.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnVUPSpans.ForeColor = System.Drawing.Color.Transparent
        btnVUPSpans.Location = New System.Drawing.Point(4, 171)
        btnVUPSpans.Name = "btnVUPSpans"
        btnVUPSpans.Size = New System.Drawing.Size(381, 30)
        btnVUPSpans.TabIndex = 23
        btnVUPSpans.Text = "Spans                =  "
        btnVUPSpans.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnVUPSpans.UseVisualStyleBackColor = True
        '
        'btnVUPReadAhead
        '
        btnVUPReadAhead.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnVUPReadAhead.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnVUPReadAhead.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnVUPReadAhead.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnVUPReadAhead.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnVUPReadAhead.ForeColor = System.Drawing.Color.Transparent
        btnVUPReadAhead.Location = New System.Drawing.Point(4, 234)
        btnVUPReadAhead.Name = "btnVUPReadAhead"
        btnVUPReadAhead.Size = New System.Drawing.Size(381, 30)
        btnVUPReadAhead.TabIndex = 25
        btnVUPReadAhead.Text = "Read Ahead           =  "
        btnVUPReadAhead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnVUPReadAhead.UseVisualStyleBackColor = True
        '
        'btnVUPStripes
        '
        btnVUPStripes.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnVUPStripes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnVUPStripes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnVUPStripes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnVUPStripes.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnVUPStripes.ForeColor = System.Drawing.Color.Transparent
        btnVUPStripes.Location = New System.Drawing.Point(4, 107)
        btnVUPStripes.Name = "btnVUPStripes"
        btnVUPStripes.Size = New System.Drawing.Size(381, 30)
        btnVUPStripes.TabIndex = 21
        btnVUPStripes.Text = "#Stripes             = "
        btnVUPStripes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnVUPStripes.UseVisualStyleBackColor = True
        '
        'btnVUPDiskWC
        '
        btnVUPDiskWC.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnVUPDiskWC.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnVUPDiskWC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnVUPDiskWC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnVUPDiskWC.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnVUPDiskWC.ForeColor = System.Drawing.Color.Transparent
        btnVUPDiskWC.Location = New System.Drawing.Point(4, 203)
        btnVUPDiskWC.Name = "btnVUPDiskWC"
        btnVUPDiskWC.Size = New System.Drawing.Size(381, 30)
        btnVUPDiskWC.TabIndex = 24
        btnVUPDiskWC.Text = "Disk WC              =  "
        btnVUPDiskWC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnVUPDiskWC.UseVisualStyleBackColor = True
        '
        'btnVUPStripeSize
        '
        btnVUPStripeSize.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnVUPStripeSize.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnVUPStripeSize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnVUPStripeSize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnVUPStripeSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnVUPStripeSize.ForeColor = System.Drawing.Color.Transparent
        btnVUPStripeSize.Location = New System.Drawing.Point(4, 75)
        btnVUPStripeSize.Name = "btnVUPStripeSize"
        btnVUPStripeSize.Size = New System.Drawing.Size(381, 30)
        btnVUPStripeSize.TabIndex = 20
        btnVUPStripeSize.Text = "Stripe Size          = "
        btnVUPStripeSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnVUPStripeSize.UseVisualStyleBackColor = True
        '
        'btnVUPRaid
        '
        btnVUPRaid.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnVUPRaid.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnVUPRaid.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnVUPRaid.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnVUPRaid.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnVUPRaid.ForeColor = System.Drawing.Color.Transparent
        btnVUPRaid.Location = New System.Drawing.Point(4, 12)
        btnVUPRaid.Name = "btnVUPRaid"
        btnVUPRaid.Size = New System.Drawing.Size(381, 30)
        btnVUPRaid.TabIndex = 5
        btnVUPRaid.Text = "RAID                 = "
        btnVUPRaid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnVUPRaid.UseVisualStyleBackColor = True
        '
        'btnVUPSize
        '
        btnVUPSize.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnVUPSize.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnVUPSize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnVUPSize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnVUPSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnVUPSize.ForeColor = System.Drawing.Color.Transparent
        btnVUPSize.Location = New System.Drawing.Point(4, 43)
        btnVUPSize.Name = "btnVUPSize"
        btnVUPSize.Size = New System.Drawing.Size(381, 30)
        btnVUPSize.TabIndex = 6
        btnVUPSize.Text = "Size                 = "
        btnVUPSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnVUPSize.UseVisualStyleBackColor = True
        '
        'pnlSelConfigArray
        '
        pnlSelConfigArray.BackColor = System.Drawing.Color.MediumBlue
        pnlSelConfigArray.Controls.Add(Label89)
        pnlSelConfigArray.Controls.Add(Panel78)
        pnlSelConfigArray.Location = New System.Drawing.Point(121, 115)
        pnlSelConfigArray.Name = "pnlSelConfigArray"
        pnlSelConfigArray.Size = New System.Drawing.Size(733, 410)
        pnlSelConfigArray.TabIndex = 52
        pnlSelConfigArray.Visible = False
        '
        'Label89
        '
        Label89.AutoSize = True
        Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label89.ForeColor = System.Drawing.Color.Yellow
        Label89.Location = New System.Drawing.Point(183, 12)
        Label89.Name = "Label89"
        Label89.Size = New System.Drawing.Size(314, 29)
        Label89.TabIndex = 13
        Label89.Text = "Select Configurable Array(s)"
        '
        'Panel78
        '
        Panel78.BackColor = System.Drawing.Color.Yellow
        Panel78.Controls.Add(Panel79)
        Panel78.Location = New System.Drawing.Point(9, 23)
        Panel78.Name = "Panel78"
        Panel78.Size = New System.Drawing.Size(713, 371)
        Panel78.TabIndex = 14
        '
        'Panel79
        '
        Panel79.BackColor = System.Drawing.Color.MediumBlue
        Panel79.Controls.Add(Label90)
        Panel79.Controls.Add(Panel80)
        Panel79.Location = New System.Drawing.Point(3, 3)
        Panel79.Name = "Panel79"
        Panel79.Size = New System.Drawing.Size(707, 365)
        Panel79.TabIndex = 15
        '
        'Label90
        '
        Label90.AutoSize = True
        Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label90.ForeColor = System.Drawing.Color.Yellow
        Label90.Location = New System.Drawing.Point(107, 81)
        Label90.Name = "Label90"
        Label90.Size = New System.Drawing.Size(61, 29)
        Label90.TabIndex = 3
        Label90.Text = "A - 0"
        '
        'Panel80
        '
        Panel80.BackColor = System.Drawing.Color.Yellow
        Panel80.Controls.Add(Panel81)
        Panel80.Location = New System.Drawing.Point(28, 91)
        Panel80.Name = "Panel80"
        Panel80.Size = New System.Drawing.Size(237, 108)
        Panel80.TabIndex = 17
        '
        'Panel81
        '
        Panel81.BackColor = System.Drawing.Color.MediumBlue
        Panel81.Controls.Add(btnSpan)
        Panel81.Location = New System.Drawing.Point(3, 4)
        Panel81.Name = "Panel81"
        Panel81.Size = New System.Drawing.Size(230, 100)
        Panel81.TabIndex = 15
        '
        'btnSpan
        '
        btnSpan.BackColor = System.Drawing.Color.DarkOrange
        btnSpan.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnSpan.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkOrange
        btnSpan.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkOrange
        btnSpan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnSpan.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnSpan.ForeColor = System.Drawing.Color.Lime
        btnSpan.Location = New System.Drawing.Point(39, 32)
        btnSpan.Name = "btnSpan"
        btnSpan.Size = New System.Drawing.Size(186, 34)
        btnSpan.TabIndex = 7
        btnSpan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnSpan.UseVisualStyleBackColor = False
        '
        'pnlHotSpare
        '
        pnlHotSpare.BackColor = System.Drawing.Color.MediumBlue
        pnlHotSpare.Controls.Add(Label91)
        pnlHotSpare.Controls.Add(Panel73)
        pnlHotSpare.Location = New System.Drawing.Point(316, 380)
        pnlHotSpare.Name = "pnlHotSpare"
        pnlHotSpare.Size = New System.Drawing.Size(257, 142)
        pnlHotSpare.TabIndex = 53
        pnlHotSpare.Visible = False
        '
        'Label91
        '
        Label91.AutoSize = True
        Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label91.ForeColor = System.Drawing.Color.Yellow
        Label91.Location = New System.Drawing.Point(67, 6)
        Label91.Name = "Label91"
        Label91.Size = New System.Drawing.Size(127, 29)
        Label91.TabIndex = 3
        Label91.Text = "HotSpare?"
        '
        'Panel73
        '
        Panel73.BackColor = System.Drawing.Color.Yellow
        Panel73.Controls.Add(Panel82)
        Panel73.Location = New System.Drawing.Point(9, 17)
        Panel73.Name = "Panel73"
        Panel73.Size = New System.Drawing.Size(237, 108)
        Panel73.TabIndex = 17
        '
        'Panel82
        '
        Panel82.BackColor = System.Drawing.Color.MediumBlue
        Panel82.Controls.Add(btnHotSpareNo)
        Panel82.Controls.Add(btnHotSpareYes)
        Panel82.Location = New System.Drawing.Point(4, 4)
        Panel82.Name = "Panel82"
        Panel82.Size = New System.Drawing.Size(230, 100)
        Panel82.TabIndex = 15
        '
        'btnHotSpareNo
        '
        btnHotSpareNo.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnHotSpareNo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnHotSpareNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnHotSpareNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnHotSpareNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnHotSpareNo.ForeColor = System.Drawing.Color.White
        btnHotSpareNo.Location = New System.Drawing.Point(19, 53)
        btnHotSpareNo.Name = "btnHotSpareNo"
        btnHotSpareNo.Size = New System.Drawing.Size(186, 34)
        btnHotSpareNo.TabIndex = 8
        btnHotSpareNo.Text = "No"
        btnHotSpareNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnHotSpareNo.UseVisualStyleBackColor = True
        '
        'btnHotSpareYes
        '
        btnHotSpareYes.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnHotSpareYes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnHotSpareYes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnHotSpareYes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnHotSpareYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnHotSpareYes.ForeColor = System.Drawing.Color.White
        btnHotSpareYes.Location = New System.Drawing.Point(19, 13)
        btnHotSpareYes.Name = "btnHotSpareYes"
        btnHotSpareYes.Size = New System.Drawing.Size(186, 34)
        btnHotSpareYes.TabIndex = 7
        btnHotSpareYes.Text = "Yes"
        btnHotSpareYes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnHotSpareYes.UseVisualStyleBackColor = True
        '
        'pnlSaveConfig
        '
        pnlSaveConfig.BackColor = System.Drawing.Color.MediumBlue
        pnlSaveConfig.Controls.Add(lblSaveConfiguration)
        pnlSaveConfig.Controls.Add(Panel83)
        pnlSaveConfig.Location = New System.Drawing.Point(944, 414)
        pnlSaveConfig.Name = "pnlSaveConfig"
        pnlSaveConfig.Size = New System.Drawing.Size(313, 142)
        pnlSaveConfig.TabIndex = 54
        pnlSaveConfig.Visible = False
        '
        'lblSaveConfiguration
        '
        lblSaveConfiguration.AutoSize = True
        lblSaveConfiguration.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblSaveConfiguration.ForeColor = System.Drawing.Color.Yellow
        lblSaveConfiguration.Location = New System.Drawing.Point(35, 6)
        lblSaveConfiguration.Name = "lblSaveConfiguration"
        lblSaveConfiguration.Size = New System.Drawing.Size(228, 29)
        lblSaveConfiguration.TabIndex = 3
        lblSaveConfiguration.Text = "Save Configuration?"
        '
        'Panel83
        '
        Panel83.BackColor = System.Drawing.Color.Yellow
        Panel83.Controls.Add(Panel84)
        Panel83.Location = New System.Drawing.Point(15, 18)
        Panel83.Name = "Panel83"
        Panel83.Size = New System.Drawing.Size(281, 108)
        Panel83.TabIndex = 17
        '
        'Panel84
        '
        Panel84.BackColor = System.Drawing.Color.MediumBlue
        Panel84.Controls.Add(btnSaveConfigNo)
        Panel84.Controls.Add(btnSaveConfigYes)
        Panel84.Location = New System.Drawing.Point(4, 4)
        Panel84.Name = "Panel84"
        Panel84.Size = New System.Drawing.Size(273, 100)
        Panel84.TabIndex = 15
        '
        'btnSaveConfigNo
        '
        btnSaveConfigNo.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnSaveConfigNo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnSaveConfigNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnSaveConfigNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnSaveConfigNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnSaveConfigNo.ForeColor = System.Drawing.Color.White
        btnSaveConfigNo.Location = New System.Drawing.Point(14, 53)
        btnSaveConfigNo.Name = "btnSaveConfigNo"
        btnSaveConfigNo.Size = New System.Drawing.Size(235, 34)
        btnSaveConfigNo.TabIndex = 8
        btnSaveConfigNo.Text = "No"
        btnSaveConfigNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnSaveConfigNo.UseVisualStyleBackColor = True
        '
        'btnSaveConfigYes
        '
        btnSaveConfigYes.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnSaveConfigYes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnSaveConfigYes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnSaveConfigYes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnSaveConfigYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnSaveConfigYes.ForeColor = System.Drawing.Color.White
        btnSaveConfigYes.Location = New System.Drawing.Point(14, 13)
        btnSaveConfigYes.Name = "btnSaveConfigYes"
        btnSaveConfigYes.Size = New System.Drawing.Size(235, 34)
        btnSaveConfigYes.TabIndex = 7
        btnSaveConfigYes.Text = "Yes"
        btnSaveConfigYes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnSaveConfigYes.UseVisualStyleBackColor = True
        '
        'pnlChild
        '
        pnlChild.BackColor = System.Drawing.Color.MediumBlue
        pnlChild.Controls.Add(Label92)
        pnlChild.Controls.Add(lblChildInfo)
        pnlChild.Controls.Add(Panel85)
        pnlChild.Location = New System.Drawing.Point(233, 195)
        pnlChild.Name = "pnlChild"
        pnlChild.Size = New System.Drawing.Size(737, 431)
        pnlChild.TabIndex = 55
        pnlChild.Visible = False
        '
        'Label92
        '
        Label92.AutoSize = True
        Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label92.ForeColor = System.Drawing.Color.Yellow
        Label92.Location = New System.Drawing.Point(207, 399)
        Label92.Name = "Label92"
        Label92.Size = New System.Drawing.Size(305, 29)
        Label92.TabIndex = 21
        Label92.Text = "Press Any Key To Continue"
        '
        'lblChildInfo
        '
        lblChildInfo.AutoSize = True
        lblChildInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblChildInfo.ForeColor = System.Drawing.Color.Yellow
        lblChildInfo.Location = New System.Drawing.Point(181, 14)
        lblChildInfo.Name = "lblChildInfo"
        lblChildInfo.Size = New System.Drawing.Size(299, 29)
        lblChildInfo.TabIndex = 4
        lblChildInfo.Text = "Child Information(Array-00)"
        '
        'Panel85
        '
        Panel85.BackColor = System.Drawing.Color.Yellow
        Panel85.Controls.Add(Panel86)
        Panel85.Location = New System.Drawing.Point(6, 25)
        Panel85.Name = "Panel85"
        Panel85.Size = New System.Drawing.Size(725, 389)
        Panel85.TabIndex = 19
        '
        'Panel86
        '
        Panel86.BackColor = System.Drawing.Color.MediumBlue
        Panel86.Controls.Add(lblChild3)
        Panel86.Controls.Add(lblChild2)
        Panel86.Controls.Add(lblChild1)
        Panel86.Controls.Add(lblChild0)
        Panel86.Controls.Add(Label93)
        Panel86.Location = New System.Drawing.Point(4, 4)
        Panel86.Name = "Panel86"
        Panel86.Size = New System.Drawing.Size(717, 381)
        Panel86.TabIndex = 15
        '
        'lblChild3
        '
        lblChild3.AutoSize = True
        lblChild3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblChild3.ForeColor = System.Drawing.Color.White
        lblChild3.Location = New System.Drawing.Point(242, 155)
        lblChild3.Name = "lblChild3"
        lblChild3.Size = New System.Drawing.Size(39, 29)
        lblChild3.TabIndex = 9
        lblChild3.Text = "03"
        lblChild3.Visible = False
        '
        'lblChild2
        '
        lblChild2.AutoSize = True
        lblChild2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblChild2.ForeColor = System.Drawing.Color.White
        lblChild2.Location = New System.Drawing.Point(242, 129)
        lblChild2.Name = "lblChild2"
        lblChild2.Size = New System.Drawing.Size(39, 29)
        lblChild2.TabIndex = 8
        lblChild2.Text = "02"
        lblChild2.Visible = False
        '
        'lblChild1
        '
        lblChild1.AutoSize = True
        lblChild1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblChild1.ForeColor = System.Drawing.Color.White
        lblChild1.Location = New System.Drawing.Point(242, 97)
        lblChild1.Name = "lblChild1"
        lblChild1.Size = New System.Drawing.Size(39, 29)
        lblChild1.TabIndex = 7
        lblChild1.Text = "01"
        lblChild1.Visible = False
        '
        'lblChild0
        '
        lblChild0.AutoSize = True
        lblChild0.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblChild0.ForeColor = System.Drawing.Color.White
        lblChild0.Location = New System.Drawing.Point(242, 71)
        lblChild0.Name = "lblChild0"
        lblChild0.Size = New System.Drawing.Size(39, 29)
        lblChild0.TabIndex = 6
        lblChild0.Text = "00"
        lblChild0.Visible = False
        '
        'Label93
        '
        Label93.AutoSize = True
        Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label93.ForeColor = System.Drawing.Color.White
        Label93.Location = New System.Drawing.Point(18, 37)
        Label93.Name = "Label93"
        Label93.Size = New System.Drawing.Size(185, 29)
        Label93.TabIndex = 5
        Label93.Text = "Drivers At Port #"
        '
        'pnlSlot
        '
        pnlSlot.BackColor = System.Drawing.Color.MediumBlue
        pnlSlot.Controls.Add(Label94)
        pnlSlot.Controls.Add(Label95)
        pnlSlot.Controls.Add(Panel87)
        pnlSlot.Location = New System.Drawing.Point(233, 195)
        pnlSlot.Name = "pnlSlot"
        pnlSlot.Size = New System.Drawing.Size(737, 431)
        pnlSlot.TabIndex = 56
        pnlSlot.Visible = False
        '
        'Label94
        '
        Label94.AutoSize = True
        Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label94.ForeColor = System.Drawing.Color.Yellow
        Label94.Location = New System.Drawing.Point(207, 399)
        Label94.Name = "Label94"
        Label94.Size = New System.Drawing.Size(305, 29)
        Label94.TabIndex = 21
        Label94.Text = "Press Any Key To Continue"
        '
        'Label95
        '
        Label95.AutoSize = True
        Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label95.ForeColor = System.Drawing.Color.Yellow
        Label95.Location = New System.Drawing.Point(190, 14)
        Label95.Name = "Label95"
        Label95.Size = New System.Drawing.Size(285, 29)
        Label95.TabIndex = 4
        Label95.Text = "Slot Information(Array-00)"
        '
        'Panel87
        '
        Panel87.BackColor = System.Drawing.Color.Yellow
        Panel87.Controls.Add(Panel88)
        Panel87.Location = New System.Drawing.Point(6, 25)
        Panel87.Name = "Panel87"
        Panel87.Size = New System.Drawing.Size(725, 389)
        Panel87.TabIndex = 19
        '
        'Panel88
        '
        Panel88.BackColor = System.Drawing.Color.MediumBlue
        Panel88.Controls.Add(lblSlotSize)
        Panel88.Controls.Add(Label98)
        Panel88.Controls.Add(Label96)
        Panel88.Controls.Add(Label97)
        Panel88.Controls.Add(lblSlotNumber)
        Panel88.Controls.Add(Label100)
        Panel88.Location = New System.Drawing.Point(4, 4)
        Panel88.Name = "Panel88"
        Panel88.Size = New System.Drawing.Size(717, 381)
        Panel88.TabIndex = 15
        '
        'lblSlotSize
        '
        lblSlotSize.AutoSize = True
        lblSlotSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblSlotSize.ForeColor = System.Drawing.Color.White
        lblSlotSize.Location = New System.Drawing.Point(224, 156)
        lblSlotSize.Name = "lblSlotSize"
        lblSlotSize.Size = New System.Drawing.Size(91, 29)
        lblSlotSize.TabIndex = 10
        lblSlotSize.Text = "237464"
        '
        'Label98
        '
        Label98.AutoSize = True
        Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label98.ForeColor = System.Drawing.Color.White
        Label98.Location = New System.Drawing.Point(42, 156)
        Label98.Name = "Label98"
        Label98.Size = New System.Drawing.Size(26, 29)
        Label98.TabIndex = 9
        Label98.Text = "0"
        '
        'Label96
        '
        Label96.AutoSize = True
        Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label96.ForeColor = System.Drawing.Color.White
        Label96.Location = New System.Drawing.Point(18, 119)
        Label96.Name = "Label96"
        Label96.Size = New System.Drawing.Size(377, 29)
        Label96.TabIndex = 8
        Label96.Text = "Start Block  :  Free Slot Size In MB"
        '
        'Label97
        '
        Label97.AutoSize = True
        Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label97.ForeColor = System.Drawing.Color.White
        Label97.Location = New System.Drawing.Point(185, 68)
        Label97.Name = "Label97"
        Label97.Size = New System.Drawing.Size(63, 29)
        Label97.TabIndex = 7
        Label97.Text = "New"
        '
        'lblSlotNumber
        '
        lblSlotNumber.AutoSize = True
        lblSlotNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblSlotNumber.ForeColor = System.Drawing.Color.White
        lblSlotNumber.Location = New System.Drawing.Point(42, 68)
        lblSlotNumber.Name = "lblSlotNumber"
        lblSlotNumber.Size = New System.Drawing.Size(26, 29)
        lblSlotNumber.TabIndex = 6
        lblSlotNumber.Text = "2"
        '
        'Label100
        '
        Label100.AutoSize = True
        Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label100.ForeColor = System.Drawing.Color.White
        Label100.Location = New System.Drawing.Point(18, 37)
        Label100.Name = "Label100"
        Label100.Size = New System.Drawing.Size(274, 29)
        Label100.TabIndex = 5
        Label100.Text = "# Stripes Free Slot Type"
        '
        'pnlF10VD
        '
        pnlF10VD.BackColor = System.Drawing.Color.MediumBlue
        pnlF10VD.Controls.Add(lblF10VDColor)
        pnlF10VD.Controls.Add(pnlF10VDColor)
        pnlF10VD.Location = New System.Drawing.Point(2, 270)
        pnlF10VD.Name = "pnlF10VD"
        pnlF10VD.Size = New System.Drawing.Size(342, 290)
        pnlF10VD.TabIndex = 57
        pnlF10VD.Visible = False
        '
        'lblF10VDColor
        '
        lblF10VDColor.AutoSize = True
        lblF10VDColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblF10VDColor.ForeColor = System.Drawing.Color.Yellow
        lblF10VDColor.Location = New System.Drawing.Point(78, 6)
        lblF10VDColor.Name = "lblF10VDColor"
        lblF10VDColor.Size = New System.Drawing.Size(161, 29)
        lblF10VDColor.TabIndex = 20
        lblF10VDColor.Text = "Virtual Drive #"
        '
        'pnlF10VDColor
        '
        pnlF10VDColor.BackColor = System.Drawing.Color.Yellow
        pnlF10VDColor.Controls.Add(Panel90)
        pnlF10VDColor.Location = New System.Drawing.Point(9, 17)
        pnlF10VDColor.Name = "pnlF10VDColor"
        pnlF10VDColor.Size = New System.Drawing.Size(325, 260)
        pnlF10VDColor.TabIndex = 21
        '
        'Panel90
        '
        Panel90.BackColor = System.Drawing.Color.MediumBlue
        Panel90.Controls.Add(btnf10ra)
        Panel90.Controls.Add(btnf10accept)
        Panel90.Controls.Add(btnf10dwc)
        Panel90.Controls.Add(btnf10span)
        Panel90.Controls.Add(btnf10size)
        Panel90.Controls.Add(btnf10Raid)
        Panel90.Controls.Add(btnf10units)
        Panel90.Location = New System.Drawing.Point(4, 4)
        Panel90.Name = "Panel90"
        Panel90.Size = New System.Drawing.Size(317, 251)
        Panel90.TabIndex = 15
        '
        'btnf10ra
        '
        btnf10ra.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnf10ra.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnf10ra.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnf10ra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnf10ra.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnf10ra.ForeColor = System.Drawing.Color.Transparent
        btnf10ra.Location = New System.Drawing.Point(4, 139)
        btnf10ra.Name = "btnf10ra"
        btnf10ra.Size = New System.Drawing.Size(295, 30)
        btnf10ra.TabIndex = 22
        btnf10ra.Text = "RA      =  "
        btnf10ra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnf10ra.UseVisualStyleBackColor = True
        '
        'btnf10accept
        '
        btnf10accept.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnf10accept.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnf10accept.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnf10accept.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnf10accept.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnf10accept.ForeColor = System.Drawing.Color.Transparent
        btnf10accept.Location = New System.Drawing.Point(4, 171)
        btnf10accept.Name = "btnf10accept"
        btnf10accept.Size = New System.Drawing.Size(295, 30)
        btnf10accept.TabIndex = 23
        btnf10accept.Text = "Accept"
        btnf10accept.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnf10accept.UseVisualStyleBackColor = True
        '
        'btnf10dwc
        '
        btnf10dwc.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnf10dwc.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnf10dwc.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnf10dwc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnf10dwc.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        btnf10dwc.ForeColor = System.Drawing.Color.Transparent
        btnf10dwc.Location = New System.Drawing.Point(4, 107)
        btnf10dwc.Name = "btnf10dwc"
        btnf10dwc.Size = New System.Drawing.Size(295, 30)
        btnf10dwc.TabIndex = 21
        btnf10dwc.Text = "DWC     = "
        btnf10dwc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        btnf10dwc.UseVisualStyleBackColor = True
        '
        'btnf10span
        '
        btnf10span.FlatAppearance.BorderColor = System.Drawing.Color.MediumBlue
        btnf10span.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        btnf10span.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        btnf10span.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    End Sub

End Class
