Imports System.Math
Imports System
Imports System.IO.Ports
Imports System.Media
Imports Microsoft.VisualBasic
Imports System.Net.Mail
Imports System.Windows.Forms
Imports RareFind.DigitalDocumentCreation
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Security.Permissions
Imports System.Drawing.Imaging
Imports System.Deployment.Application
Imports System.ComponentModel

Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pointForm))
        ' 
        ' taxtotLabel
        ' 
        Me.taxtotLabel.ForeColor = System.Drawing.Color.Green
        Me.taxtotLabel.Location = New System.Drawing.Point(390, 365)
        Me.taxtotLabel.Name = "taxtotLabel"
        ' 23 high, not 20: Mono draws no text where the line is taller than the label.
        Me.taxtotLabel.Size = New System.Drawing.Size(114, 23)
        Me.taxtotLabel.TabIndex = 50
        Me.taxtotLabel.Tag = "Tax on Invoice."
        Me.taxtotLabel.Text = "$0.00"
        Me.taxtotLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ' 
        ' changeLabel
        ' 
        Me.changeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.changeLabel.BackColor = System.Drawing.Color.Honeydew
        Me.changeLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        ' 16 pt, not 18: Mono draws no text at all where an 18 pt line is taller than this box.
        Me.changeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 16F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.changeLabel.ForeColor = System.Drawing.Color.RoyalBlue
        Me.changeLabel.Location = New System.Drawing.Point(109, 360)
        Me.changeLabel.Name = "changeLabel"
        ' 34 high: Mono draws no text where the line is taller than the label.
        Me.changeLabel.Size = New System.Drawing.Size(189, 34)
        Me.changeLabel.TabIndex = 49
        Me.changeLabel.Tag = "Change to be given."
        Me.changeLabel.Text = "$0.00"
        Me.changeLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ' 
        ' GtotLabel
        ' 
        Me.GtotLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GtotLabel.BackColor = System.Drawing.Color.Honeydew
        Me.GtotLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        ' 16 pt, not 18: Mono draws no text at all where an 18 pt line is taller than this box.
        Me.GtotLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 16F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.GtotLabel.ForeColor = System.Drawing.Color.FromArgb((CByte(64)), (CByte(64)), (CByte(64)))
        Me.GtotLabel.Location = New System.Drawing.Point(587, 360)
        Me.GtotLabel.Name = "GtotLabel"
        Me.GtotLabel.Size = New System.Drawing.Size(205, 28)
        Me.GtotLabel.TabIndex = 48
        Me.GtotLabel.Tag = "Amount to be Paid on this Invoice."
        Me.GtotLabel.Text = "$0.00"
        Me.GtotLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        ' 
        ' Label8
        ' 
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb((CByte(0)), (CByte(64)), (CByte(0)))
        Me.Label8.Location = New System.Drawing.Point(543, 366)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 20)
        Me.Label8.TabIndex = 47
        Me.Label8.Text = "PAY"
        ' 
        ' Label7
        ' 
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb((CByte(0)), (CByte(64)), (CByte(0)))
        Me.Label7.Location = New System.Drawing.Point(341, 366)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 20)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "TAX"
        ' 
        ' Label6
        ' 
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb((CByte(0)), (CByte(64)), (CByte(0)))
        Me.Label6.Location = New System.Drawing.Point(732, 171)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 15)
        Me.Label6.TabIndex = 45
        Me.Label6.Text = "Quantity"
        ' 
        ' editmodeLabel
        ' 
        Me.editmodeLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.editmodeLabel.BackColor = System.Drawing.Color.Transparent
        Me.editmodeLabel.Font = New System.Drawing.Font("Times New Roman", 20.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.editmodeLabel.ForeColor = System.Drawing.Color.FromArgb((CByte(0)), (CByte(64)), (CByte(0)))
        Me.editmodeLabel.Location = New System.Drawing.Point(333, 113)
        Me.editmodeLabel.Name = "editmodeLabel"
        Me.editmodeLabel.Size = New System.Drawing.Size(326, 40)
        Me.editmodeLabel.TabIndex = 209
        Me.editmodeLabel.Text = "Edit Item Details Mode"
        Me.editmodeLabel.Visible = False
        ' 
        ' Label5
        ' 
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb((CByte(0)), (CByte(64)), (CByte(0)))
        Me.Label5.Location = New System.Drawing.Point(699, 171)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 15)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Tax"
        ' 
        ' Label4
        ' 
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb((CByte(0)), (CByte(64)), (CByte(0)))
        Me.Label4.Location = New System.Drawing.Point(625, 171)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(69, 15)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Sell Price"
        ' 
        ' Label3
        ' 
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb((CByte(0)), (CByte(64)), (CByte(0)))
        Me.Label3.Location = New System.Drawing.Point(346, 171)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 15)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Description"
        ' 
        ' Label2
        ' 
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb((CByte(0)), (CByte(64)), (CByte(0)))
        Me.Label2.Location = New System.Drawing.Point(44, 171)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(98, 15)
        Me.Label2.TabIndex = 41
        Me.Label2.Tag = "0"
        Me.Label2.Text = "Part / Barcode"
        ' 
        ' partBox7
        ' 
        Me.partBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.partBox7.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.partBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.partBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.partBox7.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.partBox7.Location = New System.Drawing.Point(33, 329)
        Me.partBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.partBox7.MaxLength = 15
        Me.partBox7.Name = "partBox7"
        Me.partBox7.ReadOnly = True
        Me.partBox7.Size = New System.Drawing.Size(135, 24)
        Me.partBox7.TabIndex = 30
        Me.partBox7.TabStop = False
        Me.partBox7.Tag = "7"
        Me.partBox7.WordWrap = False
        ' 
        ' partBox6
        ' 
        Me.partBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.partBox6.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.partBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.partBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.partBox6.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.partBox6.Location = New System.Drawing.Point(33, 306)
        Me.partBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.partBox6.MaxLength = 15
        Me.partBox6.Name = "partBox6"
        Me.partBox6.ReadOnly = True
        Me.partBox6.Size = New System.Drawing.Size(135, 24)
        Me.partBox6.TabIndex = 25
        Me.partBox6.TabStop = False
        Me.partBox6.Tag = "6"
        Me.partBox6.WordWrap = False
        ' 
        ' partBox5
        ' 
        Me.partBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.partBox5.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.partBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.partBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.partBox5.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.partBox5.Location = New System.Drawing.Point(33, 283)
        Me.partBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.partBox5.MaxLength = 15
        Me.partBox5.Name = "partBox5"
        Me.partBox5.ReadOnly = True
        Me.partBox5.Size = New System.Drawing.Size(135, 24)
        Me.partBox5.TabIndex = 20
        Me.partBox5.TabStop = False
        Me.partBox5.Tag = "5"
        Me.partBox5.WordWrap = False
        ' 
        ' partBox4
        ' 
        Me.partBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.partBox4.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.partBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.partBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.partBox4.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.partBox4.Location = New System.Drawing.Point(33, 260)
        Me.partBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.partBox4.MaxLength = 15
        Me.partBox4.Name = "partBox4"
        Me.partBox4.ReadOnly = True
        Me.partBox4.Size = New System.Drawing.Size(135, 24)
        Me.partBox4.TabIndex = 15
        Me.partBox4.TabStop = False
        Me.partBox4.Tag = "4"
        Me.partBox4.WordWrap = False
        ' 
        ' partBox3
        ' 
        Me.partBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.partBox3.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.partBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.partBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.partBox3.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.partBox3.Location = New System.Drawing.Point(33, 237)
        Me.partBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.partBox3.MaxLength = 15
        Me.partBox3.Name = "partBox3"
        Me.partBox3.ReadOnly = True
        Me.partBox3.Size = New System.Drawing.Size(135, 24)
        Me.partBox3.TabIndex = 10
        Me.partBox3.TabStop = False
        Me.partBox3.Tag = "3"
        Me.partBox3.WordWrap = False
        ' 
        ' partBox2
        ' 
        Me.partBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.partBox2.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.partBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.partBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.partBox2.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.partBox2.Location = New System.Drawing.Point(33, 214)
        Me.partBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.partBox2.MaxLength = 15
        Me.partBox2.Name = "partBox2"
        Me.partBox2.ReadOnly = True
        Me.partBox2.Size = New System.Drawing.Size(135, 24)
        Me.partBox2.TabIndex = 5
        Me.partBox2.TabStop = False
        Me.partBox2.Tag = "2"
        Me.partBox2.WordWrap = False
        ' 
        ' partBox1
        ' 
        Me.partBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.partBox1.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.partBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.partBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.partBox1.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.partBox1.Location = New System.Drawing.Point(33, 191)
        Me.partBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.partBox1.MaxLength = 15
        Me.partBox1.Name = "partBox1"
        Me.partBox1.ReadOnly = True
        Me.partBox1.Size = New System.Drawing.Size(135, 24)
        Me.partBox1.TabIndex = 0
        Me.partBox1.TabStop = False
        Me.partBox1.Tag = "1"
        Me.partBox1.WordWrap = False
        ' 
        ' Label1
        ' 
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb((CByte(0)), (CByte(64)), (CByte(0)))
        Me.Label1.Location = New System.Drawing.Point(22, 366)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 20)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "CHANGE"
        ' 
        ' TextBox7
        ' 
        Me.TextBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox7.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.TextBox7.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.TextBox7.Location = New System.Drawing.Point(167, 329)
        Me.TextBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox7.MaxLength = 45
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(440, 24)
        Me.TextBox7.TabIndex = 31
        Me.TextBox7.Tag = "7"
        Me.TextBox7.WordWrap = False
        ' 
        ' priceBox7
        ' 
        Me.priceBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.priceBox7.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.priceBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.priceBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.priceBox7.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.priceBox7.Location = New System.Drawing.Point(606, 329)
        Me.priceBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.priceBox7.MaxLength = 11
        Me.priceBox7.Name = "priceBox7"
        Me.priceBox7.Size = New System.Drawing.Size(90, 24)
        Me.priceBox7.TabIndex = 32
        Me.priceBox7.Tag = "7"
        Me.priceBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.priceBox7.WordWrap = False
        ' 
        ' TaxBox7
        ' 
        Me.TaxBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TaxBox7.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.TaxBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TaxBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.TaxBox7.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.TaxBox7.Location = New System.Drawing.Point(695, 329)
        Me.TaxBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.TaxBox7.MaxLength = 5
        Me.TaxBox7.Name = "TaxBox7"
        Me.TaxBox7.Size = New System.Drawing.Size(37, 24)
        Me.TaxBox7.TabIndex = 33
        Me.TaxBox7.Tag = "7"
        Me.TaxBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TaxBox7.WordWrap = False
        ' 
        ' QtyBox7
        ' 
        Me.QtyBox7.AcceptsTab = True
        Me.QtyBox7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QtyBox7.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.QtyBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.QtyBox7.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.QtyBox7.Location = New System.Drawing.Point(731, 329)
        Me.QtyBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.QtyBox7.MaxLength = 8
        Me.QtyBox7.Name = "QtyBox7"
        Me.QtyBox7.Size = New System.Drawing.Size(62, 24)
        Me.QtyBox7.TabIndex = 34
        Me.QtyBox7.Tag = "7"
        Me.QtyBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.QtyBox7.WordWrap = False
        ' 
        ' TextBox6
        ' 
        Me.TextBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox6.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.TextBox6.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.TextBox6.Location = New System.Drawing.Point(167, 306)
        Me.TextBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox6.MaxLength = 45
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(440, 24)
        Me.TextBox6.TabIndex = 26
        Me.TextBox6.Tag = "6"
        Me.TextBox6.WordWrap = False
        ' 
        ' priceBox6
        ' 
        Me.priceBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.priceBox6.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.priceBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.priceBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.priceBox6.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.priceBox6.Location = New System.Drawing.Point(606, 306)
        Me.priceBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.priceBox6.MaxLength = 11
        Me.priceBox6.Name = "priceBox6"
        Me.priceBox6.Size = New System.Drawing.Size(90, 24)
        Me.priceBox6.TabIndex = 27
        Me.priceBox6.Tag = "6"
        Me.priceBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.priceBox6.WordWrap = False
        ' 
        ' TaxBox6
        ' 
        Me.TaxBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TaxBox6.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.TaxBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TaxBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.TaxBox6.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.TaxBox6.Location = New System.Drawing.Point(695, 306)
        Me.TaxBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.TaxBox6.MaxLength = 5
        Me.TaxBox6.Name = "TaxBox6"
        Me.TaxBox6.Size = New System.Drawing.Size(37, 24)
        Me.TaxBox6.TabIndex = 28
        Me.TaxBox6.Tag = "6"
        Me.TaxBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TaxBox6.WordWrap = False
        ' 
        ' QtyBox6
        ' 
        Me.QtyBox6.AcceptsTab = True
        Me.QtyBox6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QtyBox6.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.QtyBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.QtyBox6.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.QtyBox6.Location = New System.Drawing.Point(731, 306)
        Me.QtyBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.QtyBox6.MaxLength = 8
        Me.QtyBox6.Name = "QtyBox6"
        Me.QtyBox6.Size = New System.Drawing.Size(62, 24)
        Me.QtyBox6.TabIndex = 29
        Me.QtyBox6.Tag = "6"
        Me.QtyBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.QtyBox6.WordWrap = False
        ' 
        ' TextBox5
        ' 
        Me.TextBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox5.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.TextBox5.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.TextBox5.Location = New System.Drawing.Point(167, 283)
        Me.TextBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox5.MaxLength = 45
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(440, 24)
        Me.TextBox5.TabIndex = 21
        Me.TextBox5.Tag = "5"
        Me.TextBox5.WordWrap = False
        ' 
        ' priceBox5
        ' 
        Me.priceBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.priceBox5.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.priceBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.priceBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.priceBox5.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.priceBox5.Location = New System.Drawing.Point(606, 283)
        Me.priceBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.priceBox5.MaxLength = 11
        Me.priceBox5.Name = "priceBox5"
        Me.priceBox5.Size = New System.Drawing.Size(90, 24)
        Me.priceBox5.TabIndex = 22
        Me.priceBox5.Tag = "5"
        Me.priceBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.priceBox5.WordWrap = False
        ' 
        ' TaxBox5
        ' 
        Me.TaxBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TaxBox5.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.TaxBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TaxBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.TaxBox5.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.TaxBox5.Location = New System.Drawing.Point(695, 283)
        Me.TaxBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.TaxBox5.MaxLength = 5
        Me.TaxBox5.Name = "TaxBox5"
        Me.TaxBox5.Size = New System.Drawing.Size(37, 24)
        Me.TaxBox5.TabIndex = 23
        Me.TaxBox5.Tag = "5"
        Me.TaxBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TaxBox5.WordWrap = False
        ' 
        ' QtyBox5
        ' 
        Me.QtyBox5.AcceptsTab = True
        Me.QtyBox5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QtyBox5.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.QtyBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.QtyBox5.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.QtyBox5.Location = New System.Drawing.Point(731, 283)
        Me.QtyBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.QtyBox5.MaxLength = 8
        Me.QtyBox5.Name = "QtyBox5"
        Me.QtyBox5.Size = New System.Drawing.Size(62, 24)
        Me.QtyBox5.TabIndex = 24
        Me.QtyBox5.Tag = "5"
        Me.QtyBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.QtyBox5.WordWrap = False
        ' 
        ' TextBox4
        ' 
        Me.TextBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox4.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.TextBox4.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.TextBox4.Location = New System.Drawing.Point(167, 260)
        Me.TextBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox4.MaxLength = 45
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(440, 24)
        Me.TextBox4.TabIndex = 16
        Me.TextBox4.Tag = "4"
        Me.TextBox4.WordWrap = False
        ' 
        ' priceBox4
        ' 
        Me.priceBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.priceBox4.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.priceBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.priceBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.priceBox4.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.priceBox4.Location = New System.Drawing.Point(606, 260)
        Me.priceBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.priceBox4.MaxLength = 11
        Me.priceBox4.Name = "priceBox4"
        Me.priceBox4.Size = New System.Drawing.Size(90, 24)
        Me.priceBox4.TabIndex = 17
        Me.priceBox4.Tag = "4"
        Me.priceBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.priceBox4.WordWrap = False
        ' 
        ' TaxBox4
        ' 
        Me.TaxBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TaxBox4.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.TaxBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TaxBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.TaxBox4.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.TaxBox4.Location = New System.Drawing.Point(695, 260)
        Me.TaxBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.TaxBox4.MaxLength = 5
        Me.TaxBox4.Name = "TaxBox4"
        Me.TaxBox4.Size = New System.Drawing.Size(37, 24)
        Me.TaxBox4.TabIndex = 18
        Me.TaxBox4.Tag = "4"
        Me.TaxBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TaxBox4.WordWrap = False
        ' 
        ' QtyBox4
        ' 
        Me.QtyBox4.AcceptsTab = True
        Me.QtyBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QtyBox4.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.QtyBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.QtyBox4.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.QtyBox4.Location = New System.Drawing.Point(731, 260)
        Me.QtyBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.QtyBox4.MaxLength = 8
        Me.QtyBox4.Name = "QtyBox4"
        Me.QtyBox4.Size = New System.Drawing.Size(62, 24)
        Me.QtyBox4.TabIndex = 19
        Me.QtyBox4.Tag = "4"
        Me.QtyBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.QtyBox4.WordWrap = False
        ' 
        ' TextBox3
        ' 
        Me.TextBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.TextBox3.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.TextBox3.Location = New System.Drawing.Point(167, 237)
        Me.TextBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox3.MaxLength = 45
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(440, 24)
        Me.TextBox3.TabIndex = 11
        Me.TextBox3.Tag = "3"
        Me.TextBox3.WordWrap = False
        ' 
        ' priceBox3
        ' 
        Me.priceBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.priceBox3.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.priceBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.priceBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.priceBox3.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.priceBox3.Location = New System.Drawing.Point(606, 237)
        Me.priceBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.priceBox3.MaxLength = 11
        Me.priceBox3.Name = "priceBox3"
        Me.priceBox3.Size = New System.Drawing.Size(90, 24)
        Me.priceBox3.TabIndex = 12
        Me.priceBox3.Tag = "3"
        Me.priceBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.priceBox3.WordWrap = False
        ' 
        ' TaxBox3
        ' 
        Me.TaxBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TaxBox3.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.TaxBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TaxBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.TaxBox3.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.TaxBox3.Location = New System.Drawing.Point(695, 237)
        Me.TaxBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.TaxBox3.MaxLength = 5
        Me.TaxBox3.Name = "TaxBox3"
        Me.TaxBox3.Size = New System.Drawing.Size(37, 24)
        Me.TaxBox3.TabIndex = 13
        Me.TaxBox3.Tag = "3"
        Me.TaxBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TaxBox3.WordWrap = False
        ' 
        ' QtyBox3
        ' 
        Me.QtyBox3.AcceptsTab = True
        Me.QtyBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QtyBox3.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.QtyBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.QtyBox3.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.QtyBox3.Location = New System.Drawing.Point(731, 237)
        Me.QtyBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.QtyBox3.MaxLength = 8
        Me.QtyBox3.Name = "QtyBox3"
        Me.QtyBox3.Size = New System.Drawing.Size(62, 24)
        Me.QtyBox3.TabIndex = 14
        Me.QtyBox3.Tag = "3"
        Me.QtyBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.QtyBox3.WordWrap = False
        ' 
        ' TextBox2
        ' 
        Me.TextBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox2.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.TextBox2.Location = New System.Drawing.Point(167, 214)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox2.MaxLength = 45
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(440, 24)
        Me.TextBox2.TabIndex = 6
        Me.TextBox2.Tag = "2"
        Me.TextBox2.WordWrap = False
        ' 
        ' priceBox2
        ' 
        Me.priceBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.priceBox2.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.priceBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.priceBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.priceBox2.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.priceBox2.Location = New System.Drawing.Point(606, 214)
        Me.priceBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.priceBox2.MaxLength = 11
        Me.priceBox2.Name = "priceBox2"
        Me.priceBox2.Size = New System.Drawing.Size(90, 24)
        Me.priceBox2.TabIndex = 7
        Me.priceBox2.Tag = "2"
        Me.priceBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.priceBox2.WordWrap = False
        ' 
        ' TaxBox2
        ' 
        Me.TaxBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TaxBox2.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.TaxBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TaxBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.TaxBox2.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.TaxBox2.Location = New System.Drawing.Point(695, 214)
        Me.TaxBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.TaxBox2.MaxLength = 5
        Me.TaxBox2.Name = "TaxBox2"
        Me.TaxBox2.Size = New System.Drawing.Size(37, 24)
        Me.TaxBox2.TabIndex = 8
        Me.TaxBox2.Tag = "2"
        Me.TaxBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TaxBox2.WordWrap = False
        ' 
        ' QtyBox2
        ' 
        Me.QtyBox2.AcceptsTab = True
        Me.QtyBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QtyBox2.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.QtyBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.QtyBox2.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.QtyBox2.Location = New System.Drawing.Point(731, 214)
        Me.QtyBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.QtyBox2.MaxLength = 8
        Me.QtyBox2.Name = "QtyBox2"
        Me.QtyBox2.Size = New System.Drawing.Size(62, 24)
        Me.QtyBox2.TabIndex = 9
        Me.QtyBox2.Tag = "2"
        Me.QtyBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.QtyBox2.WordWrap = False
        ' 
        ' TextBox1
        ' 
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.TextBox1.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.TextBox1.Location = New System.Drawing.Point(167, 191)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox1.MaxLength = 45
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(440, 24)
        Me.TextBox1.TabIndex = 1
        Me.TextBox1.Tag = "1"
        Me.TextBox1.WordWrap = False
        ' 
        ' priceBox1
        ' 
        Me.priceBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.priceBox1.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.priceBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.priceBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.priceBox1.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.priceBox1.Location = New System.Drawing.Point(606, 191)
        Me.priceBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.priceBox1.MaxLength = 11
        Me.priceBox1.Name = "priceBox1"
        Me.priceBox1.Size = New System.Drawing.Size(90, 24)
        Me.priceBox1.TabIndex = 2
        Me.priceBox1.Tag = "1"
        Me.priceBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.priceBox1.WordWrap = False
        ' 
        ' TaxBox1
        ' 
        Me.TaxBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TaxBox1.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.TaxBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TaxBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.TaxBox1.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.TaxBox1.Location = New System.Drawing.Point(695, 191)
        Me.TaxBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.TaxBox1.MaxLength = 5
        Me.TaxBox1.Name = "TaxBox1"
        Me.TaxBox1.Size = New System.Drawing.Size(37, 24)
        Me.TaxBox1.TabIndex = 3
        Me.TaxBox1.Tag = "1"
        Me.TaxBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TaxBox1.WordWrap = False
        ' 
        ' QtyBox1
        ' 
        Me.QtyBox1.AcceptsTab = True
        Me.QtyBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.QtyBox1.BackColor = System.Drawing.Color.FromArgb((CByte(224)), (CByte(240)), (CByte(208)))
        Me.QtyBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.QtyBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.QtyBox1.ForeColor = System.Drawing.Color.FromArgb((CByte(32)), (CByte(32)), (CByte(32)))
        Me.QtyBox1.Location = New System.Drawing.Point(731, 191)
        Me.QtyBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.QtyBox1.MaxLength = 8
        Me.QtyBox1.Name = "QtyBox1"
        Me.QtyBox1.Size = New System.Drawing.Size(62, 24)
        Me.QtyBox1.TabIndex = 4
        Me.QtyBox1.Tag = "1"
        Me.QtyBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.QtyBox1.WordWrap = False
        ' 
        ' Labelnum7
        ' 
        Me.Labelnum7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelnum7.BackColor = System.Drawing.Color.Transparent
        Me.Labelnum7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.Labelnum7.Location = New System.Drawing.Point(4, 329)
        Me.Labelnum7.Name = "Labelnum7"
        Me.Labelnum7.Size = New System.Drawing.Size(27, 24)
        Me.Labelnum7.TabIndex = 57
        Me.Labelnum7.Tag = "7"
        Me.Labelnum7.Text = "7"
        Me.Labelnum7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Labelnum6
        ' 
        Me.Labelnum6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelnum6.BackColor = System.Drawing.Color.Transparent
        Me.Labelnum6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.Labelnum6.Location = New System.Drawing.Point(4, 306)
        Me.Labelnum6.Name = "Labelnum6"
        Me.Labelnum6.Size = New System.Drawing.Size(27, 24)
        Me.Labelnum6.TabIndex = 56
        Me.Labelnum6.Tag = "6"
        Me.Labelnum6.Text = "6"
        Me.Labelnum6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Labelnum5
        ' 
        Me.Labelnum5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelnum5.BackColor = System.Drawing.Color.Transparent
        Me.Labelnum5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.Labelnum5.Location = New System.Drawing.Point(4, 283)
        Me.Labelnum5.Name = "Labelnum5"
        Me.Labelnum5.Size = New System.Drawing.Size(27, 24)
        Me.Labelnum5.TabIndex = 55
        Me.Labelnum5.Tag = "5"
        Me.Labelnum5.Text = "5"
        Me.Labelnum5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Labelnum4
        ' 
        Me.Labelnum4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelnum4.BackColor = System.Drawing.Color.Transparent
        Me.Labelnum4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.Labelnum4.Location = New System.Drawing.Point(4, 260)
        Me.Labelnum4.Name = "Labelnum4"
        Me.Labelnum4.Size = New System.Drawing.Size(27, 24)
        Me.Labelnum4.TabIndex = 54
        Me.Labelnum4.Tag = "4"
        Me.Labelnum4.Text = "4"
        Me.Labelnum4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Labelnum3
        ' 
        Me.Labelnum3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelnum3.BackColor = System.Drawing.Color.Transparent
        Me.Labelnum3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.Labelnum3.Location = New System.Drawing.Point(4, 237)
        Me.Labelnum3.Name = "Labelnum3"
        Me.Labelnum3.Size = New System.Drawing.Size(27, 24)
        Me.Labelnum3.TabIndex = 53
        Me.Labelnum3.Tag = "3"
        Me.Labelnum3.Text = "3"
        Me.Labelnum3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Labelnum2
        ' 
        Me.Labelnum2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelnum2.BackColor = System.Drawing.Color.Transparent
        Me.Labelnum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.Labelnum2.Location = New System.Drawing.Point(4, 214)
        Me.Labelnum2.Name = "Labelnum2"
        Me.Labelnum2.Size = New System.Drawing.Size(27, 24)
        Me.Labelnum2.TabIndex = 52
        Me.Labelnum2.Tag = "2"
        Me.Labelnum2.Text = "2"
        Me.Labelnum2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' Labelnum1
        ' 
        Me.Labelnum1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Labelnum1.BackColor = System.Drawing.Color.Transparent
        Me.Labelnum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.Labelnum1.Location = New System.Drawing.Point(4, 190)
        Me.Labelnum1.Name = "Labelnum1"
        Me.Labelnum1.Size = New System.Drawing.Size(27, 24)
        Me.Labelnum1.TabIndex = 51
        Me.Labelnum1.Tag = "1"
        Me.Labelnum1.Text = "1"
        Me.Labelnum1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' keyPanel
        ' 
        Me.keyPanel.AccessibleDescription = ""
        Me.keyPanel.BackgroundImage = CType((resources.GetObject("keyPanel.BackgroundImage")), System.Drawing.Image)
        Me.keyPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.keyPanel.Controls.Add(Me.ClearKey)
        Me.keyPanel.Controls.Add(Me.hotkeyshow)
        Me.keyPanel.Controls.Add(Me.RightKey)
        Me.keyPanel.Controls.Add(Me.LeftKey)
        Me.keyPanel.Controls.Add(Me.DelKey)
        Me.keyPanel.Controls.Add(Me.enterKey)
        Me.keyPanel.Controls.Add(Me.Label62)
        Me.keyPanel.Controls.Add(Me.Spacekey)
        Me.keyPanel.Controls.Add(Me.backkey)
        Me.keyPanel.Controls.Add(Me.key11)
        Me.keyPanel.Controls.Add(Me.key12)
        Me.keyPanel.Controls.Add(Me.Label57)
        Me.keyPanel.Controls.Add(Me.Label56)
        Me.keyPanel.Controls.Add(Me.key13)
        Me.keyPanel.Controls.Add(Me.Label54)
        Me.keyPanel.Controls.Add(Me.key16)
        Me.keyPanel.Controls.Add(Me.key15)
        Me.keyPanel.Controls.Add(Me.key14)
        Me.keyPanel.Controls.Add(Me.key10)
        Me.keyPanel.Controls.Add(Me.key9)
        Me.keyPanel.Controls.Add(Me.key2)
        Me.keyPanel.Controls.Add(Me.key22)
        Me.keyPanel.Controls.Add(Me.key3)
        Me.keyPanel.Controls.Add(Me.key24)
        Me.keyPanel.Controls.Add(Me.key26)
        Me.keyPanel.Controls.Add(Me.Nkey0)
        Me.keyPanel.Controls.Add(Me.Nkey9)
        Me.keyPanel.Controls.Add(Me.Nkey8)
        Me.keyPanel.Controls.Add(Me.Nkey7)
        Me.keyPanel.Controls.Add(Me.key21)
        Me.keyPanel.Controls.Add(Me.key8)
        Me.keyPanel.Controls.Add(Me.Nkey6)
        Me.keyPanel.Controls.Add(Me.key25)
        Me.keyPanel.Controls.Add(Me.Nkey5)
        Me.keyPanel.Controls.Add(Me.key7)
        Me.keyPanel.Controls.Add(Me.key20)
        Me.keyPanel.Controls.Add(Me.Nkey4)
        Me.keyPanel.Controls.Add(Me.key6)
        Me.keyPanel.Controls.Add(Me.key4)
        Me.keyPanel.Controls.Add(Me.key19)
        Me.keyPanel.Controls.Add(Me.Nkey3)
        Me.keyPanel.Controls.Add(Me.key18)
        Me.keyPanel.Controls.Add(Me.Nkey2)
        Me.keyPanel.Controls.Add(Me.Label23)
        Me.keyPanel.Controls.Add(Me.key1)
        Me.keyPanel.Controls.Add(Me.Nkey1)
        Me.keyPanel.Controls.Add(Me.Spacekey1)
        Me.keyPanel.Controls.Add(Me.key5)
        Me.keyPanel.Controls.Add(Me.key17)
        Me.keyPanel.Controls.Add(Me.key23)
        Me.keyPanel.Controls.Add(Me.capskey)
        Me.keyPanel.Location = New System.Drawing.Point(1, 218)
        Me.keyPanel.Name = "keyPanel"
        Me.keyPanel.Size = New System.Drawing.Size(1021, 462)
        Me.keyPanel.TabIndex = 2
        ' 
        ' ClearKey
        ' 
        Me.ClearKey.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ClearKey.BackColor = System.Drawing.Color.Transparent
        Me.ClearKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.ClearKey.ForeColor = System.Drawing.Color.FromArgb((CByte(0)), (CByte(64)), (CByte(0)))
        Me.ClearKey.Image = My.Resources.Resources.butkey4
        Me.ClearKey.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ClearKey.Location = New System.Drawing.Point(810, 323)
        Me.ClearKey.Margin = New System.Windows.Forms.Padding(0)
        Me.ClearKey.Name = "ClearKey"
        Me.ClearKey.Size = New System.Drawing.Size(102, 40)
        Me.ClearKey.TabIndex = 50
        Me.ClearKey.Text = "Clear Box"
        Me.ClearKey.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        ' 
        ' hotkeyshow
        ' 
        Me.hotkeyshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.hotkeyshow.BackColor = System.Drawing.Color.FromArgb((CByte(215)), (CByte(238)), (CByte(187)))
        Me.hotkeyshow.Font = New System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(0))
        Me.hotkeyshow.ForeColor = System.Drawing.Color.FromArgb((CByte(0)), (CByte(64)), (CByte(0)))
        Me.hotkeyshow.Image = My.Resources.Resources.butkey4
    End Sub


End Class
