Partial Class pointForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pointForm))
        Me.toppanel = New System.Windows.Forms.Panel
        Me.AbortBut = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.memobut = New System.Windows.Forms.Button
        Me.menuBut = New System.Windows.Forms.Button
        Me.abkbut = New System.Windows.Forms.Button
        Me.ordbut = New System.Windows.Forms.Button
        Me.pricebut = New System.Windows.Forms.Button
        Me.invbut = New System.Windows.Forms.Button
        Me.Label17 = New System.Windows.Forms.Label
        Me.topbutpanel = New System.Windows.Forms.Panel
        Me.helpBut = New System.Windows.Forms.Button
        Me.tmaxbut = New System.Windows.Forms.Button
        Me.texitbut = New System.Windows.Forms.Button
        Me.Tminbut = New System.Windows.Forms.Button
        Me.filebox = New System.Windows.Forms.Label
        Me.stockfilebut = New System.Windows.Forms.Button
        Me.setupBut = New System.Windows.Forms.Button
        Me.staffBut = New System.Windows.Forms.Button
        Me.custBut = New System.Windows.Forms.Button
        Me.scanBut = New System.Windows.Forms.Button
        Me.Timerscroll = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.FileListBox = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.TimerPole = New System.Windows.Forms.Timer(Me.components)
        Me.nameBotPan = New System.Windows.Forms.Label
        Me.custPanel = New System.Windows.Forms.Panel
        Me.HoldLabel = New System.Windows.Forms.Label
        Me.ratePanel = New System.Windows.Forms.Panel
        Me.RetailCk = New System.Windows.Forms.RadioButton
        Me.TradeCk = New System.Windows.Forms.RadioButton
        Me.bulkCk = New System.Windows.Forms.RadioButton
        Me.WholeCk = New System.Windows.Forms.RadioButton
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.odueCk = New System.Windows.Forms.CheckBox
        Me.bookBox = New System.Windows.Forms.TextBox
        Me.totbox = New System.Windows.Forms.Label
        Me.oduebox = New System.Windows.Forms.Label
        Me.duebox = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.ShowCustListCk = New System.Windows.Forms.CheckBox
        Me.AskcustCk = New System.Windows.Forms.CheckBox
        Me.custWarnLabel = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.PostBox = New System.Windows.Forms.TextBox
        Me.addCustBut = New System.Windows.Forms.Button
        Me.customerLabel = New System.Windows.Forms.Label
        Me.custdoneBut = New System.Windows.Forms.Button
        Me.CustListBut = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.phBox = New System.Windows.Forms.TextBox
        Me.CityBox = New System.Windows.Forms.TextBox
        Me.addBox = New System.Windows.Forms.TextBox
        Me.nameBox = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.taxexempCk = New System.Windows.Forms.CheckBox
        Me.botpanel = New System.Windows.Forms.Panel
        Me.helpbox = New System.Windows.Forms.Label
        Me.HotKeyPanel = New System.Windows.Forms.Panel
        Me.b40 = New System.Windows.Forms.Button
        Me.b39 = New System.Windows.Forms.Button
        Me.b38 = New System.Windows.Forms.Button
        Me.b37 = New System.Windows.Forms.Button
        Me.b36 = New System.Windows.Forms.Button
        Me.b35 = New System.Windows.Forms.Button
        Me.b34 = New System.Windows.Forms.Button
        Me.b32 = New System.Windows.Forms.Button
        Me.b31 = New System.Windows.Forms.Button
        Me.b30 = New System.Windows.Forms.Button
        Me.b29 = New System.Windows.Forms.Button
        Me.b28 = New System.Windows.Forms.Button
        Me.b27 = New System.Windows.Forms.Button
        Me.b26 = New System.Windows.Forms.Button
        Me.b24 = New System.Windows.Forms.Button
        Me.b23 = New System.Windows.Forms.Button
        Me.b22 = New System.Windows.Forms.Button
        Me.b21 = New System.Windows.Forms.Button
        Me.b20 = New System.Windows.Forms.Button
        Me.b19 = New System.Windows.Forms.Button
        Me.b18 = New System.Windows.Forms.Button
        Me.b16 = New System.Windows.Forms.Button
        Me.b15 = New System.Windows.Forms.Button
        Me.b14 = New System.Windows.Forms.Button
        Me.b13 = New System.Windows.Forms.Button
        Me.b12 = New System.Windows.Forms.Button
        Me.b11 = New System.Windows.Forms.Button
        Me.b10 = New System.Windows.Forms.Button
        Me.b8 = New System.Windows.Forms.Button
        Me.m4 = New System.Windows.Forms.Button
        Me.m3 = New System.Windows.Forms.Button
        Me.m2 = New System.Windows.Forms.Button
        Me.m1 = New System.Windows.Forms.Button
        Me.HotkeyExit = New System.Windows.Forms.Button
        Me.b7 = New System.Windows.Forms.Button
        Me.b6 = New System.Windows.Forms.Button
        Me.b5 = New System.Windows.Forms.Button
        Me.b4 = New System.Windows.Forms.Button
        Me.b3 = New System.Windows.Forms.Button
        Me.b2 = New System.Windows.Forms.Button
        Me.b33 = New System.Windows.Forms.Button
        Me.b25 = New System.Windows.Forms.Button
        Me.b17 = New System.Windows.Forms.Button
        Me.b9 = New System.Windows.Forms.Button
        Me.b1 = New System.Windows.Forms.Button
        Me.stockpanel = New System.Windows.Forms.Panel
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.savefindsetBut = New System.Windows.Forms.Button
        Me.DisNCk = New System.Windows.Forms.CheckBox
        Me.PriceNCk = New System.Windows.Forms.CheckBox
        Me.QtyNCk = New System.Windows.Forms.CheckBox
        Me.refineCk = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.noteCk = New System.Windows.Forms.CheckBox
        Me.groupCk = New System.Windows.Forms.CheckBox
        Me.catalogCk = New System.Windows.Forms.CheckBox
        Me.descripCk = New System.Windows.Forms.CheckBox
        Me.partnumCk = New System.Windows.Forms.CheckBox
        Me.PartPgDnBut = New System.Windows.Forms.Button
        Me.ExitFindBut = New System.Windows.Forms.Button
        Me.findCk = New System.Windows.Forms.CheckBox
        Me.selectBut = New System.Windows.Forms.Button
        Me.PartupBut = New System.Windows.Forms.Button
        Me.PartDnBut = New System.Windows.Forms.Button
        Me.findbox = New System.Windows.Forms.TextBox
        Me.PartPgUpBut = New System.Windows.Forms.Button
        Me.PartsList = New System.Windows.Forms.ListView
        Me.recnum = New System.Windows.Forms.ColumnHeader
        Me.Part = New System.Windows.Forms.ColumnHeader
        Me.des = New System.Windows.Forms.ColumnHeader
        Me.catalogue = New System.Windows.Forms.ColumnHeader
        Me.Price = New System.Windows.Forms.ColumnHeader
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label25 = New System.Windows.Forms.Label
        Me.retailLabel = New System.Windows.Forms.Label
        Me.binLabel = New System.Windows.Forms.Label
        Me.GroupLabel = New System.Windows.Forms.Label
        Me.stocklabel = New System.Windows.Forms.Label
        Me.PointListLabel = New System.Windows.Forms.Label
        Me.DateLabel = New System.Windows.Forms.Label
        Me.Label141 = New System.Windows.Forms.Label
        Me.Label117 = New System.Windows.Forms.Label
        Me.Label82 = New System.Windows.Forms.Label
        Me.Label113 = New System.Windows.Forms.Label
        Me.Label115 = New System.Windows.Forms.Label
        Me.Label119 = New System.Windows.Forms.Label
        Me.FindRetCk = New System.Windows.Forms.CheckBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.staffPanel = New System.Windows.Forms.Panel
        Me.UserInputCk = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.staffOKBut = New System.Windows.Forms.Button
        Me.StaffupBut = New System.Windows.Forms.Button
        Me.staffDnBut = New System.Windows.Forms.Button
        Me.LockStaffCk = New System.Windows.Forms.CheckBox
        Me.staffCk = New System.Windows.Forms.CheckBox
        Me.saveUserBut = New System.Windows.Forms.Button
        Me.UserChangeBut = New System.Windows.Forms.Button
        Me.Label9 = New System.Windows.Forms.Label
        Me.salesCombo = New System.Windows.Forms.ComboBox
        Me.scanPanel = New System.Windows.Forms.Panel
        Me.onholdbut = New System.Windows.Forms.Button
        Me.Label16 = New System.Windows.Forms.Label
        Me.TillNumlabel = New System.Windows.Forms.Label
        Me.StaffLabel = New System.Windows.Forms.Label
        Me.DCollateCk = New System.Windows.Forms.CheckBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.partDesLabel = New System.Windows.Forms.Label
        Me.partnumLabel = New System.Windows.Forms.Label
        Me.ScanOkBut = New System.Windows.Forms.Button
        Me.CustNameLabel = New System.Windows.Forms.Label
        Me.scanBox = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.findBut = New System.Windows.Forms.Button
        Me.AskDisCk = New System.Windows.Forms.CheckBox
        Me.AskPriceCk = New System.Windows.Forms.CheckBox
        Me.AskQutCk = New System.Windows.Forms.CheckBox
        Me.discountTotBut = New System.Windows.Forms.Button
        Me.adjTotBut = New System.Windows.Forms.Button
        Me.DiscountNxCk = New System.Windows.Forms.CheckBox
        Me.PriceNxCk = New System.Windows.Forms.CheckBox
        Me.QtyNxCk = New System.Windows.Forms.CheckBox
        Me.itemPanel = New System.Windows.Forms.Panel
        Me.butHidePanel = New System.Windows.Forms.Panel
        Me.actBut = New System.Windows.Forms.Button
        Me.checkBut = New System.Windows.Forms.Button
        Me.toolsPanel = New System.Windows.Forms.Panel
        Me.payEftBut = New System.Windows.Forms.Button
        Me.PayCashBut = New System.Windows.Forms.Button
        Me.ArchiveBut = New System.Windows.Forms.Button
        Me.printlastBut = New System.Windows.Forms.Button
        Me.listInvBut = New System.Windows.Forms.Button
        Me.paywizBut = New System.Windows.Forms.Button
        Me.editokBut = New System.Windows.Forms.Button
        Me.listUpBut = New System.Windows.Forms.Button
        Me.deletebut = New System.Windows.Forms.Button
        Me.listDnBut = New System.Windows.Forms.Button
        Me.editBut = New System.Windows.Forms.Button
        Me.itemlistPanel = New System.Windows.Forms.Panel
        Me.lpt1label = New System.Windows.Forms.Label
        Me.ppaylabel = New System.Windows.Forms.Label
        Me.taxtotLabel = New System.Windows.Forms.Label
        Me.changeLabel = New System.Windows.Forms.Label
        Me.GtotLabel = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.editmodeLabel = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.partBox7 = New System.Windows.Forms.TextBox
        Me.partBox6 = New System.Windows.Forms.TextBox
        Me.partBox5 = New System.Windows.Forms.TextBox
        Me.partBox4 = New System.Windows.Forms.TextBox
        Me.partBox3 = New System.Windows.Forms.TextBox
        Me.partBox2 = New System.Windows.Forms.TextBox
        Me.partBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.priceBox7 = New System.Windows.Forms.TextBox
        Me.TaxBox7 = New System.Windows.Forms.TextBox
        Me.QtyBox7 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.priceBox6 = New System.Windows.Forms.TextBox
        Me.TaxBox6 = New System.Windows.Forms.TextBox
        Me.QtyBox6 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.priceBox5 = New System.Windows.Forms.TextBox
        Me.TaxBox5 = New System.Windows.Forms.TextBox
        Me.QtyBox5 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.priceBox4 = New System.Windows.Forms.TextBox
        Me.TaxBox4 = New System.Windows.Forms.TextBox
        Me.QtyBox4 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.priceBox3 = New System.Windows.Forms.TextBox
        Me.TaxBox3 = New System.Windows.Forms.TextBox
        Me.QtyBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.priceBox2 = New System.Windows.Forms.TextBox
        Me.TaxBox2 = New System.Windows.Forms.TextBox
        Me.QtyBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.priceBox1 = New System.Windows.Forms.TextBox
        Me.TaxBox1 = New System.Windows.Forms.TextBox
        Me.QtyBox1 = New System.Windows.Forms.TextBox
        Me.Labelnum7 = New System.Windows.Forms.Label
        Me.Labelnum6 = New System.Windows.Forms.Label
        Me.Labelnum5 = New System.Windows.Forms.Label
        Me.Labelnum4 = New System.Windows.Forms.Label
        Me.Labelnum3 = New System.Windows.Forms.Label
        Me.Labelnum2 = New System.Windows.Forms.Label
        Me.Labelnum1 = New System.Windows.Forms.Label
        Me.keyPanel = New System.Windows.Forms.Panel
        Me.ClearKey = New System.Windows.Forms.Label
        Me.hotkeyshow = New System.Windows.Forms.Label
        Me.RightKey = New System.Windows.Forms.Label
        Me.LeftKey = New System.Windows.Forms.Label
        Me.DelKey = New System.Windows.Forms.Label
        Me.enterKey = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.Spacekey = New System.Windows.Forms.Label
        Me.backkey = New System.Windows.Forms.Label
        Me.key11 = New System.Windows.Forms.Label
        Me.key12 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.key13 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.key16 = New System.Windows.Forms.Label
        Me.key15 = New System.Windows.Forms.Label
        Me.key14 = New System.Windows.Forms.Label
        Me.key10 = New System.Windows.Forms.Label
        Me.key9 = New System.Windows.Forms.Label
        Me.key2 = New System.Windows.Forms.Label
        Me.key22 = New System.Windows.Forms.Label
        Me.key3 = New System.Windows.Forms.Label
        Me.key24 = New System.Windows.Forms.Label
        Me.key26 = New System.Windows.Forms.Label
        Me.Nkey0 = New System.Windows.Forms.Label
        Me.Nkey9 = New System.Windows.Forms.Label
        Me.Nkey8 = New System.Windows.Forms.Label
        Me.Nkey7 = New System.Windows.Forms.Label
        Me.key21 = New System.Windows.Forms.Label
        Me.key8 = New System.Windows.Forms.Label
        Me.Nkey6 = New System.Windows.Forms.Label
        Me.key25 = New System.Windows.Forms.Label
        Me.Nkey5 = New System.Windows.Forms.Label
        Me.key7 = New System.Windows.Forms.Label
        Me.key20 = New System.Windows.Forms.Label
        Me.Nkey4 = New System.Windows.Forms.Label
        Me.key6 = New System.Windows.Forms.Label
        Me.key4 = New System.Windows.Forms.Label
        Me.key19 = New System.Windows.Forms.Label
        Me.Nkey3 = New System.Windows.Forms.Label
        Me.key18 = New System.Windows.Forms.Label
        Me.Nkey2 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.key1 = New System.Windows.Forms.Label
        Me.Nkey1 = New System.Windows.Forms.Label
        Me.Spacekey1 = New System.Windows.Forms.Label
        Me.key5 = New System.Windows.Forms.Label
        Me.key17 = New System.Windows.Forms.Label
        Me.key23 = New System.Windows.Forms.Label
        Me.capskey = New System.Windows.Forms.Label
        Me.toppanel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.topbutpanel.SuspendLayout()
        Me.custPanel.SuspendLayout()
        Me.ratePanel.SuspendLayout()
        Me.botpanel.SuspendLayout()
        Me.HotKeyPanel.SuspendLayout()
        Me.stockpanel.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.staffPanel.SuspendLayout()
        Me.scanPanel.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.itemPanel.SuspendLayout()
        Me.butHidePanel.SuspendLayout()
        Me.toolsPanel.SuspendLayout()
        Me.itemlistPanel.SuspendLayout()
        Me.keyPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'toppanel
        '
        Me.toppanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.toppanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.toppanel.Controls.Add(Me.AbortBut)
        Me.toppanel.Controls.Add(Me.Panel2)
        Me.toppanel.Controls.Add(Me.filebox)
        Me.toppanel.Controls.Add(Me.stockfilebut)
        Me.toppanel.Controls.Add(Me.setupBut)
        Me.toppanel.Controls.Add(Me.staffBut)
        Me.toppanel.Controls.Add(Me.custBut)
        Me.toppanel.Controls.Add(Me.scanBut)
        Me.toppanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.toppanel.Location = New System.Drawing.Point(0, 0)
        Me.toppanel.Name = "toppanel"
        Me.toppanel.Size = New System.Drawing.Size(1008, 50)
        Me.toppanel.TabIndex = 0
        Me.toppanel.Tag = "Help Box."
        '
        'AbortBut
        '
        Me.AbortBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.AbortBut.BackgroundImage = My.Resources.Resources.butbarB3
        Me.AbortBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AbortBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.AbortBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.AbortBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.AbortBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.AbortBut.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AbortBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.AbortBut.Image = CType(resources.GetObject("AbortBut.Image"), System.Drawing.Image)
        Me.AbortBut.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.AbortBut.Location = New System.Drawing.Point(2, 0)
        Me.AbortBut.Name = "AbortBut"
        Me.AbortBut.Size = New System.Drawing.Size(114, 50)
        Me.AbortBut.TabIndex = 150
        Me.AbortBut.Tag = "Click to Abort the current Sale."
        Me.AbortBut.Text = "   Abort" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "     Sale"
        Me.AbortBut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AbortBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.AbortBut.UseCompatibleTextRendering = True
        Me.AbortBut.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.Panel2.BackgroundImage = My.Resources.Resources.butbarB3
        Me.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel2.Controls.Add(Me.memobut)
        Me.Panel2.Controls.Add(Me.menuBut)
        Me.Panel2.Controls.Add(Me.abkbut)
        Me.Panel2.Controls.Add(Me.ordbut)
        Me.Panel2.Controls.Add(Me.pricebut)
        Me.Panel2.Controls.Add(Me.invbut)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.topbutpanel)
        Me.Panel2.Location = New System.Drawing.Point(713, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(295, 50)
        Me.Panel2.TabIndex = 145
        '
        'memobut
        '
        Me.memobut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.memobut.BackColor = System.Drawing.Color.Transparent
        Me.memobut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.memobut.FlatAppearance.BorderSize = 0
        Me.memobut.Image = CType(resources.GetObject("memobut.Image"), System.Drawing.Image)
        Me.memobut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.memobut.Location = New System.Drawing.Point(4, 11)
        Me.memobut.Name = "memobut"
        Me.memobut.Size = New System.Drawing.Size(29, 28)
        Me.memobut.TabIndex = 72
        Me.memobut.Tag = "Click to load Memo Mail Window."
        Me.memobut.UseVisualStyleBackColor = False
        '
        'menuBut
        '
        Me.menuBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.menuBut.BackColor = System.Drawing.Color.Transparent
        Me.menuBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.menuBut.FlatAppearance.BorderSize = 0
        Me.menuBut.Image = CType(resources.GetObject("menuBut.Image"), System.Drawing.Image)
        Me.menuBut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.menuBut.Location = New System.Drawing.Point(32, 11)
        Me.menuBut.Name = "menuBut"
        Me.menuBut.Size = New System.Drawing.Size(29, 28)
        Me.menuBut.TabIndex = 71
        Me.menuBut.Tag = "Click to load the Invoice Module"
        Me.menuBut.UseVisualStyleBackColor = False
        '
        'abkbut
        '
        Me.abkbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.abkbut.BackColor = System.Drawing.Color.Transparent
        Me.abkbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.abkbut.FlatAppearance.BorderSize = 0
        Me.abkbut.Image = CType(resources.GetObject("abkbut.Image"), System.Drawing.Image)
        Me.abkbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.abkbut.Location = New System.Drawing.Point(144, 11)
        Me.abkbut.Name = "abkbut"
        Me.abkbut.Size = New System.Drawing.Size(29, 28)
        Me.abkbut.TabIndex = 70
        Me.abkbut.Tag = "Click to load the Ledger module"
        Me.abkbut.UseVisualStyleBackColor = False
        '
        'ordbut
        '
        Me.ordbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ordbut.BackColor = System.Drawing.Color.Transparent
        Me.ordbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ordbut.FlatAppearance.BorderSize = 0
        Me.ordbut.Image = CType(resources.GetObject("ordbut.Image"), System.Drawing.Image)
        Me.ordbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ordbut.Location = New System.Drawing.Point(116, 11)
        Me.ordbut.Name = "ordbut"
        Me.ordbut.Size = New System.Drawing.Size(29, 28)
        Me.ordbut.TabIndex = 69
        Me.ordbut.Tag = "Click to load the Order Book Module"
        Me.ordbut.UseVisualStyleBackColor = False
        '
        'pricebut
        '
        Me.pricebut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pricebut.BackColor = System.Drawing.Color.Transparent
        Me.pricebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pricebut.FlatAppearance.BorderSize = 0
        Me.pricebut.Image = CType(resources.GetObject("pricebut.Image"), System.Drawing.Image)
        Me.pricebut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.pricebut.Location = New System.Drawing.Point(88, 11)
        Me.pricebut.Name = "pricebut"
        Me.pricebut.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.pricebut.Size = New System.Drawing.Size(29, 28)
        Me.pricebut.TabIndex = 68
        Me.pricebut.Tag = "Click to load the Stock Price Book"
        Me.pricebut.UseVisualStyleBackColor = False
        '
        'invbut
        '
        Me.invbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.invbut.BackColor = System.Drawing.Color.Transparent
        Me.invbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.invbut.FlatAppearance.BorderSize = 0
        Me.invbut.Image = CType(resources.GetObject("invbut.Image"), System.Drawing.Image)
        Me.invbut.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.invbut.Location = New System.Drawing.Point(60, 11)
        Me.invbut.Name = "invbut"
        Me.invbut.Size = New System.Drawing.Size(29, 28)
        Me.invbut.TabIndex = 67
        Me.invbut.Tag = "Click to load the Invoice Module"
        Me.invbut.UseVisualStyleBackColor = False
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(2, 50)
        Me.Label17.TabIndex = 61
        Me.Label17.Text = "Label17"
        '
        'topbutpanel
        '
        Me.topbutpanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.topbutpanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.topbutpanel.Controls.Add(Me.helpBut)
        Me.topbutpanel.Controls.Add(Me.tmaxbut)
        Me.topbutpanel.Controls.Add(Me.texitbut)
        Me.topbutpanel.Controls.Add(Me.Tminbut)
        Me.topbutpanel.Location = New System.Drawing.Point(175, 11)
        Me.topbutpanel.Name = "topbutpanel"
        Me.topbutpanel.Size = New System.Drawing.Size(114, 28)
        Me.topbutpanel.TabIndex = 60
        '
        'helpBut
        '
        Me.helpBut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.helpBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.helpBut.BackgroundImage = My.Resources.Resources.buthelp
        Me.helpBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.helpBut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.helpBut.FlatAppearance.BorderSize = 0
        Me.helpBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Green
        Me.helpBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.helpBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.helpBut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.helpBut.ForeColor = System.Drawing.Color.White
        Me.helpBut.Location = New System.Drawing.Point(2, 0)
        Me.helpBut.Margin = New System.Windows.Forms.Padding(0)
        Me.helpBut.Name = "helpBut"
        Me.helpBut.Size = New System.Drawing.Size(28, 28)
        Me.helpBut.TabIndex = 23
        Me.helpBut.TabStop = False
        Me.helpBut.Tag = "Click to bring up help files"
        Me.helpBut.UseVisualStyleBackColor = False
        '
        'tmaxbut
        '
        Me.tmaxbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tmaxbut.BackColor = System.Drawing.Color.Blue
        Me.tmaxbut.BackgroundImage = My.Resources.Resources.butmax1
        Me.tmaxbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.tmaxbut.FlatAppearance.BorderSize = 0
        Me.tmaxbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.tmaxbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.tmaxbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.tmaxbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tmaxbut.ForeColor = System.Drawing.Color.White
        Me.tmaxbut.Location = New System.Drawing.Point(58, 0)
        Me.tmaxbut.Margin = New System.Windows.Forms.Padding(0)
        Me.tmaxbut.Name = "tmaxbut"
        Me.tmaxbut.Size = New System.Drawing.Size(28, 28)
        Me.tmaxbut.TabIndex = 1
        Me.tmaxbut.TabStop = False
        Me.tmaxbut.Tag = "Click to toggle between different screen sizes"
        Me.tmaxbut.UseVisualStyleBackColor = False
        '
        'texitbut
        '
        Me.texitbut.BackColor = System.Drawing.Color.Red
        Me.texitbut.BackgroundImage = My.Resources.Resources.butexit
        Me.texitbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.texitbut.Dock = System.Windows.Forms.DockStyle.Right
        Me.texitbut.FlatAppearance.BorderSize = 0
        Me.texitbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Maroon
        Me.texitbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.texitbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.texitbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.texitbut.ForeColor = System.Drawing.Color.White
        Me.texitbut.Location = New System.Drawing.Point(86, 0)
        Me.texitbut.Margin = New System.Windows.Forms.Padding(0)
        Me.texitbut.Name = "texitbut"
        Me.texitbut.Size = New System.Drawing.Size(28, 28)
        Me.texitbut.TabIndex = 0
        Me.texitbut.TabStop = False
        Me.texitbut.Tag = "Click to Exit POS."
        Me.texitbut.Text = "    X"
        Me.texitbut.UseVisualStyleBackColor = False
        '
        'Tminbut
        '
        Me.Tminbut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Tminbut.BackColor = System.Drawing.Color.Blue
        Me.Tminbut.BackgroundImage = My.Resources.Resources.butmin1
        Me.Tminbut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Tminbut.FlatAppearance.BorderSize = 0
        Me.Tminbut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Navy
        Me.Tminbut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Tminbut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Tminbut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tminbut.ForeColor = System.Drawing.Color.White
        Me.Tminbut.Location = New System.Drawing.Point(30, 0)
        Me.Tminbut.Margin = New System.Windows.Forms.Padding(0)
        Me.Tminbut.Name = "Tminbut"
        Me.Tminbut.Size = New System.Drawing.Size(28, 28)
        Me.Tminbut.TabIndex = 2
        Me.Tminbut.TabStop = False
        Me.Tminbut.Tag = "Click to minimize windows toolbar"
        Me.Tminbut.UseVisualStyleBackColor = False
        '
        'filebox
        '
        Me.filebox.BackColor = System.Drawing.Color.Lavender
        Me.filebox.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.filebox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.filebox.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.filebox.Location = New System.Drawing.Point(621, 25)
        Me.filebox.Name = "filebox"
        ' 19 pixels high, not 15: Mono draws no text where the line is taller than the box.
        Me.filebox.Size = New System.Drawing.Size(80, 19)
        Me.filebox.TabIndex = 149
        Me.filebox.Text = "00000000"
        Me.filebox.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.filebox.UseCompatibleTextRendering = True
        '
        'stockfilebut
        '
        Me.stockfilebut.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.stockfilebut.BackgroundImage = My.Resources.Resources.butbarB3
        Me.stockfilebut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.stockfilebut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.stockfilebut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.stockfilebut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.stockfilebut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.stockfilebut.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.stockfilebut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.stockfilebut.Image = CType(resources.GetObject("stockfilebut.Image"), System.Drawing.Image)
        Me.stockfilebut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stockfilebut.Location = New System.Drawing.Point(577, 0)
        Me.stockfilebut.Name = "stockfilebut"
        Me.stockfilebut.Size = New System.Drawing.Size(144, 50)
        Me.stockfilebut.TabIndex = 5
        Me.stockfilebut.Tag = "Click to Select the Stock file to Scan or Search. "
        Me.stockfilebut.Text = "   &Stock List" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                    "
        Me.stockfilebut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.stockfilebut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.stockfilebut.UseCompatibleTextRendering = True
        Me.stockfilebut.UseVisualStyleBackColor = False
        '
        'setupBut
        '
        Me.setupBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.setupBut.BackgroundImage = My.Resources.Resources.butbarB3
        Me.setupBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.setupBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.setupBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.setupBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.setupBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.setupBut.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.setupBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.setupBut.Image = CType(resources.GetObject("setupBut.Image"), System.Drawing.Image)
        Me.setupBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.setupBut.Location = New System.Drawing.Point(463, 0)
        Me.setupBut.Margin = New System.Windows.Forms.Padding(1, 3, 2, 3)
        Me.setupBut.Name = "setupBut"
        Me.setupBut.Size = New System.Drawing.Size(114, 50)
        Me.setupBut.TabIndex = 3
        Me.setupBut.Tag = "Click to Edit Setups for the POS program. "
        Me.setupBut.Text = "F8 Setup" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " /Log Day"
        Me.setupBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.setupBut.UseCompatibleTextRendering = True
        Me.setupBut.UseVisualStyleBackColor = False
        '
        'staffBut
        '
        Me.staffBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.staffBut.BackgroundImage = My.Resources.Resources.butbarB3
        Me.staffBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.staffBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.staffBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Goldenrod
        Me.staffBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(158, Byte), Integer))
        Me.staffBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.staffBut.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.staffBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.staffBut.Image = CType(resources.GetObject("staffBut.Image"), System.Drawing.Image)
        Me.staffBut.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.staffBut.Location = New System.Drawing.Point(116, 0)
        Me.staffBut.Name = "staffBut"
        Me.staffBut.Size = New System.Drawing.Size(114, 50)
        Me.staffBut.TabIndex = 0
        Me.staffBut.Tag = "Click to  Select the Staff member making the sale."
        Me.staffBut.Text = "     F5 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "   Staff"
        Me.staffBut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.staffBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.staffBut.UseCompatibleTextRendering = True
        Me.staffBut.UseVisualStyleBackColor = False
        '
        'custBut
        '
        Me.custBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.custBut.BackgroundImage = My.Resources.Resources.butbarB3
        Me.custBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.custBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.custBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DarkSeaGreen
        Me.custBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(187, Byte), Integer))
        Me.custBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.custBut.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.custBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.custBut.Image = CType(resources.GetObject("custBut.Image"), System.Drawing.Image)
        Me.custBut.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.custBut.Location = New System.Drawing.Point(344, 0)
        Me.custBut.Name = "custBut"
        Me.custBut.Size = New System.Drawing.Size(119, 50)
        Me.custBut.TabIndex = 2
        Me.custBut.Tag = "Click to select the Customer for the sale."
        Me.custBut.Text = "F7 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Customer"
        Me.custBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.custBut.UseCompatibleTextRendering = True
        Me.custBut.UseVisualStyleBackColor = False
        '
        'scanBut
        '
        Me.scanBut.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.scanBut.BackgroundImage = My.Resources.Resources.butbarB3
        Me.scanBut.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.scanBut.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(83, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.scanBut.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(183, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(108, Byte), Integer))
        Me.scanBut.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(173, Byte), Integer))
        Me.scanBut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.scanBut.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scanBut.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.scanBut.Image = CType(resources.GetObject("scanBut.Image"), System.Drawing.Image)
        Me.scanBut.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.scanBut.Location = New System.Drawing.Point(230, 0)
        Me.scanBut.Name = "scanBut"
        Me.scanBut.Size = New System.Drawing.Size(114, 50)
        Me.scanBut.TabIndex = 1
        Me.scanBut.Tag = "Click to Scan and part select Screen. This is also the main screen.  "
        Me.scanBut.Text = "      F6 " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "    Scan"
        Me.scanBut.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.scanBut.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.scanBut.UseCompatibleTextRendering = True
        Me.scanBut.UseVisualStyleBackColor = False
        '
        'Timerscroll
        '
        Me.Timerscroll.Interval = 700
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'FileListBox
        '
        Me.FileListBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileListBox.FormattingEnabled = True
        Me.FileListBox.Location = New System.Drawing.Point(1037, 51)
        Me.FileListBox.Name = "FileListBox"
        Me.FileListBox.Pattern = "*.PBF"
        Me.FileListBox.Size = New System.Drawing.Size(175, 268)
        Me.FileListBox.TabIndex = 208
        Me.FileListBox.Visible = False
        '
        'TimerPole
        '
        Me.TimerPole.Interval = 1000
        '
        'nameBotPan
        '
        Me.nameBotPan.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(207, Byte), Integer))
        Me.nameBotPan.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.nameBotPan.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nameBotPan.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.nameBotPan.Location = New System.Drawing.Point(303, 503)
        Me.nameBotPan.Name = "nameBotPan"
        Me.nameBotPan.Size = New System.Drawing.Size(425, 24)
        Me.nameBotPan.TabIndex = 225
        Me.nameBotPan.Tag = "Customer Name on Invoice. F7 or click to change."
        Me.nameBotPan.Text = "CASH SALE"
        Me.nameBotPan.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.nameBotPan.UseMnemonic = False
        '
        'custPanel
        '
        Me.custPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(213, Byte), Integer), CType(CType(183, Byte), Integer))
        Me.custPanel.BackgroundImage = CType(resources.GetObject("custPanel.BackgroundImage"), System.Drawing.Image)
        Me.custPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.custPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.custPanel.Controls.Add(Me.HoldLabel)
        Me.custPanel.Controls.Add(Me.ratePanel)
        Me.custPanel.Controls.Add(Me.Label22)
        Me.custPanel.Controls.Add(Me.Label21)
        Me.custPanel.Controls.Add(Me.Label20)
        Me.custPanel.Controls.Add(Me.Label19)
        Me.custPanel.Controls.Add(Me.odueCk)
        Me.custPanel.Controls.Add(Me.bookBox)
        Me.custPanel.Controls.Add(Me.totbox)
        Me.custPanel.Controls.Add(Me.oduebox)
        Me.custPanel.Controls.Add(Me.duebox)
        Me.custPanel.Controls.Add(Me.Label18)
        Me.custPanel.Controls.Add(Me.ShowCustListCk)
        Me.custPanel.Controls.Add(Me.AskcustCk)
        Me.custPanel.Controls.Add(Me.custWarnLabel)
        Me.custPanel.Controls.Add(Me.Label28)
        Me.custPanel.Controls.Add(Me.PostBox)
        Me.custPanel.Controls.Add(Me.addCustBut)
        Me.custPanel.Controls.Add(Me.customerLabel)
        Me.custPanel.Controls.Add(Me.custdoneBut)
        Me.custPanel.Controls.Add(Me.CustListBut)
        Me.custPanel.Controls.Add(Me.Label15)
        Me.custPanel.Controls.Add(Me.phBox)
        Me.custPanel.Controls.Add(Me.CityBox)
        Me.custPanel.Controls.Add(Me.addBox)
        Me.custPanel.Controls.Add(Me.nameBox)
        Me.custPanel.Controls.Add(Me.Label14)
        Me.custPanel.Controls.Add(Me.Label13)
        Me.custPanel.Controls.Add(Me.Label12)
        Me.custPanel.Controls.Add(Me.taxexempCk)
        Me.custPanel.Location = New System.Drawing.Point(1226, 238)
        Me.custPanel.Name = "custPanel"
        Me.custPanel.Size = New System.Drawing.Size(1012, 356)
        Me.custPanel.TabIndex = 5
        Me.custPanel.Visible = False
        '
        'HoldLabel
        '
        Me.HoldLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.HoldLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.HoldLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HoldLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.HoldLabel.Location = New System.Drawing.Point(282, 3)
        Me.HoldLabel.Name = "HoldLabel"
        Me.HoldLabel.Size = New System.Drawing.Size(451, 69)
        Me.HoldLabel.TabIndex = 72
        Me.HoldLabel.Text = "Do you wish to input a Name for HOLD" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Press [Done] if not or if com" & _
            "pleted"
        Me.HoldLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.HoldLabel.Visible = False
        '
        'ratePanel
        '
        Me.ratePanel.BackColor = System.Drawing.Color.Transparent
        Me.ratePanel.Controls.Add(Me.RetailCk)
        Me.ratePanel.Controls.Add(Me.TradeCk)
        Me.ratePanel.Controls.Add(Me.bulkCk)
        Me.ratePanel.Controls.Add(Me.WholeCk)
        Me.ratePanel.Location = New System.Drawing.Point(352, 214)
        Me.ratePanel.Name = "ratePanel"
        Me.ratePanel.Size = New System.Drawing.Size(278, 60)
        Me.ratePanel.TabIndex = 71
        '
        'RetailCk
        '
        Me.RetailCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.RetailCk.BackColor = System.Drawing.Color.Transparent
        Me.RetailCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.RetailCk.Checked = True
        Me.RetailCk.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.RetailCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.RetailCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.RetailCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGoldenrod
        Me.RetailCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.RetailCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RetailCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.RetailCk.Location = New System.Drawing.Point(206, 6)
        Me.RetailCk.Name = "RetailCk"
        Me.RetailCk.Size = New System.Drawing.Size(62, 42)
        Me.RetailCk.TabIndex = 8
        Me.RetailCk.TabStop = True
        Me.RetailCk.Tag = "Set the discount rate for this customer."
        Me.RetailCk.Text = "Retail"
        Me.RetailCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.RetailCk.UseVisualStyleBackColor = False
        '
        'TradeCk
        '
        Me.TradeCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.TradeCk.BackColor = System.Drawing.Color.Transparent
        Me.TradeCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TradeCk.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.TradeCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.TradeCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.TradeCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGoldenrod
        Me.TradeCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.TradeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TradeCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TradeCk.Location = New System.Drawing.Point(138, 6)
        Me.TradeCk.Name = "TradeCk"
        Me.TradeCk.Size = New System.Drawing.Size(62, 42)
        Me.TradeCk.TabIndex = 7
        Me.TradeCk.Tag = "Set the discount rate for this customer."
        Me.TradeCk.Text = "Trade"
        Me.TradeCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TradeCk.UseVisualStyleBackColor = False
        '
        'bulkCk
        '
        Me.bulkCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.bulkCk.BackColor = System.Drawing.Color.Transparent
        Me.bulkCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bulkCk.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.bulkCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.bulkCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.bulkCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGoldenrod
        Me.bulkCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bulkCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bulkCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bulkCk.Location = New System.Drawing.Point(70, 6)
        Me.bulkCk.Name = "bulkCk"
        Me.bulkCk.Size = New System.Drawing.Size(62, 42)
        Me.bulkCk.TabIndex = 6
        Me.bulkCk.Tag = "Set the discount rate for this customer."
        Me.bulkCk.Text = "Bulk"
        Me.bulkCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.bulkCk.UseVisualStyleBackColor = False
        '
        'WholeCk
        '
        Me.WholeCk.Appearance = System.Windows.Forms.Appearance.Button
        Me.WholeCk.BackColor = System.Drawing.Color.Transparent
        Me.WholeCk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.WholeCk.FlatAppearance.BorderColor = System.Drawing.Color.DarkGoldenrod
        Me.WholeCk.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.WholeCk.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(140, Byte), Integer))
        Me.WholeCk.FlatAppearance.MouseOverBackColor = System.Drawing.Color.PaleGoldenrod
        Me.WholeCk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.WholeCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WholeCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.WholeCk.Location = New System.Drawing.Point(2, 6)
        Me.WholeCk.Name = "WholeCk"
        Me.WholeCk.Size = New System.Drawing.Size(62, 42)
        Me.WholeCk.TabIndex = 5
        Me.WholeCk.Tag = "Set the discount rate for this customer."
        Me.WholeCk.Text = "Whole Sale"
        Me.WholeCk.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.WholeCk.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label22.Location = New System.Drawing.Point(880, 233)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(87, 16)
        Me.Label22.TabIndex = 70
        Me.Label22.Text = "Total Amount"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(859, 171)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(113, 16)
        Me.Label21.TabIndex = 69
        Me.Label21.Text = "Over Due Amount"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(880, 105)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(81, 16)
        Me.Label20.TabIndex = 68
        Me.Label20.Text = "Due Amount"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(731, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(256, 15)
        Me.Label19.TabIndex = 67
        Me.Label19.Text = "Search books below for out standing amounts"
        '
        'odueCk
        '
        Me.odueCk.AutoSize = True
        Me.odueCk.BackColor = System.Drawing.Color.Transparent
        Me.odueCk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.odueCk.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.odueCk.Location = New System.Drawing.Point(679, 68)
        Me.odueCk.Name = "odueCk"
        Me.odueCk.Size = New System.Drawing.Size(299, 20)
        Me.odueCk.TabIndex = 66
        Me.odueCk.Tag = "Tick to Stop the Customers out standind Invoice amounts from showing.  Can Speeds " & _
            "up selection."
        Me.odueCk.Text = "Dont Show Outstanding (Speeds up selection)"
        Me.odueCk.UseVisualStyleBackColor = False
        '
        'bookBox
        '
        Me.bookBox.BackColor = System.Drawing.SystemColors.Window
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub
End Class
