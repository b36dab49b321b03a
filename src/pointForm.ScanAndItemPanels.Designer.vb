Partial Class pointForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pointForm))
        Me.LockStaffCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LockStaffCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.LockStaffCk.Location = New System.Drawing.Point(145, 160)
        Me.LockStaffCk.Name = "LockStaffCk"
        Me.LockStaffCk.Size = New System.Drawing.Size(222, 20)
        Me.LockStaffCk.TabIndex = 0
        Me.LockStaffCk.Tag = "The Invoice Change Pin in the Desinger must be setup for this lock option to work"
        Me.LockStaffCk.Text = "&Lock this section with change pin."
        Me.LockStaffCk.UseVisualStyleBackColor = True
        '
        'staffCk
        '
        Me.staffCk.AutoSize = True
        Me.staffCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.staffCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.staffCk.Location = New System.Drawing.Point(145, 132)
        Me.staffCk.Name = "staffCk"
        Me.staffCk.Size = New System.Drawing.Size(199, 20)
        Me.staffCk.TabIndex = 6
        Me.staffCk.Tag = "Asks for the Sales Staff's Name before each invoice. "
        Me.staffCk.Text = "&Always select staff name first."
        Me.staffCk.UseVisualStyleBackColor = True
        '
        'saveUserBut
        '
        Me.saveUserBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.saveUserBut.Location = New System.Drawing.Point(390, 100)
        Me.saveUserBut.Name = "saveUserBut"
        Me.saveUserBut.Size = New System.Drawing.Size(111, 35)
        Me.saveUserBut.TabIndex = 4
        Me.saveUserBut.Tag = "Click to set as the default name in the user list."
        Me.saveUserBut.Text = "Set as Default"
        Me.saveUserBut.UseVisualStyleBackColor = True
        '
        'UserChangeBut
        '
        Me.UserChangeBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserChangeBut.Location = New System.Drawing.Point(507, 100)
        Me.UserChangeBut.Name = "UserChangeBut"
        Me.UserChangeBut.Size = New System.Drawing.Size(111, 35)
        Me.UserChangeBut.TabIndex = 5
        Me.UserChangeBut.Tag = "Click to add or change a name in the user list"
        Me.UserChangeBut.Text = "Add/Change"
        Me.UserChangeBut.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(147, 57)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(237, 29)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Select Sales Person "
        '
        'salesCombo
        '
        Me.salesCombo.DropDownHeight = 300
        Me.salesCombo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.salesCombo.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.salesCombo.IntegralHeight = False
        Me.salesCombo.Location = New System.Drawing.Point(390, 56)
        Me.salesCombo.Name = "salesCombo"
        Me.salesCombo.Size = New System.Drawing.Size(252, 33)
        Me.salesCombo.TabIndex = 0
        Me.salesCombo.Tag = "Sales Persion list - Select a name."
        '
        'scanPanel
        '
        Me.scanPanel.BackgroundImage = CType(resources.GetObject("scanPanel.BackgroundImage"), System.Drawing.Image)
        Me.scanPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.scanPanel.Controls.Add(Me.onholdbut)
        Me.scanPanel.Controls.Add(Me.Label16)
        Me.scanPanel.Controls.Add(Me.TillNumlabel)
        Me.scanPanel.Controls.Add(Me.StaffLabel)
        Me.scanPanel.Controls.Add(Me.DCollateCk)
        Me.scanPanel.Controls.Add(Me.PictureBox1)
        Me.scanPanel.Controls.Add(Me.Panel3)
        Me.scanPanel.Controls.Add(Me.AskDisCk)
        Me.scanPanel.Controls.Add(Me.AskPriceCk)
        Me.scanPanel.Controls.Add(Me.AskQutCk)
        Me.scanPanel.Controls.Add(Me.discountTotBut)
        Me.scanPanel.Controls.Add(Me.adjTotBut)
        Me.scanPanel.Controls.Add(Me.DiscountNxCk)
        Me.scanPanel.Controls.Add(Me.PriceNxCk)
        Me.scanPanel.Controls.Add(Me.QtyNxCk)
        Me.scanPanel.Location = New System.Drawing.Point(0, 51)
        Me.scanPanel.Name = "scanPanel"
        Me.scanPanel.Size = New System.Drawing.Size(1012, 164)
        Me.scanPanel.TabIndex = 0
        Me.scanPanel.Visible = False
        '
        'onholdbut
        '
        Me.onholdbut.BackColor = System.Drawing.Color.Transparent
        Me.onholdbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.onholdbut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.onholdbut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.onholdbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.onholdbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.onholdbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.onholdbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.onholdbut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.onholdbut.Image = CType(resources.GetObject("onholdbut.Image"), System.Drawing.Image)
        Me.onholdbut.Location = New System.Drawing.Point(34, 110)
        Me.onholdbut.Name = "onholdbut"
        Me.onholdbut.Size = New System.Drawing.Size(122, 42)
        Me.onholdbut.TabIndex = 224
        Me.onholdbut.Tag = "Click to place a Iinvoice just started on hold   or   return one from hold."
        Me.onholdbut.Text = "    &On Hold"
        Me.onholdbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.onholdbut.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(792, 4)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 13)
        Me.Label16.TabIndex = 223
        Me.Label16.Text = "Ver17.08"
        '
        'TillNumlabel
        '
        Me.TillNumlabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.TillNumlabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TillNumlabel.ForeColor = System.Drawing.Color.Cyan
        Me.TillNumlabel.Location = New System.Drawing.Point(915, 6)
        Me.TillNumlabel.Name = "TillNumlabel"
        Me.TillNumlabel.Size = New System.Drawing.Size(53, 15)
        Me.TillNumlabel.TabIndex = 222
        Me.TillNumlabel.Text = "Till 99"
        Me.TillNumlabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'StaffLabel
        '
        Me.StaffLabel.BackColor = System.Drawing.Color.DarkGreen
        Me.StaffLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StaffLabel.ForeColor = System.Drawing.Color.Yellow
        Me.StaffLabel.Location = New System.Drawing.Point(826, 31)
        Me.StaffLabel.Name = "StaffLabel"
        Me.StaffLabel.Size = New System.Drawing.Size(83, 52)
        Me.StaffLabel.TabIndex = 221
        Me.StaffLabel.Tag = "Staff sales persons name. "
        Me.StaffLabel.Text = "Staff"
        Me.StaffLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DCollateCk
        '
        Me.DCollateCk.AutoSize = True
        Me.DCollateCk.BackColor = System.Drawing.Color.Transparent
        Me.DCollateCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DCollateCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DCollateCk.Location = New System.Drawing.Point(520, 137)
        Me.DCollateCk.Name = "DCollateCk"
        Me.DCollateCk.Size = New System.Drawing.Size(96, 19)
        Me.DCollateCk.TabIndex = 9
        Me.DCollateCk.Tag = "Tick to Stop parts from collating on the invoice."
        Me.DCollateCk.Text = "Don't Collate"
        Me.DCollateCk.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(787, 2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(215, 161)
        Me.PictureBox1.TabIndex = 215
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Tag = "Click Cash Drawer Picture   or  Press F2  to open drawer."
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel3.Controls.Add(Me.partDesLabel)
        Me.Panel3.Controls.Add(Me.partnumLabel)
        Me.Panel3.Controls.Add(Me.ScanOkBut)
        Me.Panel3.Controls.Add(Me.CustNameLabel)
        Me.Panel3.Controls.Add(Me.scanBox)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Controls.Add(Me.findBut)
        Me.Panel3.Location = New System.Drawing.Point(185, 14)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(446, 118)
        Me.Panel3.TabIndex = 0
        '
        'partDesLabel
        '
        Me.partDesLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partDesLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.partDesLabel.Location = New System.Drawing.Point(150, 95)
        Me.partDesLabel.Name = "partDesLabel"
        Me.partDesLabel.Size = New System.Drawing.Size(286, 15)
        Me.partDesLabel.TabIndex = 57
        Me.partDesLabel.Tag = "Description of found part."
        '
        'partnumLabel
        '
        Me.partnumLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partnumLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.partnumLabel.Location = New System.Drawing.Point(10, 95)
        Me.partnumLabel.Name = "partnumLabel"
        Me.partnumLabel.Size = New System.Drawing.Size(134, 15)
        Me.partnumLabel.TabIndex = 56
        Me.partnumLabel.Tag = "Part Number found."
        '
        'ScanOkBut
        '
        Me.ScanOkBut.BackColor = System.Drawing.Color.Transparent
        Me.ScanOkBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ScanOkBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.ScanOkBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.ScanOkBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.ScanOkBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.ScanOkBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ScanOkBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScanOkBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ScanOkBut.Image = CType(resources.GetObject("ScanOkBut.Image"), System.Drawing.Image)
        Me.ScanOkBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ScanOkBut.Location = New System.Drawing.Point(272, 34)
        Me.ScanOkBut.Name = "ScanOkBut"
        Me.ScanOkBut.Size = New System.Drawing.Size(77, 54)
        Me.ScanOkBut.TabIndex = 1
        Me.ScanOkBut.Tag = "Click to except the part found."
        Me.ScanOkBut.Text = "Ok"
        Me.ScanOkBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ScanOkBut.UseVisualStyleBackColor = False
        '
        'CustNameLabel
        '
        Me.CustNameLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.CustNameLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.CustNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustNameLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CustNameLabel.Location = New System.Drawing.Point(11, 3)
        Me.CustNameLabel.Name = "CustNameLabel"
        ' 28 high, not 24: Mono draws no text where the line is taller than the label.
        Me.CustNameLabel.Size = New System.Drawing.Size(425, 28)
        Me.CustNameLabel.TabIndex = 220
        Me.CustNameLabel.Tag = "Customer Name on Invoice. F7 or click to change."
        Me.CustNameLabel.Text = "CASH SALE"
        Me.CustNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CustNameLabel.UseMnemonic = False
        '
        'scanBox
        '
        Me.scanBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scanBox.Location = New System.Drawing.Point(11, 48)
        Me.scanBox.Name = "scanBox"
        Me.scanBox.Size = New System.Drawing.Size(254, 35)
        Me.scanBox.TabIndex = 0
        Me.scanBox.Tag = "Scan Barcode number into this box or just type in number."
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(80, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label24.Location = New System.Drawing.Point(10, 32)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(235, 15)
        Me.Label24.TabIndex = 55
        Me.Label24.Text = "SCAN BARCODE  or TYPE NUMBER"
        '
        'findBut
        '
        Me.findBut.BackColor = System.Drawing.Color.Transparent
        Me.findBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.findBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.findBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.findBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.findBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.findBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.findBut.Image = CType(resources.GetObject("findBut.Image"), System.Drawing.Image)
        Me.findBut.Location = New System.Drawing.Point(359, 34)
        Me.findBut.Name = "findBut"
        Me.findBut.Size = New System.Drawing.Size(77, 54)
        Me.findBut.TabIndex = 2
        Me.findBut.Tag = "Click to List and Find Parts and select them for Invoice."
        Me.findBut.Text = "F3 &Find  ="
        Me.findBut.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.findBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.findBut.UseVisualStyleBackColor = False
        '
        'AskDisCk
        '
        Me.AskDisCk.AutoSize = True
        Me.AskDisCk.BackColor = System.Drawing.Color.Transparent
        Me.AskDisCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AskDisCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AskDisCk.Location = New System.Drawing.Point(403, 137)
        Me.AskDisCk.Name = "AskDisCk"
        Me.AskDisCk.Size = New System.Drawing.Size(96, 19)
        Me.AskDisCk.TabIndex = 8
        Me.AskDisCk.Tag = "Tick to ask for a Discount on parts entered."
        Me.AskDisCk.Text = "Ask Discount"
        Me.AskDisCk.UseVisualStyleBackColor = False
        '
        'AskPriceCk
        '
        Me.AskPriceCk.AutoSize = True
        Me.AskPriceCk.BackColor = System.Drawing.Color.Transparent
        Me.AskPriceCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AskPriceCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AskPriceCk.Location = New System.Drawing.Point(306, 137)
        Me.AskPriceCk.Name = "AskPriceCk"
        Me.AskPriceCk.Size = New System.Drawing.Size(76, 19)
        Me.AskPriceCk.TabIndex = 7
        Me.AskPriceCk.Tag = "Tick to ask for the Price on parts entered."
        Me.AskPriceCk.Text = "Ask Price"
        Me.AskPriceCk.UseVisualStyleBackColor = False
        '
        'AskQutCk
        '
        Me.AskQutCk.AutoSize = True
        Me.AskQutCk.BackColor = System.Drawing.Color.Transparent
        Me.AskQutCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AskQutCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AskQutCk.Location = New System.Drawing.Point(190, 137)
        Me.AskQutCk.Name = "AskQutCk"
        Me.AskQutCk.Size = New System.Drawing.Size(95, 19)
        Me.AskQutCk.TabIndex = 6
        Me.AskQutCk.Tag = "Tick to ask for the Quantity on parts entered."
        Me.AskQutCk.Text = "Ask Quantity "
        Me.AskQutCk.UseVisualStyleBackColor = False
        '
        'discountTotBut
        '
        Me.discountTotBut.BackColor = System.Drawing.Color.Transparent
        Me.discountTotBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.discountTotBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.discountTotBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.discountTotBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.discountTotBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.discountTotBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.discountTotBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.discountTotBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.discountTotBut.Image = CType(resources.GetObject("discountTotBut.Image"), System.Drawing.Image)
        Me.discountTotBut.Location = New System.Drawing.Point(34, 62)
        Me.discountTotBut.Name = "discountTotBut"
        Me.discountTotBut.Size = New System.Drawing.Size(122, 42)
        Me.discountTotBut.TabIndex = 1
        Me.discountTotBut.Tag = "Click to Discount the final invoice price."
        Me.discountTotBut.Text = "   &Discount Total"
        Me.discountTotBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.discountTotBut.UseVisualStyleBackColor = False
        '
        'adjTotBut
        '
        Me.adjTotBut.BackColor = System.Drawing.Color.Transparent
        Me.adjTotBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.adjTotBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.adjTotBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.adjTotBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.adjTotBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.adjTotBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.adjTotBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.adjTotBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.adjTotBut.Image = CType(resources.GetObject("adjTotBut.Image"), System.Drawing.Image)
        Me.adjTotBut.Location = New System.Drawing.Point(34, 14)
        Me.adjTotBut.Name = "adjTotBut"
        Me.adjTotBut.Size = New System.Drawing.Size(122, 42)
        Me.adjTotBut.TabIndex = 0
        Me.adjTotBut.Tag = "Click to Adjust Total of the final Invoice Total. "
        Me.adjTotBut.Text = "  Adjust &Total"
        Me.adjTotBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.adjTotBut.UseVisualStyleBackColor = False
        '
        'DiscountNxCk
        '
        Me.DiscountNxCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.DiscountNxCk.BackColor = System.Drawing.Color.Transparent
        Me.DiscountNxCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DiscountNxCk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.DiscountNxCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.DiscountNxCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.DiscountNxCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DiscountNxCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DiscountNxCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DiscountNxCk.Image = CType(resources.GetObject("DiscountNxCk.Image"), System.Drawing.Image)
        Me.DiscountNxCk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.DiscountNxCk.Location = New System.Drawing.Point(661, 110)
        Me.DiscountNxCk.Name = "DiscountNxCk"
        Me.DiscountNxCk.Size = New System.Drawing.Size(122, 42)
        Me.DiscountNxCk.TabIndex = 5
        Me.DiscountNxCk.Tag = "Click to ask for a Discount on the next part entered then reset Button."
        Me.DiscountNxCk.Text = "F12 Discount" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " On Next"
        Me.DiscountNxCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DiscountNxCk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.DiscountNxCk.UseVisualStyleBackColor = False
        '
        'PriceNxCk
        '
        Me.PriceNxCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.PriceNxCk.BackColor = System.Drawing.Color.Transparent
        Me.PriceNxCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PriceNxCk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.PriceNxCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PriceNxCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.PriceNxCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PriceNxCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriceNxCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PriceNxCk.Image = CType(resources.GetObject("PriceNxCk.Image"), System.Drawing.Image)
        Me.PriceNxCk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PriceNxCk.Location = New System.Drawing.Point(661, 62)
        Me.PriceNxCk.Name = "PriceNxCk"
        Me.PriceNxCk.Size = New System.Drawing.Size(122, 42)
        Me.PriceNxCk.TabIndex = 4
        Me.PriceNxCk.Tag = "Click to ask for the Price on the next part entered then reset Button."
        Me.PriceNxCk.Text = "  F11  Price" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " On Next"
        Me.PriceNxCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PriceNxCk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.PriceNxCk.UseVisualStyleBackColor = False
        '
        'QtyNxCk
        '
        Me.QtyNxCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.QtyNxCk.BackColor = System.Drawing.Color.Transparent
        Me.QtyNxCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.QtyNxCk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(197, Byte), Integer))
        Me.QtyNxCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.QtyNxCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.QtyNxCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.QtyNxCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyNxCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QtyNxCk.Image = CType(resources.GetObject("QtyNxCk.Image"), System.Drawing.Image)
        Me.QtyNxCk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.QtyNxCk.Location = New System.Drawing.Point(661, 14)
        Me.QtyNxCk.Name = "QtyNxCk"
        Me.QtyNxCk.Size = New System.Drawing.Size(122, 42)
        Me.QtyNxCk.TabIndex = 3
        Me.QtyNxCk.Tag = "Click to ask for the Quantity on the next part entered then reset Button."
        Me.QtyNxCk.Text = "F10 Quantity " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "On Next "
        Me.QtyNxCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.QtyNxCk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.QtyNxCk.UseVisualStyleBackColor = False
        '
        'itemPanel
        '
        Me.itemPanel.BackgroundImage = CType(resources.GetObject("itemPanel.BackgroundImage"), System.Drawing.Image)
        Me.itemPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.itemPanel.Controls.Add(Me.butHidePanel)
        Me.itemPanel.Controls.Add(Me.toolsPanel)
        Me.itemPanel.Controls.Add(Me.editokBut)
        Me.itemPanel.Controls.Add(Me.listUpBut)
        Me.itemPanel.Controls.Add(Me.deletebut)
        Me.itemPanel.Controls.Add(Me.listDnBut)
        Me.itemPanel.Controls.Add(Me.editBut)
        Me.itemPanel.Controls.Add(Me.itemlistPanel)
        Me.itemPanel.Location = New System.Drawing.Point(1, 51)
        Me.itemPanel.Name = "itemPanel"
        Me.itemPanel.Size = New System.Drawing.Size(1021, 410)
        Me.itemPanel.TabIndex = 3
        Me.itemPanel.Visible = False
        '
        'butHidePanel
        '
        Me.butHidePanel.BackColor = System.Drawing.Color.Transparent
        Me.butHidePanel.Controls.Add(Me.actBut)
        Me.butHidePanel.Controls.Add(Me.checkBut)
        Me.butHidePanel.Location = New System.Drawing.Point(851, 169)
        Me.butHidePanel.Name = "butHidePanel"
        Me.butHidePanel.Size = New System.Drawing.Size(76, 118)
        Me.butHidePanel.TabIndex = 10
        '
        'actBut
        '
        Me.actBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.actBut.BackColor = System.Drawing.Color.Transparent
        Me.actBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.actBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.actBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.actBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.actBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.actBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.actBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.actBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.actBut.Image = CType(resources.GetObject("actBut.Image"), System.Drawing.Image)
        Me.actBut.Location = New System.Drawing.Point(3, 4)
        Me.actBut.Name = "actBut"
        Me.actBut.Size = New System.Drawing.Size(70, 54)
        Me.actBut.TabIndex = 9
        Me.actBut.TabStop = False
        Me.actBut.Tag = "Click to send Invoice to a account in Invoicing    "
        Me.actBut.Text = "&Account"
        Me.actBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.actBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.actBut.UseVisualStyleBackColor = False
        Me.actBut.Visible = False
        '
        'checkBut
        '
        Me.checkBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.checkBut.BackColor = System.Drawing.Color.Transparent
        Me.checkBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.checkBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.checkBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.checkBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.checkBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.checkBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.checkBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.checkBut.Image = CType(resources.GetObject("checkBut.Image"), System.Drawing.Image)
        Me.checkBut.Location = New System.Drawing.Point(3, 61)
        Me.checkBut.Name = "checkBut"
        Me.checkBut.Size = New System.Drawing.Size(70, 54)
        Me.checkBut.TabIndex = 8
        Me.checkBut.TabStop = False
        Me.checkBut.Tag = "Click to pay Invoice by a Cheque.   "
        Me.checkBut.Text = "C&heque"
        Me.checkBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.checkBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.checkBut.UseVisualStyleBackColor = False
        Me.checkBut.Visible = False
        '
        'toolsPanel
        '
        Me.toolsPanel.BackColor = System.Drawing.Color.Transparent
        Me.toolsPanel.Controls.Add(Me.payEftBut)
        Me.toolsPanel.Controls.Add(Me.PayCashBut)
        Me.toolsPanel.Controls.Add(Me.ArchiveBut)
        Me.toolsPanel.Controls.Add(Me.printlastBut)
        Me.toolsPanel.Controls.Add(Me.listInvBut)
        Me.toolsPanel.Controls.Add(Me.paywizBut)
        Me.toolsPanel.Location = New System.Drawing.Point(927, 161)
        Me.toolsPanel.Name = "toolsPanel"
        Me.toolsPanel.Size = New System.Drawing.Size(130, 249)
        Me.toolsPanel.TabIndex = 0
        '
        'payEftBut
        '
        Me.payEftBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.payEftBut.BackColor = System.Drawing.Color.Transparent
        Me.payEftBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.payEftBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.payEftBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.payEftBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.payEftBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.payEftBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.payEftBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.payEftBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.payEftBut.Image = CType(resources.GetObject("payEftBut.Image"), System.Drawing.Image)
        Me.payEftBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.payEftBut.Location = New System.Drawing.Point(18, 144)
        Me.payEftBut.Name = "payEftBut"
        Me.payEftBut.Size = New System.Drawing.Size(72, 54)
        Me.payEftBut.TabIndex = 5
        Me.payEftBut.Tag = "Click to pay the Invoice by Eftpos."
        Me.payEftBut.Text = "&Eftpos"
        Me.payEftBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.payEftBut.UseVisualStyleBackColor = False
        '
        'PayCashBut
        '
        Me.PayCashBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PayCashBut.BackColor = System.Drawing.Color.Transparent
        Me.PayCashBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PayCashBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.PayCashBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.PayCashBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.PayCashBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.PayCashBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PayCashBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PayCashBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PayCashBut.Image = CType(resources.GetObject("PayCashBut.Image"), System.Drawing.Image)
        Me.PayCashBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PayCashBut.Location = New System.Drawing.Point(21, 86)
        Me.PayCashBut.Name = "PayCashBut"
        Me.PayCashBut.Size = New System.Drawing.Size(72, 54)
        Me.PayCashBut.TabIndex = 4
        Me.PayCashBut.Tag = "Click to pay the Invoice by Cash."
        Me.PayCashBut.Text = "&Cash"
        Me.PayCashBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PayCashBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PayCashBut.UseVisualStyleBackColor = False
        '
        'ArchiveBut
        '
        Me.ArchiveBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ArchiveBut.BackColor = System.Drawing.Color.Transparent
        Me.ArchiveBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ArchiveBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.ArchiveBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.ArchiveBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.ArchiveBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.ArchiveBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ArchiveBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ArchiveBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ArchiveBut.Image = CType(resources.GetObject("ArchiveBut.Image"), System.Drawing.Image)
        Me.ArchiveBut.Location = New System.Drawing.Point(2, 126)
        Me.ArchiveBut.Name = "ArchiveBut"
        Me.ArchiveBut.Size = New System.Drawing.Size(72, 54)
        Me.ArchiveBut.TabIndex = 2
        Me.ArchiveBut.Tag = "Click to Show Archives list of Sales."
        Me.ArchiveBut.Text = "Archives"
        Me.ArchiveBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ArchiveBut.UseVisualStyleBackColor = False
        '
        'printlastBut
        '
        Me.printlastBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.printlastBut.BackColor = System.Drawing.Color.Transparent
        Me.printlastBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.printlastBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.printlastBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.printlastBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.printlastBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.printlastBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.printlastBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.printlastBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.printlastBut.Image = CType(resources.GetObject("printlastBut.Image"), System.Drawing.Image)
        Me.printlastBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.printlastBut.Location = New System.Drawing.Point(2, 183)
        Me.printlastBut.Name = "printlastBut"
        Me.printlastBut.Size = New System.Drawing.Size(72, 54)
        Me.printlastBut.TabIndex = 3
        Me.printlastBut.Tag = "Click to Print last Invoice Written or Viewed."
        Me.printlastBut.Text = "&Print Last "
        Me.printlastBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.printlastBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.printlastBut.UseVisualStyleBackColor = False
        '
        'listInvBut
        '
        Me.listInvBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.listInvBut.BackColor = System.Drawing.Color.Transparent
        Me.listInvBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listInvBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.listInvBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.listInvBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.listInvBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.listInvBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listInvBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listInvBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listInvBut.Image = CType(resources.GetObject("listInvBut.Image"), System.Drawing.Image)
        Me.listInvBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.listInvBut.Location = New System.Drawing.Point(2, 69)
        Me.listInvBut.Name = "listInvBut"
        Me.listInvBut.Size = New System.Drawing.Size(72, 54)
        Me.listInvBut.TabIndex = 1
        Me.listInvBut.Tag = "Click to Find, List, View and Pay Invoices and Laybys."
        Me.listInvBut.Text = " &Inv-Layby"
        Me.listInvBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.listInvBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.listInvBut.UseVisualStyleBackColor = False
        '
        'paywizBut
        '
        Me.paywizBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.paywizBut.BackColor = System.Drawing.Color.Transparent
        Me.paywizBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.paywizBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.paywizBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.paywizBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.paywizBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.paywizBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.paywizBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.paywizBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.paywizBut.Image = CType(resources.GetObject("paywizBut.Image"), System.Drawing.Image)
        Me.paywizBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.paywizBut.Location = New System.Drawing.Point(2, 12)
        Me.paywizBut.Name = "paywizBut"
        Me.paywizBut.Size = New System.Drawing.Size(72, 54)
        Me.paywizBut.TabIndex = 0
        Me.paywizBut.Tag = "Click to do payments of more than 1 type with the wizard."
        Me.paywizBut.Text = "F9 &Wizard"
        Me.paywizBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.paywizBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.paywizBut.UseVisualStyleBackColor = False
        Me.paywizBut.Visible = False
        '
        'editokBut
        '
        Me.editokBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.editokBut.BackColor = System.Drawing.Color.Transparent
        Me.editokBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.editokBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.editokBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.editokBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.editokBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.editokBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.editokBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editokBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.editokBut.Image = CType(resources.GetObject("editokBut.Image"), System.Drawing.Image)
        Me.editokBut.Location = New System.Drawing.Point(854, 355)
        Me.editokBut.Name = "editokBut"
        Me.editokBut.Size = New System.Drawing.Size(70, 54)
        Me.editokBut.TabIndex = 3
        Me.editokBut.Tag = "Click to Save Parts in list and exit to scan mode."
        Me.editokBut.Text = "F4 Done"
        Me.editokBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.editokBut.UseVisualStyleBackColor = False
        Me.editokBut.Visible = False
        '
        'listUpBut
        '
        Me.listUpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.listUpBut.BackColor = System.Drawing.Color.Transparent
        Me.listUpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listUpBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.listUpBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.listUpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.listUpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.listUpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listUpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listUpBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listUpBut.Image = CType(resources.GetObject("listUpBut.Image"), System.Drawing.Image)
        Me.listUpBut.Location = New System.Drawing.Point(796, 191)
        Me.listUpBut.Name = "listUpBut"
        Me.listUpBut.Size = New System.Drawing.Size(52, 54)
        Me.listUpBut.TabIndex = 0
        Me.listUpBut.TabStop = False
        Me.listUpBut.Tag = "Click or hold down to Scroll Up the list.    "
        Me.listUpBut.Text = "Up"
        Me.listUpBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.listUpBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.listUpBut.UseVisualStyleBackColor = False
        '
        'deletebut
        '
        Me.deletebut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.deletebut.BackColor = System.Drawing.Color.Transparent
        Me.deletebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.deletebut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.deletebut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.deletebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.deletebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.deletebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.deletebut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.deletebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.deletebut.Image = CType(resources.GetObject("deletebut.Image"), System.Drawing.Image)
        Me.deletebut.Location = New System.Drawing.Point(854, 287)
        Me.deletebut.Name = "deletebut"
        Me.deletebut.Size = New System.Drawing.Size(70, 54)
        Me.deletebut.TabIndex = 2
        Me.deletebut.Tag = "Click to Clear and or Again to delete the line."
        Me.deletebut.Text = "Clear-Del"
        Me.deletebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.deletebut.UseCompatibleTextRendering = True
        Me.deletebut.UseVisualStyleBackColor = False
        '
        'listDnBut
        '
        Me.listDnBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.listDnBut.BackColor = System.Drawing.Color.Transparent
        Me.listDnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.listDnBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.listDnBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.listDnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.listDnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.listDnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.listDnBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listDnBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.listDnBut.Image = CType(resources.GetObject("listDnBut.Image"), System.Drawing.Image)
        Me.listDnBut.Location = New System.Drawing.Point(796, 298)
        Me.listDnBut.Name = "listDnBut"
        Me.listDnBut.Size = New System.Drawing.Size(52, 54)
        Me.listDnBut.TabIndex = 1
        Me.listDnBut.TabStop = False
        Me.listDnBut.Tag = "Click or hold down to Scroll Down the list.    "
        Me.listDnBut.Text = "Down"
        Me.listDnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.listDnBut.UseVisualStyleBackColor = False
        '
        'editBut
        '
        Me.editBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.editBut.BackColor = System.Drawing.Color.Transparent
        Me.editBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.editBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.editBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.editBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.editBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.editBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.editBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.editBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.editBut.Image = CType(resources.GetObject("editBut.Image"), System.Drawing.Image)
        Me.editBut.Location = New System.Drawing.Point(854, 344)
        Me.editBut.Name = "editBut"
        Me.editBut.Size = New System.Drawing.Size(70, 54)
        Me.editBut.TabIndex = 7
        Me.editBut.Tag = "Click to Edit Parts in list."
        Me.editBut.Text = "F4           " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Edit Parts"
        Me.editBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.editBut.UseVisualStyleBackColor = False
        '
        'itemlistPanel
        '
        Me.itemlistPanel.BackColor = System.Drawing.Color.Transparent
        Me.itemlistPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.itemlistPanel.Controls.Add(Me.lpt1label)
        Me.itemlistPanel.Controls.Add(Me.ppaylabel)
        Me.itemlistPanel.Controls.Add(Me.taxtotLabel)
        Me.itemlistPanel.Controls.Add(Me.changeLabel)
        Me.itemlistPanel.Controls.Add(Me.GtotLabel)
        Me.itemlistPanel.Controls.Add(Me.Label8)
        Me.itemlistPanel.Controls.Add(Me.Label7)
        Me.itemlistPanel.Controls.Add(Me.Label6)
        Me.itemlistPanel.Controls.Add(Me.editmodeLabel)
        Me.itemlistPanel.Controls.Add(Me.Label5)
        Me.itemlistPanel.Controls.Add(Me.Label4)
        Me.itemlistPanel.Controls.Add(Me.Label3)
        Me.itemlistPanel.Controls.Add(Me.Label2)
        Me.itemlistPanel.Controls.Add(Me.partBox7)
        Me.itemlistPanel.Controls.Add(Me.partBox6)
        Me.itemlistPanel.Controls.Add(Me.partBox5)
        Me.itemlistPanel.Controls.Add(Me.partBox4)
        Me.itemlistPanel.Controls.Add(Me.partBox3)
        Me.itemlistPanel.Controls.Add(Me.partBox2)
        Me.itemlistPanel.Controls.Add(Me.partBox1)
        Me.itemlistPanel.Controls.Add(Me.Label1)
        Me.itemlistPanel.Controls.Add(Me.TextBox7)
        Me.itemlistPanel.Controls.Add(Me.priceBox7)
        Me.itemlistPanel.Controls.Add(Me.TaxBox7)
        Me.itemlistPanel.Controls.Add(Me.QtyBox7)
        Me.itemlistPanel.Controls.Add(Me.TextBox6)
        Me.itemlistPanel.Controls.Add(Me.priceBox6)
        Me.itemlistPanel.Controls.Add(Me.TaxBox6)
        Me.itemlistPanel.Controls.Add(Me.QtyBox6)
        Me.itemlistPanel.Controls.Add(Me.TextBox5)
        Me.itemlistPanel.Controls.Add(Me.priceBox5)
        Me.itemlistPanel.Controls.Add(Me.TaxBox5)
        Me.itemlistPanel.Controls.Add(Me.QtyBox5)
        Me.itemlistPanel.Controls.Add(Me.TextBox4)
        Me.itemlistPanel.Controls.Add(Me.priceBox4)
        Me.itemlistPanel.Controls.Add(Me.TaxBox4)
        Me.itemlistPanel.Controls.Add(Me.QtyBox4)
        Me.itemlistPanel.Controls.Add(Me.TextBox3)
        Me.itemlistPanel.Controls.Add(Me.priceBox3)
        Me.itemlistPanel.Controls.Add(Me.TaxBox3)
        Me.itemlistPanel.Controls.Add(Me.QtyBox3)
        Me.itemlistPanel.Controls.Add(Me.TextBox2)
        Me.itemlistPanel.Controls.Add(Me.priceBox2)
        Me.itemlistPanel.Controls.Add(Me.TaxBox2)
        Me.itemlistPanel.Controls.Add(Me.QtyBox2)
        Me.itemlistPanel.Controls.Add(Me.TextBox1)
        Me.itemlistPanel.Controls.Add(Me.priceBox1)
        Me.itemlistPanel.Controls.Add(Me.TaxBox1)
        Me.itemlistPanel.Controls.Add(Me.QtyBox1)
        Me.itemlistPanel.Controls.Add(Me.Labelnum7)
        Me.itemlistPanel.Controls.Add(Me.Labelnum6)
        Me.itemlistPanel.Controls.Add(Me.Labelnum5)
        Me.itemlistPanel.Controls.Add(Me.Labelnum4)
        Me.itemlistPanel.Controls.Add(Me.Labelnum3)
        Me.itemlistPanel.Controls.Add(Me.Labelnum2)
        Me.itemlistPanel.Controls.Add(Me.Labelnum1)
        Me.itemlistPanel.Dock = System.Windows.Forms.DockStyle.Left
        Me.itemlistPanel.Location = New System.Drawing.Point(0, 0)
        Me.itemlistPanel.Name = "itemlistPanel"
        Me.itemlistPanel.Size = New System.Drawing.Size(794, 410)
        Me.itemlistPanel.TabIndex = 0
        Me.itemlistPanel.Tag = "2"
        '
        'lpt1label
        '
        Me.lpt1label.BackColor = System.Drawing.Color.Gold
        Me.lpt1label.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lpt1label.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lpt1label.Location = New System.Drawing.Point(271, 180)
        Me.lpt1label.Name = "lpt1label"
        Me.lpt1label.Size = New System.Drawing.Size(356, 90)
        Me.lpt1label.TabIndex = 225
        Me.lpt1label.Text = "Sending Data to the Docket Printer " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If Program Freezes check Printer" & _
            " is" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on and has paper."
        Me.lpt1label.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lpt1label.Visible = False
        '
        'ppaylabel
        '
        Me.ppaylabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ppaylabel.ForeColor = System.Drawing.Color.Firebrick
        Me.ppaylabel.Location = New System.Drawing.Point(475, 389)
        Me.ppaylabel.Name = "ppaylabel"
        Me.ppaylabel.Size = New System.Drawing.Size(284, 21)
        Me.ppaylabel.TabIndex = 210
        Me.ppaylabel.Text = "ppaylabel"
        Me.ppaylabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.ppaylabel.Visible = False
        '
        'taxtotLabel
        '
        Me.taxtotLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.taxtotLabel.BackColor = System.Drawing.Color.Honeydew
        Me.taxtotLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.taxtotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
