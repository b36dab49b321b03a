<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class contactform
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(contactform))
        Me.tabBut1 = New System.Windows.Forms.Button()
        Me.tabBut2 = New System.Windows.Forms.Button()
        Me.tabBut3 = New System.Windows.Forms.Button()
        Me.tabBut4 = New System.Windows.Forms.Button()
        Me.tabBut5 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.exitbut = New System.Windows.Forms.Button()
        Me.okbut = New System.Windows.Forms.Button()
        Me.Ctypebox = New System.Windows.Forms.ComboBox()
        Me.contactdefaultCk = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.positionBox = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.EmailBox = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.mobBox = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Faxbox = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.phbox = New System.Windows.Forms.TextBox()
        Me.banklabel = New System.Windows.Forms.Label()
        Me.Contactbox = New System.Windows.Forms.TextBox()
        Me.topPanel = New System.Windows.Forms.Panel()
        Me.botPanel = New System.Windows.Forms.Panel()
        Me.helpbox = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.topPanel.SuspendLayout()
        Me.botPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabBut1
        '
        Me.tabBut1.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.tabBut1.FlatAppearance.BorderSize = 0
        Me.tabBut1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.tabBut1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tabBut1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBut1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.tabBut1.Location = New System.Drawing.Point(1, 2)
        Me.tabBut1.Margin = New System.Windows.Forms.Padding(2)
        Me.tabBut1.Name = "tabBut1"
        Me.tabBut1.Size = New System.Drawing.Size(137, 32)
        Me.tabBut1.TabIndex = 0
        Me.tabBut1.Tag = "Click to Show this Contacts details."
        Me.tabBut1.Text = "CONTACT &1"
        Me.tabBut1.UseCompatibleTextRendering = True
        Me.tabBut1.UseVisualStyleBackColor = False
        '
        'tabBut2
        '
        Me.tabBut2.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.tabBut2.FlatAppearance.BorderSize = 0
        Me.tabBut2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.tabBut2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tabBut2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBut2.ForeColor = System.Drawing.Color.SaddleBrown
        Me.tabBut2.Location = New System.Drawing.Point(141, 2)
        Me.tabBut2.Margin = New System.Windows.Forms.Padding(2)
        Me.tabBut2.Name = "tabBut2"
        Me.tabBut2.Size = New System.Drawing.Size(137, 32)
        Me.tabBut2.TabIndex = 1
        Me.tabBut2.Tag = "Click to Show this Contacts details."
        Me.tabBut2.Text = "CONTACT &2"
        Me.tabBut2.UseCompatibleTextRendering = True
        Me.tabBut2.UseVisualStyleBackColor = False
        '
        'tabBut3
        '
        Me.tabBut3.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.tabBut3.FlatAppearance.BorderSize = 0
        Me.tabBut3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.tabBut3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tabBut3.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBut3.ForeColor = System.Drawing.Color.SaddleBrown
        Me.tabBut3.Location = New System.Drawing.Point(281, 2)
        Me.tabBut3.Margin = New System.Windows.Forms.Padding(2)
        Me.tabBut3.Name = "tabBut3"
        Me.tabBut3.Size = New System.Drawing.Size(137, 32)
        Me.tabBut3.TabIndex = 2
        Me.tabBut3.Tag = "Click to Show this Contacts details."
        Me.tabBut3.Text = "CONTACT &3"
        Me.tabBut3.UseCompatibleTextRendering = True
        Me.tabBut3.UseVisualStyleBackColor = False
        '
        'tabBut4
        '
        Me.tabBut4.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.tabBut4.FlatAppearance.BorderSize = 0
        Me.tabBut4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.tabBut4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tabBut4.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBut4.ForeColor = System.Drawing.Color.SaddleBrown
        Me.tabBut4.Location = New System.Drawing.Point(421, 2)
        Me.tabBut4.Margin = New System.Windows.Forms.Padding(2)
        Me.tabBut4.Name = "tabBut4"
        Me.tabBut4.Size = New System.Drawing.Size(137, 32)
        Me.tabBut4.TabIndex = 3
        Me.tabBut4.Tag = "Click to Show this Contacts details."
        Me.tabBut4.Text = "CONTACT &4"
        Me.tabBut4.UseCompatibleTextRendering = True
        Me.tabBut4.UseVisualStyleBackColor = False
        '
        'tabBut5
        '
        Me.tabBut5.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.tabBut5.FlatAppearance.BorderSize = 0
        Me.tabBut5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Khaki
        Me.tabBut5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tabBut5.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabBut5.ForeColor = System.Drawing.Color.SaddleBrown
        Me.tabBut5.Location = New System.Drawing.Point(561, 2)
        Me.tabBut5.Margin = New System.Windows.Forms.Padding(2)
        Me.tabBut5.Name = "tabBut5"
        Me.tabBut5.Size = New System.Drawing.Size(137, 32)
        Me.tabBut5.TabIndex = 4
        Me.tabBut5.Tag = "Click to Show this Contacts details."
        Me.tabBut5.Text = "CONTACT &5"
        Me.tabBut5.UseCompatibleTextRendering = True
        Me.tabBut5.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Khaki
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.exitbut)
        Me.Panel1.Controls.Add(Me.okbut)
        Me.Panel1.Controls.Add(Me.Ctypebox)
        Me.Panel1.Controls.Add(Me.contactdefaultCk)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.positionBox)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.EmailBox)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.mobBox)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Faxbox)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.phbox)
        Me.Panel1.Controls.Add(Me.banklabel)
        Me.Panel1.Controls.Add(Me.Contactbox)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(701, 156)
        Me.Panel1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.Peru
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(616, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 52)
        Me.Button1.TabIndex = 121
        Me.Button1.Tag = "Click to use Key Pad"
        Me.Button1.Text = "Key Pad"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label2.Location = New System.Drawing.Point(132, 46)
        Me.Label2.Margin = New System.Windows.Forms.Padding(3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 20)
        Me.Label2.TabIndex = 84
        Me.Label2.Tag = ""
        Me.Label2.Text = "Tab Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'exitbut
        '
        Me.exitbut.BackColor = System.Drawing.Color.Transparent
        Me.exitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.exitbut.FlatAppearance.BorderColor = System.Drawing.Color.SaddleBrown
        Me.exitbut.FlatAppearance.BorderSize = 0
        Me.exitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.exitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.exitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.exitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.exitbut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.exitbut.Image = CType(resources.GetObject("exitbut.Image"), System.Drawing.Image)
        Me.exitbut.Location = New System.Drawing.Point(616, 98)
        Me.exitbut.Name = "exitbut"
        Me.exitbut.Size = New System.Drawing.Size(75, 52)
        Me.exitbut.TabIndex = 9
        Me.exitbut.Tag = "Click to Exit contacts"
        Me.exitbut.Text = "E&xit Save"
        Me.exitbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.exitbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.exitbut.UseVisualStyleBackColor = False
        '
        'okbut
        '
        Me.okbut.BackColor = System.Drawing.Color.Transparent
        Me.okbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.okbut.FlatAppearance.BorderColor = System.Drawing.Color.SaddleBrown
        Me.okbut.FlatAppearance.BorderSize = 0
        Me.okbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkGoldenrod
        Me.okbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.okbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okbut.ForeColor = System.Drawing.Color.SaddleBrown
        Me.okbut.Image = CType(resources.GetObject("okbut.Image"), System.Drawing.Image)
        Me.okbut.Location = New System.Drawing.Point(610, 93)
        Me.okbut.Name = "okbut"
        Me.okbut.Size = New System.Drawing.Size(73, 52)
        Me.okbut.TabIndex = 8
        Me.okbut.Tag = "Click to Select Current Contact and return."
        Me.okbut.Text = "&Select"
        Me.okbut.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.okbut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.okbut.UseVisualStyleBackColor = False
        '
        'Ctypebox
        '
        Me.Ctypebox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Ctypebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ctypebox.FormattingEnabled = True
        Me.Ctypebox.Items.AddRange(New Object() {"None", "Invoice", "Job Card", "Quote/Est", "Backorder"})
        Me.Ctypebox.Location = New System.Drawing.Point(495, 71)
        Me.Ctypebox.Name = "Ctypebox"
        Me.Ctypebox.Size = New System.Drawing.Size(99, 21)
        Me.Ctypebox.TabIndex = 7
        Me.Ctypebox.Tag = "Auto Set this Contact to be used on this type of Invoice, Quote ect.   Default is" & _
            " None."
        '
        'contactdefaultCk
        '
        Me.contactdefaultCk.AutoSize = True
        Me.contactdefaultCk.ForeColor = System.Drawing.Color.SaddleBrown
        Me.contactdefaultCk.Location = New System.Drawing.Point(441, 46)
        Me.contactdefaultCk.Name = "contactdefaultCk"
        Me.contactdefaultCk.Size = New System.Drawing.Size(164, 20)
        Me.contactdefaultCk.TabIndex = 6
        Me.contactdefaultCk.Tag = "Check to Set this Contact as the default on the account.   Note:  Auto Invoice t" & _
            "ype below will over ride. "
        Me.contactdefaultCk.Text = "Set as Default Contact. "
        Me.contactdefaultCk.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label1.Location = New System.Drawing.Point(4, 45)
        Me.Label1.Margin = New System.Windows.Forms.Padding(3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 21)
        Me.Label1.TabIndex = 82
        Me.Label1.Tag = ""
        Me.Label1.Text = "Company Position"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'positionBox
        '
        Me.positionBox.BackColor = System.Drawing.Color.White
        Me.positionBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.positionBox.Location = New System.Drawing.Point(190, 45)
        Me.positionBox.MaxLength = 25
        Me.positionBox.Name = "positionBox"
        Me.positionBox.Size = New System.Drawing.Size(231, 22)
        Me.positionBox.TabIndex = 0
        Me.positionBox.Tag = "Enter the Position in the Company for this contact."
        Me.positionBox.Text = " "
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label27.Location = New System.Drawing.Point(14, 123)
        Me.Label27.Margin = New System.Windows.Forms.Padding(3)
        Me.Label27.Name = "Label27"
        Me.Label27.Padding = New System.Windows.Forms.Padding(5, 3, 1, 3)
        Me.Label27.Size = New System.Drawing.Size(115, 25)
        Me.Label27.TabIndex = 80
        Me.Label27.Tag = ""
        Me.Label27.Text = "Email  Address"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'EmailBox
        '
        Me.EmailBox.BackColor = System.Drawing.Color.White
        Me.EmailBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.EmailBox.Location = New System.Drawing.Point(131, 123)
        Me.EmailBox.MaxLength = 48
        Me.EmailBox.Name = "EmailBox"
        Me.EmailBox.Size = New System.Drawing.Size(463, 22)
        Me.EmailBox.TabIndex = 5
        Me.EmailBox.Tag = "Enter the email address for the Supplier"
        Me.EmailBox.Text = " "
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label26.Location = New System.Drawing.Point(431, 96)
        Me.Label26.Margin = New System.Windows.Forms.Padding(3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 25)
        Me.Label26.TabIndex = 79
        Me.Label26.Tag = ""
        Me.Label26.Text = "Mobile"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'mobBox
        '
        Me.mobBox.BackColor = System.Drawing.Color.White
        Me.mobBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mobBox.Location = New System.Drawing.Point(483, 97)
        Me.mobBox.MaxLength = 14
        Me.mobBox.Name = "mobBox"
        Me.mobBox.Size = New System.Drawing.Size(111, 22)
        Me.mobBox.TabIndex = 4
        Me.mobBox.Tag = "Enter the mobile number  /  Double Click to Dial Number"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label13.Location = New System.Drawing.Point(262, 97)
        Me.Label13.Margin = New System.Windows.Forms.Padding(3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 22)
        Me.Label13.TabIndex = 78
        Me.Label13.Tag = ""
        Me.Label13.Text = "Fax"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Faxbox
        '
        Me.Faxbox.BackColor = System.Drawing.Color.White
        Me.Faxbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Faxbox.Location = New System.Drawing.Point(300, 97)
        Me.Faxbox.MaxLength = 14
        Me.Faxbox.Name = "Faxbox"
        Me.Faxbox.Size = New System.Drawing.Size(111, 22)
        Me.Faxbox.TabIndex = 3
        Me.Faxbox.Tag = "Enter the fax number "
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.SaddleBrown
        Me.Label12.Location = New System.Drawing.Point(14, 97)
        Me.Label12.Margin = New System.Windows.Forms.Padding(3)
        Me.Label12.Name = "Label12"
        Me.Label12.Padding = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.Label12.Size = New System.Drawing.Size(115, 25)
        Me.Label12.TabIndex = 77
        Me.Label12.Tag = ""
        Me.Label12.Text = "Phone  Number"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'phbox
        '
        Me.phbox.BackColor = System.Drawing.Color.White
        Me.phbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.phbox.Location = New System.Drawing.Point(131, 97)
        Me.phbox.MaxLength = 14
        Me.phbox.Name = "phbox"
        Me.phbox.Size = New System.Drawing.Size(111, 22)
        Me.phbox.TabIndex = 2
        Me.phbox.Tag = "Enter the phone number /  Double Click to Dial Number"
        '
        'banklabel
        '
        Me.banklabel.BackColor = System.Drawing.Color.Transparent
        Me.banklabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.banklabel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.banklabel.Location = New System.Drawing.Point(14, 71)
        Me.banklabel.Margin = New System.Windows.Forms.Padding(3)
        Me.banklabel.Name = "banklabel"
        Me.banklabel.Padding = New System.Windows.Forms.Padding(5, 3, 0, 3)
        Me.banklabel.Size = New System.Drawing.Size(115, 21)
        Me.banklabel.TabIndex = 76
        Me.banklabel.Tag = ""
        Me.banklabel.Text = "Contact  Name"
        Me.banklabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Contactbox
        '
        Me.Contactbox.BackColor = System.Drawing.Color.White
        Me.Contactbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Contactbox.Location = New System.Drawing.Point(131, 71)
        Me.Contactbox.MaxLength = 30
        Me.Contactbox.Name = "Contactbox"
        Me.Contactbox.Size = New System.Drawing.Size(352, 22)
        Me.Contactbox.TabIndex = 1
        Me.Contactbox.Tag = "Enter the contact name of the person. "
        Me.Contactbox.Text = " "
        '
        'topPanel
        '
        Me.topPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.topPanel.Controls.Add(Me.tabBut5)
        Me.topPanel.Controls.Add(Me.tabBut4)
        Me.topPanel.Controls.Add(Me.tabBut3)
        Me.topPanel.Controls.Add(Me.tabBut2)
        Me.topPanel.Controls.Add(Me.tabBut1)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.ForeColor = System.Drawing.Color.SaddleBrown
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(701, 36)
        Me.topPanel.TabIndex = 6
        '
        'botPanel
        '
        Me.botPanel.BackColor = System.Drawing.Color.Gray
        Me.botPanel.BackgroundImage = My.Resources.Resources.butbarB3
        Me.botPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.botPanel.Controls.Add(Me.helpbox)
        Me.botPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.botPanel.Location = New System.Drawing.Point(0, 156)
        Me.botPanel.Name = "botPanel"
        Me.botPanel.Size = New System.Drawing.Size(701, 30)
        Me.botPanel.TabIndex = 64
        '
        'helpbox
        '
        Me.helpbox.BackColor = System.Drawing.Color.Transparent
        Me.helpbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpbox.ForeColor = System.Drawing.Color.Indigo
        Me.helpbox.Location = New System.Drawing.Point(16, 6)
        Me.helpbox.Name = "helpbox"
        Me.helpbox.Size = New System.Drawing.Size(667, 18)
        Me.helpbox.TabIndex = 0
        Me.helpbox.Text = "Help Box"
        Me.helpbox.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'contactform
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GrayText
        Me.ClientSize = New System.Drawing.Size(701, 186)
        Me.ControlBox = False
        Me.Controls.Add(Me.topPanel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.botPanel)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "contactform"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "contactform"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.topPanel.ResumeLayout(False)
        Me.botPanel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabBut1 As System.Windows.Forms.Button
    Friend WithEvents tabBut2 As System.Windows.Forms.Button
    Friend WithEvents tabBut3 As System.Windows.Forms.Button
    Friend WithEvents tabBut4 As System.Windows.Forms.Button
    Friend WithEvents tabBut5 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents EmailBox As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents mobBox As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Faxbox As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents phbox As System.Windows.Forms.TextBox
    Friend WithEvents banklabel As System.Windows.Forms.Label
    Friend WithEvents Contactbox As System.Windows.Forms.TextBox
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents botPanel As System.Windows.Forms.Panel
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents positionBox As System.Windows.Forms.TextBox
    Friend WithEvents Ctypebox As System.Windows.Forms.ComboBox
    Friend WithEvents contactdefaultCk As System.Windows.Forms.CheckBox
    Friend WithEvents okbut As System.Windows.Forms.Button
    Friend WithEvents exitbut As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
