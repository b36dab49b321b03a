Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pointForm))
        '
        'b7
        '
        Me.b7.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b7.FlatAppearance.BorderSize = 2
        Me.b7.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b7.Location = New System.Drawing.Point(696, 5)
        Me.b7.Name = "b7"
        Me.b7.Size = New System.Drawing.Size(112, 38)
        Me.b7.TabIndex = 11
        Me.b7.Tag = "7"
        Me.b7.Text = "Button"
        Me.b7.UseVisualStyleBackColor = False
        '
        'b6
        '
        Me.b6.BackColor = System.Drawing.Color.Transparent
        Me.b6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b6.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b6.FlatAppearance.BorderSize = 2
        Me.b6.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b6.Location = New System.Drawing.Point(581, 5)
        Me.b6.Name = "b6"
        Me.b6.Size = New System.Drawing.Size(112, 38)
        Me.b6.TabIndex = 10
        Me.b6.Tag = "6"
        Me.b6.Text = "Button"
        Me.b6.UseVisualStyleBackColor = False
        '
        'b5
        '
        Me.b5.BackColor = System.Drawing.Color.Transparent
        Me.b5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b5.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b5.FlatAppearance.BorderSize = 2
        Me.b5.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b5.Location = New System.Drawing.Point(466, 5)
        Me.b5.Name = "b5"
        Me.b5.Size = New System.Drawing.Size(112, 38)
        Me.b5.TabIndex = 9
        Me.b5.Tag = "5"
        Me.b5.Text = "Button"
        Me.b5.UseVisualStyleBackColor = False
        '
        'b4
        '
        Me.b4.BackColor = System.Drawing.Color.Transparent
        Me.b4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b4.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b4.FlatAppearance.BorderSize = 2
        Me.b4.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b4.Location = New System.Drawing.Point(351, 5)
        Me.b4.Name = "b4"
        Me.b4.Size = New System.Drawing.Size(112, 38)
        Me.b4.TabIndex = 8
        Me.b4.Tag = "4"
        Me.b4.Text = "Button"
        Me.b4.UseVisualStyleBackColor = False
        '
        'b3
        '
        Me.b3.BackColor = System.Drawing.Color.Transparent
        Me.b3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b3.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b3.FlatAppearance.BorderSize = 2
        Me.b3.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b3.Location = New System.Drawing.Point(236, 5)
        Me.b3.Name = "b3"
        Me.b3.Size = New System.Drawing.Size(112, 38)
        Me.b3.TabIndex = 7
        Me.b3.Tag = "3"
        Me.b3.Text = "Button"
        Me.b3.UseVisualStyleBackColor = False
        '
        'b2
        '
        Me.b2.BackColor = System.Drawing.Color.Transparent
        Me.b2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b2.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b2.FlatAppearance.BorderSize = 2
        Me.b2.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b2.Location = New System.Drawing.Point(121, 5)
        Me.b2.Name = "b2"
        Me.b2.Size = New System.Drawing.Size(112, 38)
        Me.b2.TabIndex = 6
        Me.b2.Tag = "2"
        Me.b2.Text = "Button"
        Me.b2.UseVisualStyleBackColor = False
        '
        'b33
        '
        Me.b33.AccessibleDescription = ""
        Me.b33.BackColor = System.Drawing.Color.Transparent
        Me.b33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b33.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b33.FlatAppearance.BorderSize = 2
        Me.b33.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b33.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b33.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b33.Location = New System.Drawing.Point(6, 165)
        Me.b33.Name = "b33"
        Me.b33.Size = New System.Drawing.Size(112, 38)
        Me.b33.TabIndex = 37
        Me.b33.Tag = "33"
        Me.b33.Text = "Button"
        Me.b33.UseVisualStyleBackColor = False
        '
        'b25
        '
        Me.b25.BackColor = System.Drawing.Color.Transparent
        Me.b25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b25.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b25.FlatAppearance.BorderSize = 2
        Me.b25.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b25.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b25.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b25.Location = New System.Drawing.Point(6, 125)
        Me.b25.Name = "b25"
        Me.b25.Size = New System.Drawing.Size(112, 38)
        Me.b25.TabIndex = 29
        Me.b25.Tag = "25"
        Me.b25.Text = "Button"
        Me.b25.UseVisualStyleBackColor = False
        '
        'b17
        '
        Me.b17.BackColor = System.Drawing.Color.Transparent
        Me.b17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b17.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b17.FlatAppearance.BorderSize = 2
        Me.b17.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b17.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b17.Location = New System.Drawing.Point(6, 85)
        Me.b17.Name = "b17"
        Me.b17.Size = New System.Drawing.Size(112, 38)
        Me.b17.TabIndex = 21
        Me.b17.Tag = "17"
        Me.b17.Text = "Button"
        Me.b17.UseVisualStyleBackColor = False
        '
        'b9
        '
        Me.b9.BackColor = System.Drawing.Color.Transparent
        Me.b9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b9.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b9.FlatAppearance.BorderSize = 2
        Me.b9.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b9.Location = New System.Drawing.Point(6, 45)
        Me.b9.Name = "b9"
        Me.b9.Size = New System.Drawing.Size(112, 38)
        Me.b9.TabIndex = 13
        Me.b9.Tag = "9"
        Me.b9.Text = "Button"
        Me.b9.UseVisualStyleBackColor = False
        '
        'b1
        '
        Me.b1.BackColor = System.Drawing.Color.Transparent
        Me.b1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.b1.FlatAppearance.BorderColor = System.Drawing.Color.DarkSeaGreen
        Me.b1.FlatAppearance.BorderSize = 2
        Me.b1.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.b1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.b1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.b1.Location = New System.Drawing.Point(6, 5)
        Me.b1.Name = "b1"
        Me.b1.Size = New System.Drawing.Size(112, 38)
        Me.b1.TabIndex = 5
        Me.b1.Tag = "1"
        Me.b1.Text = "Button"
        Me.b1.UseVisualStyleBackColor = False
        '
        'stockpanel
        '
        Me.stockpanel.BackgroundImage = CType(resources.GetObject("stockpanel.BackgroundImage"), System.Drawing.Image)
        Me.stockpanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.stockpanel.Controls.Add(Me.PictureBox2)
        Me.stockpanel.Controls.Add(Me.savefindsetBut)
        Me.stockpanel.Controls.Add(Me.DisNCk)
        Me.stockpanel.Controls.Add(Me.PriceNCk)
        Me.stockpanel.Controls.Add(Me.QtyNCk)
        Me.stockpanel.Controls.Add(Me.refineCk)
        Me.stockpanel.Controls.Add(Me.Label10)
        Me.stockpanel.Controls.Add(Me.noteCk)
        Me.stockpanel.Controls.Add(Me.groupCk)
        Me.stockpanel.Controls.Add(Me.catalogCk)
        Me.stockpanel.Controls.Add(Me.descripCk)
        Me.stockpanel.Controls.Add(Me.partnumCk)
        Me.stockpanel.Controls.Add(Me.PartPgDnBut)
        Me.stockpanel.Controls.Add(Me.ExitFindBut)
        Me.stockpanel.Controls.Add(Me.findCk)
        Me.stockpanel.Controls.Add(Me.selectBut)
        Me.stockpanel.Controls.Add(Me.PartupBut)
        Me.stockpanel.Controls.Add(Me.PartDnBut)
        Me.stockpanel.Controls.Add(Me.findbox)
        Me.stockpanel.Controls.Add(Me.PartPgUpBut)
        Me.stockpanel.Controls.Add(Me.PartsList)
        Me.stockpanel.Controls.Add(Me.Panel4)
        Me.stockpanel.Controls.Add(Me.FindRetCk)
        Me.stockpanel.Controls.Add(Me.Label26)
        Me.stockpanel.Location = New System.Drawing.Point(1028, 69)
        Me.stockpanel.Name = "stockpanel"
        Me.stockpanel.Size = New System.Drawing.Size(1008, 407)
        Me.stockpanel.TabIndex = 7
        Me.stockpanel.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Image = My.Resources.Resources.no
        Me.PictureBox2.Location = New System.Drawing.Point(821, 246)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(176, 146)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 239
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'savefindsetBut
        '
        Me.savefindsetBut.BackColor = System.Drawing.Color.Transparent
        Me.savefindsetBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.savefindsetBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.savefindsetBut.Location = New System.Drawing.Point(950, 148)
        Me.savefindsetBut.Name = "savefindsetBut"
        Me.savefindsetBut.Size = New System.Drawing.Size(44, 28)
        Me.savefindsetBut.TabIndex = 18
        Me.savefindsetBut.Tag = "Click  to save Option setups. "
        Me.savefindsetBut.Text = "&Save"
        Me.savefindsetBut.UseCompatibleTextRendering = True
        Me.savefindsetBut.UseVisualStyleBackColor = False
        '
        'DisNCk
        '
        Me.DisNCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.DisNCk.BackColor = System.Drawing.Color.Transparent
        Me.DisNCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.DisNCk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.DisNCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.DisNCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.DisNCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DisNCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisNCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.DisNCk.Image = CType(resources.GetObject("DisNCk.Image"), System.Drawing.Image)
        Me.DisNCk.Location = New System.Drawing.Point(939, 87)
        Me.DisNCk.Name = "DisNCk"
        Me.DisNCk.Size = New System.Drawing.Size(54, 40)
        Me.DisNCk.TabIndex = 11
        Me.DisNCk.Tag = "Click to ask for a Discount on the next part entered then reset Button."
        Me.DisNCk.Text = " "
        Me.DisNCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.DisNCk.UseVisualStyleBackColor = False
        '
        'PriceNCk
        '
        Me.PriceNCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.PriceNCk.BackColor = System.Drawing.Color.Transparent
        Me.PriceNCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PriceNCk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.PriceNCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.PriceNCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.PriceNCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PriceNCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PriceNCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PriceNCk.Image = CType(resources.GetObject("PriceNCk.Image"), System.Drawing.Image)
        Me.PriceNCk.Location = New System.Drawing.Point(879, 87)
        Me.PriceNCk.Name = "PriceNCk"
        Me.PriceNCk.Size = New System.Drawing.Size(55, 40)
        Me.PriceNCk.TabIndex = 10
        Me.PriceNCk.Tag = "Click to ask for the Price on the next part entered then reset Button."
        Me.PriceNCk.Text = " "
        Me.PriceNCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.PriceNCk.UseVisualStyleBackColor = False
        '
        'QtyNCk
        '
        Me.QtyNCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.QtyNCk.BackColor = System.Drawing.Color.Transparent
        Me.QtyNCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.QtyNCk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.QtyNCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.QtyNCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.QtyNCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.QtyNCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.QtyNCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.QtyNCk.Image = CType(resources.GetObject("QtyNCk.Image"), System.Drawing.Image)
        Me.QtyNCk.Location = New System.Drawing.Point(820, 87)
        Me.QtyNCk.Name = "QtyNCk"
        Me.QtyNCk.Size = New System.Drawing.Size(54, 40)
        Me.QtyNCk.TabIndex = 9
        Me.QtyNCk.Tag = "Click to ask for the Quantity on the next part entered then reset Button."
        Me.QtyNCk.Text = " "
        Me.QtyNCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.QtyNCk.UseVisualStyleBackColor = False
        '
        'refineCk
        '
        Me.refineCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.refineCk.BackColor = System.Drawing.Color.Transparent
        Me.refineCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.refineCk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.refineCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.refineCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.refineCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.refineCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.refineCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.refineCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.refineCk.Location = New System.Drawing.Point(911, 7)
        Me.refineCk.Name = "refineCk"
        Me.refineCk.Size = New System.Drawing.Size(82, 40)
        Me.refineCk.TabIndex = 8
        Me.refineCk.TabStop = False
        Me.refineCk.Tag = "Click to refine the find in the items listed only."
        Me.refineCk.Text = "+ &Refine"
        Me.refineCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.refineCk.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(820, 149)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(174, 3)
        Me.Label10.TabIndex = 232
        '
        'noteCk
        '
        Me.noteCk.AutoSize = True
        Me.noteCk.BackColor = System.Drawing.Color.Transparent
        Me.noteCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.noteCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.noteCk.Location = New System.Drawing.Point(822, 226)
        Me.noteCk.Name = "noteCk"
        Me.noteCk.Size = New System.Drawing.Size(132, 19)
        Me.noteCk.TabIndex = 17
        Me.noteCk.Tag = "Tick this option to search for the entered data in the Part Note field."
        Me.noteCk.Text = "&5 Search Part Note."
        Me.noteCk.UseVisualStyleBackColor = False
        '
        'groupCk
        '
        Me.groupCk.AutoSize = True
        Me.groupCk.BackColor = System.Drawing.Color.Transparent
        Me.groupCk.Checked = True
        Me.groupCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.groupCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.groupCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.groupCk.Location = New System.Drawing.Point(822, 208)
        Me.groupCk.Name = "groupCk"
        Me.groupCk.Size = New System.Drawing.Size(152, 19)
        Me.groupCk.TabIndex = 16
        Me.groupCk.Tag = "Tick this option to search for the entered data in the Group Name field."
        Me.groupCk.Text = "&4 Search Group Name."
        Me.groupCk.UseVisualStyleBackColor = False
        '
        'catalogCk
        '
        Me.catalogCk.AutoSize = True
        Me.catalogCk.BackColor = System.Drawing.Color.Transparent
        Me.catalogCk.Checked = True
        Me.catalogCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.catalogCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.catalogCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.catalogCk.Location = New System.Drawing.Point(822, 190)
        Me.catalogCk.Name = "catalogCk"
        Me.catalogCk.Size = New System.Drawing.Size(156, 19)
        Me.catalogCk.TabIndex = 15
        Me.catalogCk.Tag = "Tick this option to search for the entered data in the Catalogue number field."
        Me.catalogCk.Text = "&3 Search Catalogue No."
        Me.catalogCk.UseVisualStyleBackColor = False
        '
        'descripCk
        '
        Me.descripCk.AutoSize = True
        Me.descripCk.BackColor = System.Drawing.Color.Transparent
        Me.descripCk.Checked = True
        Me.descripCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.descripCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descripCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.descripCk.Location = New System.Drawing.Point(822, 172)
        Me.descripCk.Name = "descripCk"
        Me.descripCk.Size = New System.Drawing.Size(146, 19)
        Me.descripCk.TabIndex = 14
        Me.descripCk.Tag = "Tick this option to search for the entered data in the Description field."
        Me.descripCk.Text = "&2 Search  Description."
        Me.descripCk.UseVisualStyleBackColor = False
        '
        'partnumCk
        '
        Me.partnumCk.AutoSize = True
        Me.partnumCk.BackColor = System.Drawing.Color.Transparent
        Me.partnumCk.Checked = True
        Me.partnumCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.partnumCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.partnumCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.partnumCk.Location = New System.Drawing.Point(822, 154)
        Me.partnumCk.Name = "partnumCk"
        Me.partnumCk.Size = New System.Drawing.Size(122, 19)
        Me.partnumCk.TabIndex = 13
        Me.partnumCk.Tag = "Tick this option to search for the entered data in the Part number /Barcode fiel" & _
            "d."
        Me.partnumCk.Text = "&1 Search Part No."
        Me.partnumCk.UseVisualStyleBackColor = False
        '
        'PartPgDnBut
        '
        Me.PartPgDnBut.BackColor = System.Drawing.Color.Transparent
        Me.PartPgDnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PartPgDnBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.PartPgDnBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.PartPgDnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.PartPgDnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.PartPgDnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PartPgDnBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartPgDnBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PartPgDnBut.Image = CType(resources.GetObject("PartPgDnBut.Image"), System.Drawing.Image)
        Me.PartPgDnBut.Location = New System.Drawing.Point(740, 271)
        Me.PartPgDnBut.Name = "PartPgDnBut"
        Me.PartPgDnBut.Size = New System.Drawing.Size(69, 60)
        Me.PartPgDnBut.TabIndex = 5
        Me.PartPgDnBut.TabStop = False
        Me.PartPgDnBut.Tag = "Click or Hold down to page DOWN the list. "
        Me.PartPgDnBut.Text = "Pg Dn"
        Me.PartPgDnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PartPgDnBut.UseVisualStyleBackColor = False
        '
        'ExitFindBut
        '
        Me.ExitFindBut.BackColor = System.Drawing.Color.Transparent
        Me.ExitFindBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExitFindBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.ExitFindBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.ExitFindBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.ExitFindBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.ExitFindBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ExitFindBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExitFindBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ExitFindBut.Image = CType(resources.GetObject("ExitFindBut.Image"), System.Drawing.Image)
        Me.ExitFindBut.Location = New System.Drawing.Point(740, 340)
        Me.ExitFindBut.Name = "ExitFindBut"
        Me.ExitFindBut.Size = New System.Drawing.Size(69, 60)
        Me.ExitFindBut.TabIndex = 6
        Me.ExitFindBut.Tag = "Click to Exit and Return to Sacan mode. "
        Me.ExitFindBut.Text = "E&xit Find"
        Me.ExitFindBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ExitFindBut.UseVisualStyleBackColor = False
        '
        'findCk
        '
        Me.findCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.findCk.BackColor = System.Drawing.Color.Transparent
        Me.findCk.BackgroundImage = My.Resources.Resources.butInOrg2
        Me.findCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.findCk.Checked = True
        Me.findCk.CheckState = System.Windows.Forms.CheckState.Checked
        Me.findCk.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.findCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.findCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.findCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.findCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.findCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.findCk.Location = New System.Drawing.Point(821, 7)
        Me.findCk.Name = "findCk"
        Me.findCk.Size = New System.Drawing.Size(82, 40)
        Me.findCk.TabIndex = 7
        Me.findCk.TabStop = False
        Me.findCk.Tag = "Click to find in the full data base."
        Me.findCk.Text = "= &Find"
        Me.findCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.findCk.UseVisualStyleBackColor = False
        '
        'selectBut
        '
        Me.selectBut.BackColor = System.Drawing.Color.Transparent
        Me.selectBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.selectBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(229, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.selectBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.selectBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.selectBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.selectBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.selectBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.selectBut.Image = CType(resources.GetObject("selectBut.Image"), System.Drawing.Image)
        Me.selectBut.Location = New System.Drawing.Point(740, 7)
        Me.selectBut.Name = "selectBut"
        Me.selectBut.Size = New System.Drawing.Size(69, 60)
        Me.selectBut.TabIndex = 1
        Me.selectBut.Tag = "Click to Select the part highlighted in the list."
        Me.selectBut.Text = "Ok Select"
        Me.selectBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.selectBut.UseVisualStyleBackColor = False
        '
        'PartupBut
        '
        Me.PartupBut.BackColor = System.Drawing.Color.Transparent
        Me.PartupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PartupBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.PartupBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.PartupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.PartupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.PartupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PartupBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PartupBut.Image = CType(resources.GetObject("PartupBut.Image"), System.Drawing.Image)
        Me.PartupBut.Location = New System.Drawing.Point(740, 76)
        Me.PartupBut.Name = "PartupBut"
        Me.PartupBut.Size = New System.Drawing.Size(69, 60)
        Me.PartupBut.TabIndex = 2
        Me.PartupBut.TabStop = False
        Me.PartupBut.Tag = "Click or hold down to scroll UP the list. "
        Me.PartupBut.Text = "&Up"
        Me.PartupBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.PartupBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PartupBut.UseVisualStyleBackColor = False
        '
        'PartDnBut
        '
        Me.PartDnBut.BackColor = System.Drawing.Color.Transparent
        Me.PartDnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PartDnBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(190, Byte), Integer))
        Me.PartDnBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.PartDnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.PartDnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.PartDnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PartDnBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartDnBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PartDnBut.Image = CType(resources.GetObject("PartDnBut.Image"), System.Drawing.Image)
        Me.PartDnBut.Location = New System.Drawing.Point(740, 139)
        Me.PartDnBut.Name = "PartDnBut"
        Me.PartDnBut.Size = New System.Drawing.Size(69, 60)
        Me.PartDnBut.TabIndex = 3
        Me.PartDnBut.TabStop = False
        Me.PartDnBut.Tag = "Click or hold down to scroll DOWN the list. "
        Me.PartDnBut.Text = "&Down"
        Me.PartDnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PartDnBut.UseVisualStyleBackColor = False
        '
        'findbox
        '
        Me.findbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.findbox.Location = New System.Drawing.Point(820, 53)
        Me.findbox.Name = "findbox"
        Me.findbox.Size = New System.Drawing.Size(174, 29)
        Me.findbox.TabIndex = 0
        Me.findbox.Tag = "Scan number  or  type data to find."
        '
        'PartPgUpBut
        '
        Me.PartPgUpBut.BackColor = System.Drawing.Color.Transparent
        Me.PartPgUpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PartPgUpBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.PartPgUpBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.LimeGreen
        Me.PartPgUpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LimeGreen
        Me.PartPgUpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Honeydew
        Me.PartPgUpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PartPgUpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartPgUpBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PartPgUpBut.Image = CType(resources.GetObject("PartPgUpBut.Image"), System.Drawing.Image)
        Me.PartPgUpBut.Location = New System.Drawing.Point(740, 208)
        Me.PartPgUpBut.Name = "PartPgUpBut"
        Me.PartPgUpBut.Size = New System.Drawing.Size(69, 60)
        Me.PartPgUpBut.TabIndex = 4
        Me.PartPgUpBut.TabStop = False
        Me.PartPgUpBut.Tag = "Click or Hold down to page UP the list. "
        Me.PartPgUpBut.Text = "Pg Up"
        Me.PartPgUpBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.PartPgUpBut.UseVisualStyleBackColor = False
        '
        'PartsList
        '
        Me.PartsList.AllowColumnReorder = True
        Me.PartsList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PartsList.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.PartsList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.recnum, Me.Part, Me.des, Me.catalogue, Me.Price})
        Me.PartsList.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PartsList.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.PartsList.FullRowSelect = True
        Me.PartsList.GridLines = True
        Me.PartsList.HideSelection = False
        Me.PartsList.Location = New System.Drawing.Point(6, 5)
        Me.PartsList.MultiSelect = False
        Me.PartsList.Name = "PartsList"
        Me.PartsList.Size = New System.Drawing.Size(728, 379)
        Me.PartsList.TabIndex = 0
        Me.PartsList.Tag = "Click column header to sort by.     "
        Me.PartsList.UseCompatibleStateImageBehavior = False
        Me.PartsList.View = System.Windows.Forms.View.Details
        Me.PartsList.VirtualMode = True
        '
        'recnum
        '
        Me.recnum.Text = "recnom"
        Me.recnum.Width = 3
        '
        'Part
        '
        Me.Part.Text = "    Part Number"
        Me.Part.Width = 130
        '
        'des
        '
        Me.des.Text = "      Part Description"
        Me.des.Width = 328
        '
        'catalogue
        '
        Me.catalogue.Text = "    Catalogue No."
        Me.catalogue.Width = 148
        '
        'Price
        '
        Me.Price.Text = "    Price     "
        Me.Price.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Price.Width = 95
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Panel4.BackColor = System.Drawing.Color.Black
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.retailLabel)
        Me.Panel4.Controls.Add(Me.binLabel)
        Me.Panel4.Controls.Add(Me.GroupLabel)
        Me.Panel4.Controls.Add(Me.stocklabel)
        Me.Panel4.Controls.Add(Me.PointListLabel)
        Me.Panel4.Controls.Add(Me.DateLabel)
        Me.Panel4.Controls.Add(Me.Label141)
        Me.Panel4.Controls.Add(Me.Label117)
        Me.Panel4.Controls.Add(Me.Label82)
        Me.Panel4.Controls.Add(Me.Label113)
        Me.Panel4.Controls.Add(Me.Label115)
        Me.Panel4.Controls.Add(Me.Label119)
        Me.Panel4.Location = New System.Drawing.Point(6, 383)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(728, 18)
        Me.Panel4.TabIndex = 203
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Gray
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label25.Location = New System.Drawing.Point(727, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(1, 18)
        Me.Label25.TabIndex = 190
        '
        'retailLabel
        '
        Me.retailLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.retailLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.retailLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.retailLabel.ForeColor = System.Drawing.Color.Black
        Me.retailLabel.Location = New System.Drawing.Point(446, -1)
        Me.retailLabel.Name = "retailLabel"
        Me.retailLabel.Size = New System.Drawing.Size(75, 18)
        Me.retailLabel.TabIndex = 189
        Me.retailLabel.Text = "00000000"
        Me.retailLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'binLabel
        '
        Me.binLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.binLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.binLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.binLabel.ForeColor = System.Drawing.Color.Black
        Me.binLabel.Location = New System.Drawing.Point(320, -1)
        Me.binLabel.Name = "binLabel"
        Me.binLabel.Size = New System.Drawing.Size(75, 18)
        Me.binLabel.TabIndex = 185
        Me.binLabel.Text = "00000000"
        Me.binLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupLabel
        '
        Me.GroupLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.GroupLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GroupLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupLabel.ForeColor = System.Drawing.Color.Black
        Me.GroupLabel.Location = New System.Drawing.Point(574, -1)
        Me.GroupLabel.Name = "GroupLabel"
        Me.GroupLabel.Size = New System.Drawing.Size(133, 18)
        Me.GroupLabel.TabIndex = 187
        Me.GroupLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'stocklabel
        '
        Me.stocklabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.stocklabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.stocklabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stocklabel.ForeColor = System.Drawing.Color.Black
        Me.stocklabel.Location = New System.Drawing.Point(45, -1)
        Me.stocklabel.Name = "stocklabel"
        Me.stocklabel.Size = New System.Drawing.Size(69, 18)
        Me.stocklabel.TabIndex = 179
        Me.stocklabel.Text = "00000000"
        Me.stocklabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PointListLabel
        '
        Me.PointListLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.PointListLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PointListLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PointListLabel.ForeColor = System.Drawing.Color.Black
        Me.PointListLabel.Location = New System.Drawing.Point(167, -1)
        Me.PointListLabel.Name = "PointListLabel"
        Me.PointListLabel.Size = New System.Drawing.Size(27, 18)
        Me.PointListLabel.TabIndex = 181
        Me.PointListLabel.Text = "00"
        Me.PointListLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DateLabel
        '
        Me.DateLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.DateLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DateLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateLabel.ForeColor = System.Drawing.Color.Black
        Me.DateLabel.Location = New System.Drawing.Point(237, -1)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(46, 18)
        Me.DateLabel.TabIndex = 183
        Me.DateLabel.Text = "00-00"
        Me.DateLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.Color.Transparent
        Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Label141.Location = New System.Drawing.Point(398, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(49, 18)
        Me.Label141.TabIndex = 188
        Me.Label141.Text = "Retail"
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Label117.Location = New System.Drawing.Point(286, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(35, 18)
        Me.Label117.TabIndex = 184
        Me.Label117.Text = "Bin"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Label82.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label82.Location = New System.Drawing.Point(0, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(45, 18)
        Me.Label82.TabIndex = 178
        Me.Label82.Text = "Stock"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Label113.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label113.Location = New System.Drawing.Point(117, 0)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(51, 18)
        Me.Label113.TabIndex = 180
        Me.Label113.Text = "Points"
        Me.Label113.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Label115.Location = New System.Drawing.Point(197, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(41, 18)
        Me.Label115.TabIndex = 182
        Me.Label115.Text = "Date"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.Label119.Location = New System.Drawing.Point(524, 0)
        Me.Label119.Margin = New System.Windows.Forms.Padding(0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(53, 18)
        Me.Label119.TabIndex = 186
        Me.Label119.Text = "Group"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'FindRetCk
        '
        Me.FindRetCk.AutoSize = True
        Me.FindRetCk.BackColor = System.Drawing.Color.Transparent
        Me.FindRetCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FindRetCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.FindRetCk.Location = New System.Drawing.Point(822, 130)
        Me.FindRetCk.Name = "FindRetCk"
        Me.FindRetCk.Size = New System.Drawing.Size(157, 19)
        Me.FindRetCk.TabIndex = 12
        Me.FindRetCk.Tag = "Tick this option to return from find after a part has been selected."
        Me.FindRetCk.Text = "&0 Return After Selection."
        Me.FindRetCk.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(823, 391)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(176, 14)
        Me.Label26.TabIndex = 240
        Me.Label26.Text = "Click picture to enlarge / reduse."
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'staffPanel
        '
        Me.staffPanel.BackColor = System.Drawing.Color.Transparent
        Me.staffPanel.BackgroundImage = CType(resources.GetObject("staffPanel.BackgroundImage"), System.Drawing.Image)
        Me.staffPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.staffPanel.Controls.Add(Me.UserInputCk)
        Me.staffPanel.Controls.Add(Me.Label11)
        Me.staffPanel.Controls.Add(Me.staffOKBut)
        Me.staffPanel.Controls.Add(Me.StaffupBut)
        Me.staffPanel.Controls.Add(Me.staffDnBut)
        Me.staffPanel.Controls.Add(Me.LockStaffCk)
        Me.staffPanel.Controls.Add(Me.staffCk)
        Me.staffPanel.Controls.Add(Me.saveUserBut)
        Me.staffPanel.Controls.Add(Me.UserChangeBut)
        Me.staffPanel.Controls.Add(Me.Label9)
        Me.staffPanel.Controls.Add(Me.salesCombo)
        Me.staffPanel.Location = New System.Drawing.Point(1235, 51)
        Me.staffPanel.Name = "staffPanel"
        Me.staffPanel.Size = New System.Drawing.Size(1053, 206)
        Me.staffPanel.TabIndex = 6
        Me.staffPanel.Visible = False
        '
        'UserInputCk
        '
        Me.UserInputCk.AutoSize = True
        Me.UserInputCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UserInputCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UserInputCk.Location = New System.Drawing.Point(145, 106)
        Me.UserInputCk.Name = "UserInputCk"
        Me.UserInputCk.Size = New System.Drawing.Size(183, 20)
        Me.UserInputCk.TabIndex = 30
        Me.UserInputCk.Tag = "Asks for the Sales Staff's Number to be typed in. "
        Me.UserInputCk.Text = "&Must Type in user number."
        Me.UserInputCk.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.LightGray
        Me.Label11.Location = New System.Drawing.Point(607, 66)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 13)
        Me.Label11.TabIndex = 29
        Me.Label11.Text = "F4"
        '
        'staffOKBut
        '
        Me.staffOKBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.staffOKBut.BackColor = System.Drawing.Color.Transparent
        Me.staffOKBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.staffOKBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.staffOKBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGoldenrod
        Me.staffOKBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.staffOKBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.staffOKBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.staffOKBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.staffOKBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.staffOKBut.Image = CType(resources.GetObject("staffOKBut.Image"), System.Drawing.Image)
        Me.staffOKBut.Location = New System.Drawing.Point(666, 136)
        Me.staffOKBut.Name = "staffOKBut"
        Me.staffOKBut.Size = New System.Drawing.Size(76, 51)
        Me.staffOKBut.TabIndex = 1
        Me.staffOKBut.Tag = "Click to Select name and Return."
        Me.staffOKBut.Text = "&Done"
        Me.staffOKBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.staffOKBut.UseVisualStyleBackColor = False
        '
        'StaffupBut
        '
        Me.StaffupBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.StaffupBut.BackColor = System.Drawing.Color.Transparent
        Me.StaffupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StaffupBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StaffupBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGoldenrod
        Me.StaffupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.StaffupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.StaffupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.StaffupBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StaffupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.StaffupBut.Image = CType(resources.GetObject("StaffupBut.Image"), System.Drawing.Image)
        Me.StaffupBut.Location = New System.Drawing.Point(666, 17)
        Me.StaffupBut.Name = "StaffupBut"
        Me.StaffupBut.Size = New System.Drawing.Size(76, 52)
        Me.StaffupBut.TabIndex = 3
        Me.StaffupBut.Tag = "Click to Move up 1 Name in list."
        Me.StaffupBut.Text = "Up"
        Me.StaffupBut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.StaffupBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.StaffupBut.UseVisualStyleBackColor = False
        '
        'staffDnBut
        '
        Me.staffDnBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.staffDnBut.BackColor = System.Drawing.Color.Transparent
        Me.staffDnBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.staffDnBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.staffDnBut.FlatAppearance.CheckedBackColor = System.Drawing.Color.DarkGoldenrod
        Me.staffDnBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.staffDnBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Linen
        Me.staffDnBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.staffDnBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.staffDnBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.staffDnBut.Image = CType(resources.GetObject("staffDnBut.Image"), System.Drawing.Image)
        Me.staffDnBut.Location = New System.Drawing.Point(666, 77)
        Me.staffDnBut.Name = "staffDnBut"
        Me.staffDnBut.Size = New System.Drawing.Size(76, 51)
        Me.staffDnBut.TabIndex = 2
        Me.staffDnBut.Tag = "Click to Move down 1 Name in list."
        Me.staffDnBut.Text = "Down"
        Me.staffDnBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.staffDnBut.UseVisualStyleBackColor = False
        '
        'LockStaffCk
        '
        Me.LockStaffCk.AutoSize = True

    End Sub

End Class
