Partial Class pointForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pointForm))
        'bookBox
        '
        Me.bookBox.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.bookBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bookBox.ForeColor = System.Drawing.SystemColors.WindowText
        Me.bookBox.Location = New System.Drawing.Point(733, 38)
        Me.bookBox.Name = "bookBox"
        Me.bookBox.Size = New System.Drawing.Size(247, 22)
        Me.bookBox.TabIndex = 65
        Me.bookBox.TabStop = False
        Me.bookBox.Tag = "Type in Invoice book Prefix's to check for unpaid Invoices  Eg  ABC"
        '
        'totbox
        '
        Me.totbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.totbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.totbox.Location = New System.Drawing.Point(837, 252)
        Me.totbox.Name = "totbox"
        Me.totbox.Size = New System.Drawing.Size(143, 23)
        Me.totbox.TabIndex = 64
        Me.totbox.Tag = "Out standing Invoice totals for customer"
        Me.totbox.Text = " "
        Me.totbox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'oduebox
        '
        Me.oduebox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.oduebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.oduebox.Location = New System.Drawing.Point(837, 190)
        Me.oduebox.Name = "oduebox"
        Me.oduebox.Size = New System.Drawing.Size(143, 23)
        Me.oduebox.TabIndex = 63
        Me.oduebox.Tag = "Out standing Invoice totals for customer"
        Me.oduebox.Text = " "
        Me.oduebox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'duebox
        '
        Me.duebox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.duebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.duebox.Location = New System.Drawing.Point(837, 125)
        Me.duebox.Name = "duebox"
        Me.duebox.Size = New System.Drawing.Size(143, 23)
        Me.duebox.TabIndex = 62
        Me.duebox.Tag = "Out standing Invoice totals for customer"
        Me.duebox.Text = " "
        Me.duebox.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkRed
        Me.Label18.Location = New System.Drawing.Point(242, 287)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(389, 23)
        Me.Label18.TabIndex = 61
        Me.Label18.Text = "NOTE all boxes must be filled in for a Layby sale."
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ShowCustListCk
        '
        Me.ShowCustListCk.AutoSize = True
        Me.ShowCustListCk.BackColor = System.Drawing.Color.Transparent
        Me.ShowCustListCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowCustListCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ShowCustListCk.Location = New System.Drawing.Point(487, 68)
        Me.ShowCustListCk.Name = "ShowCustListCk"
        Me.ShowCustListCk.Size = New System.Drawing.Size(134, 20)
        Me.ShowCustListCk.TabIndex = 60
        Me.ShowCustListCk.Tag = "Show the Customer list at start of an invoice when  'Always select' is ticked."
        Me.ShowCustListCk.Text = "Show the list First. "
        Me.ShowCustListCk.UseVisualStyleBackColor = False
        '
        'AskcustCk
        '
        Me.AskcustCk.AutoSize = True
        Me.AskcustCk.BackColor = System.Drawing.Color.Transparent
        Me.AskcustCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AskcustCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AskcustCk.Location = New System.Drawing.Point(169, 68)
        Me.AskcustCk.Name = "AskcustCk"
        Me.AskcustCk.Size = New System.Drawing.Size(296, 20)
        Me.AskcustCk.TabIndex = 13
        Me.AskcustCk.Tag = "Asks for the Customer to be selected before each invoice. "
        Me.AskcustCk.Text = "Always select Customer before each invoice. "
        Me.AskcustCk.UseVisualStyleBackColor = False
        '
        'custWarnLabel
        '
        Me.custWarnLabel.AutoSize = True
        Me.custWarnLabel.BackColor = System.Drawing.Color.Transparent
        Me.custWarnLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custWarnLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.custWarnLabel.Location = New System.Drawing.Point(166, 103)
        Me.custWarnLabel.Name = "custWarnLabel"
        Me.custWarnLabel.Size = New System.Drawing.Size(457, 13)
        Me.custWarnLabel.TabIndex = 14
        Me.custWarnLabel.Text = "Note: Only account no.1 ( Cash Customer ) should be edited, use accounts list to e" & _
            "dit accounts."
        Me.custWarnLabel.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(471, 191)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(43, 16)
        Me.Label28.TabIndex = 57
        Me.Label28.Text = "Post "
        '
        'PostBox
        '
        Me.PostBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PostBox.Location = New System.Drawing.Point(517, 188)
        Me.PostBox.Name = "PostBox"
        Me.PostBox.Size = New System.Drawing.Size(103, 22)
        Me.PostBox.TabIndex = 3
        '
        'addCustBut
        '
        Me.addCustBut.BackColor = System.Drawing.Color.Transparent
        Me.addCustBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.addCustBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.addCustBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.addCustBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGoldenrod
        Me.addCustBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.addCustBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addCustBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.addCustBut.Image = CType(resources.GetObject("addCustBut.Image"), System.Drawing.Image)
        Me.addCustBut.Location = New System.Drawing.Point(680, 162)
        Me.addCustBut.Name = "addCustBut"
        Me.addCustBut.Size = New System.Drawing.Size(113, 58)
        Me.addCustBut.TabIndex = 11
        Me.addCustBut.Tag = "Click to add a new account Customer."
        Me.addCustBut.Text = "Add New Account"
        Me.addCustBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.addCustBut.UseVisualStyleBackColor = False
        '
        'customerLabel
        '
        Me.customerLabel.AutoSize = True
        Me.customerLabel.BackColor = System.Drawing.Color.Transparent
        Me.customerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.customerLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.customerLabel.Location = New System.Drawing.Point(242, 26)
        Me.customerLabel.Name = "customerLabel"
        Me.customerLabel.Size = New System.Drawing.Size(277, 24)
        Me.customerLabel.TabIndex = 54
        Me.customerLabel.Text = "CASH CUSTOMER DETAILS"
        '
        'custdoneBut
        '
        Me.custdoneBut.BackColor = System.Drawing.Color.Transparent
        Me.custdoneBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.custdoneBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.custdoneBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.custdoneBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGoldenrod
        Me.custdoneBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.custdoneBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custdoneBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.custdoneBut.Image = CType(resources.GetObject("custdoneBut.Image"), System.Drawing.Image)
        Me.custdoneBut.Location = New System.Drawing.Point(680, 225)
        Me.custdoneBut.Name = "custdoneBut"
        Me.custdoneBut.Size = New System.Drawing.Size(113, 58)
        Me.custdoneBut.TabIndex = 10
        Me.custdoneBut.Tag = "Click to return when done to scan mode."
        Me.custdoneBut.Text = "&Done"
        Me.custdoneBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.custdoneBut.UseVisualStyleBackColor = False
        '
        'CustListBut
        '
        Me.CustListBut.BackColor = System.Drawing.Color.Transparent
        Me.CustListBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.CustListBut.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.CustListBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.CustListBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGoldenrod
        Me.CustListBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CustListBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CustListBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CustListBut.Image = CType(resources.GetObject("CustListBut.Image"), System.Drawing.Image)
        Me.CustListBut.Location = New System.Drawing.Point(680, 99)
        Me.CustListBut.Name = "CustListBut"
        Me.CustListBut.Size = New System.Drawing.Size(113, 58)
        Me.CustListBut.TabIndex = 12
        Me.CustListBut.Tag = "Click to show the customer list of names."
        Me.CustListBut.Text = "Accounts List F7"
        Me.CustListBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CustListBut.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(45, 225)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(110, 16)
        Me.Label15.TabIndex = 50
        Me.Label15.Text = "Phone Number"
        '
        'phBox
        '
        Me.phBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.phBox.Location = New System.Drawing.Point(164, 223)
        Me.phBox.Name = "phBox"
        Me.phBox.Size = New System.Drawing.Size(184, 22)
        Me.phBox.TabIndex = 4
        '
        'CityBox
        '
        Me.CityBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CityBox.Location = New System.Drawing.Point(164, 188)
        Me.CityBox.Name = "CityBox"
        Me.CityBox.Size = New System.Drawing.Size(301, 22)
        Me.CityBox.TabIndex = 2
        '
        'addBox
        '
        Me.addBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.addBox.Location = New System.Drawing.Point(166, 155)
        Me.addBox.Name = "addBox"
        Me.addBox.Size = New System.Drawing.Size(454, 22)
        Me.addBox.TabIndex = 1
        '
        'nameBox
        '
        Me.nameBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nameBox.Location = New System.Drawing.Point(166, 122)
        Me.nameBox.Name = "nameBox"
        Me.nameBox.Size = New System.Drawing.Size(454, 22)
        Me.nameBox.TabIndex = 0
        Me.nameBox.Text = "** Cash Customer **"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(61, 191)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(83, 16)
        Me.Label14.TabIndex = 49
        Me.Label14.Text = "City / State"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(45, 158)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(115, 16)
        Me.Label13.TabIndex = 48
        Me.Label13.Text = "Street  Address"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(41, 122)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(127, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Name / Company"
        '
        'taxexempCk
        '
        Me.taxexempCk.AutoSize = True
        Me.taxexempCk.BackColor = System.Drawing.Color.Transparent
        Me.taxexempCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.taxexempCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.taxexempCk.Location = New System.Drawing.Point(178, 255)
        Me.taxexempCk.Name = "taxexempCk"
        Me.taxexempCk.Size = New System.Drawing.Size(147, 20)
        Me.taxexempCk.TabIndex = 9
        Me.taxexempCk.Tag = "Tick if this customer has a tax exemption."
        Me.taxexempCk.Text = "TAX EXEMPTION"
        Me.taxexempCk.UseVisualStyleBackColor = False
        '
        'botpanel
        '
        Me.botpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.botpanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botpanel.Controls.Add(Me.helpbox)
        Me.botpanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botpanel.Location = New System.Drawing.Point(0, 663)
        Me.botpanel.Name = "botpanel"
        Me.botpanel.Size = New System.Drawing.Size(1008, 33)
        Me.botpanel.TabIndex = 202
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Lavender
        Me.helpbox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Black
        Me.helpbox.Location = New System.Drawing.Point(13, 8)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(986, 18)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Tag = "Sample Software  00 00000000    info@vendor.example"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HotKeyPanel
        '
        Me.HotKeyPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HotKeyPanel.BackColor = System.Drawing.Color.Transparent
        Me.HotKeyPanel.BackgroundImage = CType(resources.GetObject("HotKeyPanel.BackgroundImage"), System.Drawing.Image)
        Me.HotKeyPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HotKeyPanel.Controls.Add(Me.b40)
        Me.HotKeyPanel.Controls.Add(Me.b39)
        Me.HotKeyPanel.Controls.Add(Me.b38)
        Me.HotKeyPanel.Controls.Add(Me.b37)
        Me.HotKeyPanel.Controls.Add(Me.b36)
        Me.HotKeyPanel.Controls.Add(Me.b35)
        Me.HotKeyPanel.Controls.Add(Me.b34)
        Me.HotKeyPanel.Controls.Add(Me.b32)
        Me.HotKeyPanel.Controls.Add(Me.b31)
        Me.HotKeyPanel.Controls.Add(Me.b30)
        Me.HotKeyPanel.Controls.Add(Me.b29)
        Me.HotKeyPanel.Controls.Add(Me.b28)
        Me.HotKeyPanel.Controls.Add(Me.b27)
        Me.HotKeyPanel.Controls.Add(Me.b26)
        Me.HotKeyPanel.Controls.Add(Me.b24)
        Me.HotKeyPanel.Controls.Add(Me.b23)
        Me.HotKeyPanel.Controls.Add(Me.b22)
        Me.HotKeyPanel.Controls.Add(Me.b21)
        Me.HotKeyPanel.Controls.Add(Me.b20)
        Me.HotKeyPanel.Controls.Add(Me.b19)
        Me.HotKeyPanel.Controls.Add(Me.b18)
        Me.HotKeyPanel.Controls.Add(Me.b16)
        Me.HotKeyPanel.Controls.Add(Me.b15)
        Me.HotKeyPanel.Controls.Add(Me.b14)
        Me.HotKeyPanel.Controls.Add(Me.b13)
        Me.HotKeyPanel.Controls.Add(Me.b12)
        Me.HotKeyPanel.Controls.Add(Me.b11)
        Me.HotKeyPanel.Controls.Add(Me.b10)
        Me.HotKeyPanel.Controls.Add(Me.b8)
        Me.HotKeyPanel.Controls.Add(Me.m4)
        Me.HotKeyPanel.Controls.Add(Me.m3)
        Me.HotKeyPanel.Controls.Add(Me.m2)
        Me.HotKeyPanel.Controls.Add(Me.m1)
        Me.HotKeyPanel.Controls.Add(Me.HotkeyExit)
        Me.HotKeyPanel.Controls.Add(Me.b7)
        Me.HotKeyPanel.Controls.Add(Me.b6)
        Me.HotKeyPanel.Controls.Add(Me.b5)
        Me.HotKeyPanel.Controls.Add(Me.b4)
        Me.HotKeyPanel.Controls.Add(Me.b3)
        Me.HotKeyPanel.Controls.Add(Me.b2)
        Me.HotKeyPanel.Controls.Add(Me.b33)
        Me.HotKeyPanel.Controls.Add(Me.b25)
        Me.HotKeyPanel.Controls.Add(Me.b17)
        Me.HotKeyPanel.Controls.Add(Me.b9)
        Me.HotKeyPanel.Controls.Add(Me.b1)
        Me.HotKeyPanel.Location = New System.Drawing.Point(1032, 266)
        Me.HotKeyPanel.Name = "HotKeyPanel"
        Me.HotKeyPanel.Size = New System.Drawing.Size(1018, 218)
        Me.HotKeyPanel.TabIndex = 4
        '
        'b40
        '
        Me.b40.BackColor = System.Drawing.Color.Transparent
        Me.b40.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b40.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b40.FlatAppearance.BorderSize = 2
        Me.b40.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b40.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b40.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b40.Location = New System.Drawing.Point(811, 165)
        Me.b40.Name = "b40"
        Me.b40.Size = New System.Drawing.Size(112, 38)
        Me.b40.TabIndex = 44
        Me.b40.Tag = "40"
        Me.b40.Text = "Button"
        Me.b40.UseVisualStyleBackColor = False
        '
        'b39
        '
        Me.b39.BackColor = System.Drawing.Color.Transparent
        Me.b39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b39.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b39.FlatAppearance.BorderSize = 2
        Me.b39.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b39.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b39.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b39.Location = New System.Drawing.Point(696, 165)
        Me.b39.Name = "b39"
        Me.b39.Size = New System.Drawing.Size(112, 38)
        Me.b39.TabIndex = 43
        Me.b39.Tag = "39"
        Me.b39.Text = "Button"
        Me.b39.UseVisualStyleBackColor = False
        '
        'b38
        '
        Me.b38.BackColor = System.Drawing.Color.Transparent
        Me.b38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b38.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b38.FlatAppearance.BorderSize = 2
        Me.b38.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b38.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b38.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b38.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b38.Location = New System.Drawing.Point(581, 165)
        Me.b38.Name = "b38"
        Me.b38.Size = New System.Drawing.Size(112, 38)
        Me.b38.TabIndex = 42
        Me.b38.Tag = "38"
        Me.b38.Text = "Button"
        Me.b38.UseVisualStyleBackColor = False
        '
        'b37
        '
        Me.b37.BackColor = System.Drawing.Color.Transparent
        Me.b37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b37.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b37.FlatAppearance.BorderSize = 2
        Me.b37.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b37.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b37.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b37.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b37.Location = New System.Drawing.Point(466, 165)
        Me.b37.Name = "b37"
        Me.b37.Size = New System.Drawing.Size(112, 38)
        Me.b37.TabIndex = 41
        Me.b37.Tag = "37"
        Me.b37.Text = "Button"
        Me.b37.UseVisualStyleBackColor = False
        '
        'b36
        '
        Me.b36.BackColor = System.Drawing.Color.Transparent
        Me.b36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b36.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b36.FlatAppearance.BorderSize = 2
        Me.b36.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b36.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b36.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b36.Location = New System.Drawing.Point(351, 165)
        Me.b36.Name = "b36"
        Me.b36.Size = New System.Drawing.Size(112, 38)
        Me.b36.TabIndex = 40
        Me.b36.Tag = "36"
        Me.b36.Text = "Button"
        Me.b36.UseVisualStyleBackColor = False
        '
        'b35
        '
        Me.b35.BackColor = System.Drawing.Color.Transparent
        Me.b35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b35.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b35.FlatAppearance.BorderSize = 2
        Me.b35.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b35.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b35.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b35.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b35.Location = New System.Drawing.Point(236, 165)
        Me.b35.Name = "b35"
        Me.b35.Size = New System.Drawing.Size(112, 38)
        Me.b35.TabIndex = 39
        Me.b35.Tag = "35"
        Me.b35.Text = "Button"
        Me.b35.UseVisualStyleBackColor = False
        '
        'b34
        '
        Me.b34.BackColor = System.Drawing.Color.Transparent
        Me.b34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b34.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b34.FlatAppearance.BorderSize = 2
        Me.b34.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b34.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b34.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b34.Location = New System.Drawing.Point(121, 165)
        Me.b34.Name = "b34"
        Me.b34.Size = New System.Drawing.Size(112, 38)
        Me.b34.TabIndex = 38
        Me.b34.Tag = "34"
        Me.b34.Text = "Button"
        Me.b34.UseVisualStyleBackColor = False
        '
        'b32
        '
        Me.b32.BackColor = System.Drawing.Color.Transparent
        Me.b32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b32.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b32.FlatAppearance.BorderSize = 2
        Me.b32.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b32.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b32.Location = New System.Drawing.Point(811, 125)
        Me.b32.Name = "b32"
        Me.b32.Size = New System.Drawing.Size(112, 38)
        Me.b32.TabIndex = 36
        Me.b32.Tag = "32"
        Me.b32.Text = "Button"
        Me.b32.UseVisualStyleBackColor = False
        '
        'b31
        '
        Me.b31.BackColor = System.Drawing.Color.Transparent
        Me.b31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b31.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b31.FlatAppearance.BorderSize = 2
        Me.b31.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b31.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b31.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b31.Location = New System.Drawing.Point(696, 125)
        Me.b31.Name = "b31"
        Me.b31.Size = New System.Drawing.Size(112, 38)
        Me.b31.TabIndex = 35
        Me.b31.Tag = "31"
        Me.b31.Text = "Button"
        Me.b31.UseVisualStyleBackColor = False
        '
        'b30
        '
        Me.b30.BackColor = System.Drawing.Color.Transparent
        Me.b30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b30.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b30.FlatAppearance.BorderSize = 2
        Me.b30.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b30.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b30.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b30.Location = New System.Drawing.Point(581, 125)
        Me.b30.Name = "b30"
        Me.b30.Size = New System.Drawing.Size(112, 38)
        Me.b30.TabIndex = 34
        Me.b30.Tag = "30"
        Me.b30.Text = "Button"
        Me.b30.UseVisualStyleBackColor = False
        '
        'b29
        '
        Me.b29.BackColor = System.Drawing.Color.Transparent
        Me.b29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b29.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b29.FlatAppearance.BorderSize = 2
        Me.b29.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b29.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b29.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b29.Location = New System.Drawing.Point(466, 125)
        Me.b29.Name = "b29"
        Me.b29.Size = New System.Drawing.Size(112, 38)
        Me.b29.TabIndex = 33
        Me.b29.Tag = "29"
        Me.b29.Text = "Button"
        Me.b29.UseVisualStyleBackColor = False
        '
        'b28
        '
        Me.b28.BackColor = System.Drawing.Color.Transparent
        Me.b28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b28.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b28.FlatAppearance.BorderSize = 2
        Me.b28.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b28.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b28.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b28.Location = New System.Drawing.Point(351, 125)
        Me.b28.Name = "b28"
        Me.b28.Size = New System.Drawing.Size(112, 38)
        Me.b28.TabIndex = 32
        Me.b28.Tag = "28"
        Me.b28.Text = "Button"
        Me.b28.UseVisualStyleBackColor = False
        '
        'b27
        '
        Me.b27.BackColor = System.Drawing.Color.Transparent
        Me.b27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b27.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b27.FlatAppearance.BorderSize = 2
        Me.b27.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b27.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b27.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b27.Location = New System.Drawing.Point(236, 125)
        Me.b27.Name = "b27"
        Me.b27.Size = New System.Drawing.Size(112, 38)
        Me.b27.TabIndex = 31
        Me.b27.Tag = "27"
        Me.b27.Text = "Button"
        Me.b27.UseVisualStyleBackColor = False
        '
        'b26
        '
        Me.b26.BackColor = System.Drawing.Color.Transparent
        Me.b26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b26.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b26.FlatAppearance.BorderSize = 2
        Me.b26.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b26.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b26.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b26.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b26.Location = New System.Drawing.Point(121, 125)
        Me.b26.Name = "b26"
        Me.b26.Size = New System.Drawing.Size(112, 38)
        Me.b26.TabIndex = 30
        Me.b26.Tag = "26"
        Me.b26.Text = "Button"
        Me.b26.UseVisualStyleBackColor = False
        '
        'b24
        '
        Me.b24.BackColor = System.Drawing.Color.Transparent
        Me.b24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b24.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b24.FlatAppearance.BorderSize = 2
        Me.b24.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b24.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b24.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b24.Location = New System.Drawing.Point(811, 85)
        Me.b24.Name = "b24"
        Me.b24.Size = New System.Drawing.Size(112, 38)
        Me.b24.TabIndex = 28
        Me.b24.Tag = "24"
        Me.b24.Text = "Button"
        Me.b24.UseVisualStyleBackColor = False
        '
        'b23
        '
        Me.b23.BackColor = System.Drawing.Color.Transparent
        Me.b23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b23.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b23.FlatAppearance.BorderSize = 2
        Me.b23.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b23.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b23.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b23.Location = New System.Drawing.Point(696, 85)
        Me.b23.Name = "b23"
        Me.b23.Size = New System.Drawing.Size(112, 38)
        Me.b23.TabIndex = 27
        Me.b23.Tag = "23"
        Me.b23.Text = "Button"
        Me.b23.UseVisualStyleBackColor = False
        '
        'b22
        '
        Me.b22.BackColor = System.Drawing.Color.Transparent
        Me.b22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b22.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b22.FlatAppearance.BorderSize = 2
        Me.b22.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b22.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b22.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b22.Location = New System.Drawing.Point(581, 85)
        Me.b22.Name = "b22"
        Me.b22.Size = New System.Drawing.Size(112, 38)
        Me.b22.TabIndex = 26
        Me.b22.Tag = "22"
        Me.b22.Text = "Button"
        Me.b22.UseVisualStyleBackColor = False
        '
        'b21
        '
        Me.b21.BackColor = System.Drawing.Color.Transparent
        Me.b21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b21.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b21.FlatAppearance.BorderSize = 2
        Me.b21.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b21.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b21.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b21.Location = New System.Drawing.Point(466, 85)
        Me.b21.Name = "b21"
        Me.b21.Size = New System.Drawing.Size(112, 38)
        Me.b21.TabIndex = 25
        Me.b21.Tag = "21"
        Me.b21.Text = "Button"
        Me.b21.UseVisualStyleBackColor = False
        '
        'b20
        '
        Me.b20.BackColor = System.Drawing.Color.Transparent
        Me.b20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b20.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b20.FlatAppearance.BorderSize = 2
        Me.b20.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b20.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b20.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b20.Location = New System.Drawing.Point(351, 85)
        Me.b20.Name = "b20"
        Me.b20.Size = New System.Drawing.Size(112, 38)
        Me.b20.TabIndex = 24
        Me.b20.Tag = "20"
        Me.b20.Text = "Button"
        Me.b20.UseVisualStyleBackColor = False
        '
        'b19
        '
        Me.b19.BackColor = System.Drawing.Color.Transparent
        Me.b19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b19.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b19.FlatAppearance.BorderSize = 2
        Me.b19.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b19.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b19.Location = New System.Drawing.Point(236, 85)
        Me.b19.Name = "b19"
        Me.b19.Size = New System.Drawing.Size(112, 38)
        Me.b19.TabIndex = 23
        Me.b19.Tag = "19"
        Me.b19.Text = "Button"
        Me.b19.UseVisualStyleBackColor = False
        '
        'b18
        '
        Me.b18.BackColor = System.Drawing.Color.Transparent
        Me.b18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b18.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b18.FlatAppearance.BorderSize = 2
        Me.b18.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b18.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b18.Location = New System.Drawing.Point(121, 85)
        Me.b18.Name = "b18"
        Me.b18.Size = New System.Drawing.Size(112, 38)
        Me.b18.TabIndex = 22
        Me.b18.Tag = "18"
        Me.b18.Text = "Button"
        Me.b18.UseVisualStyleBackColor = False
        '
        'b16
        '
        Me.b16.BackColor = System.Drawing.Color.Transparent
        Me.b16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b16.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b16.FlatAppearance.BorderSize = 2
        Me.b16.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b16.Location = New System.Drawing.Point(811, 45)
        Me.b16.Name = "b16"
        Me.b16.Size = New System.Drawing.Size(112, 38)
        Me.b16.TabIndex = 20
        Me.b16.Tag = "16"
        Me.b16.Text = "Button"
        Me.b16.UseVisualStyleBackColor = False
        '
        'b15
        '
        Me.b15.BackColor = System.Drawing.Color.Transparent
        Me.b15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b15.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b15.FlatAppearance.BorderSize = 2
        Me.b15.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b15.Location = New System.Drawing.Point(696, 45)
        Me.b15.Name = "b15"
        Me.b15.Size = New System.Drawing.Size(112, 38)
        Me.b15.TabIndex = 19
        Me.b15.Tag = "15"
        Me.b15.Text = "Button"
        Me.b15.UseVisualStyleBackColor = False
        '
        'b14
        '
        Me.b14.BackColor = System.Drawing.Color.Transparent
        Me.b14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b14.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b14.FlatAppearance.BorderSize = 2
        Me.b14.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b14.Location = New System.Drawing.Point(581, 45)
        Me.b14.Name = "b14"
        Me.b14.Size = New System.Drawing.Size(112, 38)
        Me.b14.TabIndex = 18
        Me.b14.Tag = "14"
        Me.b14.Text = "Button"
        Me.b14.UseVisualStyleBackColor = False
        '
        'b13
        '
        Me.b13.BackColor = System.Drawing.Color.Transparent
        Me.b13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b13.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b13.FlatAppearance.BorderSize = 2
        Me.b13.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b13.Location = New System.Drawing.Point(466, 45)
        Me.b13.Name = "b13"
        Me.b13.Size = New System.Drawing.Size(112, 38)
        Me.b13.TabIndex = 17
        Me.b13.Tag = "13"
        Me.b13.Text = "Button"
        Me.b13.UseVisualStyleBackColor = False
        '
        'b12
        '
        Me.b12.BackColor = System.Drawing.Color.Transparent
        Me.b12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b12.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b12.FlatAppearance.BorderSize = 2
        Me.b12.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b12.Location = New System.Drawing.Point(351, 45)
        Me.b12.Name = "b12"
        Me.b12.Size = New System.Drawing.Size(112, 38)
        Me.b12.TabIndex = 16
        Me.b12.Tag = "12"
        Me.b12.Text = "Button"
        Me.b12.UseVisualStyleBackColor = False
        '
        'b11
        '
        Me.b11.BackColor = System.Drawing.Color.Transparent
        Me.b11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b11.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b11.FlatAppearance.BorderSize = 2
        Me.b11.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b11.Location = New System.Drawing.Point(236, 45)
        Me.b11.Name = "b11"
        Me.b11.Size = New System.Drawing.Size(112, 38)
        Me.b11.TabIndex = 15
        Me.b11.Tag = "11"
        Me.b11.Text = "Button"
        Me.b11.UseVisualStyleBackColor = False
        '
        'b10
        '
        Me.b10.BackColor = System.Drawing.Color.Transparent
        Me.b10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b10.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b10.FlatAppearance.BorderSize = 2
        Me.b10.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b10.Location = New System.Drawing.Point(121, 45)
        Me.b10.Name = "b10"
        Me.b10.Size = New System.Drawing.Size(112, 38)
        Me.b10.TabIndex = 14
        Me.b10.Tag = "10"
        Me.b10.Text = "Button"
        Me.b10.UseVisualStyleBackColor = False
        '
        'b8
        '
        Me.b8.BackColor = System.Drawing.Color.Transparent
        Me.b8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b8.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b8.FlatAppearance.BorderSize = 2
        Me.b8.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b8.Location = New System.Drawing.Point(811, 5)
        Me.b8.Name = "b8"
        Me.b8.Size = New System.Drawing.Size(112, 38)
        Me.b8.TabIndex = 12
        Me.b8.Tag = "8"
        Me.b8.Text = "Button"
        Me.b8.UseVisualStyleBackColor = False
        '
        'm4
        '
        Me.m4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m4.BackColor = System.Drawing.Color.Transparent
        Me.m4.BackgroundImage = CType(resources.GetObject("m4.BackgroundImage"), System.Drawing.Image)
        Me.m4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.m4.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.m4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.m4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.m4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.m4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.m4.Location = New System.Drawing.Point(926, 165)
        Me.m4.Name = "m4"
        Me.m4.Size = New System.Drawing.Size(76, 38)
        Me.m4.TabIndex = 4
        Me.m4.Tag = "4"
        Me.m4.Text = "Exit"
        Me.m4.UseVisualStyleBackColor = False
        '
        'm3
        '
        Me.m3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m3.BackColor = System.Drawing.Color.Transparent
        Me.m3.BackgroundImage = CType(resources.GetObject("m3.BackgroundImage"), System.Drawing.Image)
        Me.m3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.m3.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.m3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.m3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.m3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.m3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.m3.Location = New System.Drawing.Point(926, 125)
        Me.m3.Name = "m3"
        Me.m3.Size = New System.Drawing.Size(76, 38)
        Me.m3.TabIndex = 3
        Me.m3.Tag = "3"
        Me.m3.Text = "Exit"
        Me.m3.UseVisualStyleBackColor = False
        '
        'm2
        '
        Me.m2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m2.BackColor = System.Drawing.Color.Transparent
        Me.m2.BackgroundImage = CType(resources.GetObject("m2.BackgroundImage"), System.Drawing.Image)
        Me.m2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.m2.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.m2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.m2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.m2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.m2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.m2.Location = New System.Drawing.Point(926, 85)
        Me.m2.Name = "m2"
        Me.m2.Size = New System.Drawing.Size(76, 38)
        Me.m2.TabIndex = 2
        Me.m2.Tag = "2"
        Me.m2.Text = "Exit"
        Me.m2.UseVisualStyleBackColor = False
        '
        'm1
        '
        Me.m1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.m1.BackColor = System.Drawing.Color.Transparent
        Me.m1.BackgroundImage = My.Resources.Resources.butlong
        Me.m1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.m1.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.m1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.m1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.m1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.m1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.m1.Location = New System.Drawing.Point(926, 45)
        Me.m1.Name = "m1"
        Me.m1.Size = New System.Drawing.Size(76, 38)
        Me.m1.TabIndex = 1
        Me.m1.Tag = "1"
        Me.m1.Text = "Exit"
        Me.m1.UseVisualStyleBackColor = False
        '
        'HotkeyExit
        '
        Me.HotkeyExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HotkeyExit.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.HotkeyExit.BackgroundImage = CType(resources.GetObject("HotkeyExit.BackgroundImage"), System.Drawing.Image)
        Me.HotkeyExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HotkeyExit.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.HotkeyExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.HotkeyExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.HotkeyExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HotkeyExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HotkeyExit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HotkeyExit.Image = CType(resources.GetObject("HotkeyExit.Image"), System.Drawing.Image)
        Me.HotkeyExit.Location = New System.Drawing.Point(926, 5)
        Me.HotkeyExit.Name = "HotkeyExit"
        Me.HotkeyExit.Size = New System.Drawing.Size(76, 38)
        Me.HotkeyExit.TabIndex = 0
        Me.HotkeyExit.Text = "Key           " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "             Pad"
        Me.HotkeyExit.UseVisualStyleBackColor = False
        '
        'b7
        '
        Me.b7.BackColor = System.Drawing.Color.Transparent
        Me.b7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    End Sub

End Class
