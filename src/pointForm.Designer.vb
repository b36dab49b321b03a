<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class pointForm
#Region "Windows Form Designer generated code "
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    Friend WithEvents toppanel As System.Windows.Forms.Panel
    Friend WithEvents itemPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents topbutpanel As System.Windows.Forms.Panel
    Friend WithEvents helpBut As System.Windows.Forms.Button
    Friend WithEvents tmaxbut As System.Windows.Forms.Button
    Friend WithEvents texitbut As System.Windows.Forms.Button
    Friend WithEvents Tminbut As System.Windows.Forms.Button
    Friend WithEvents staffBut As System.Windows.Forms.Button
    Friend WithEvents custBut As System.Windows.Forms.Button
    Friend WithEvents scanBut As System.Windows.Forms.Button
    Friend WithEvents setupBut As System.Windows.Forms.Button
    Friend WithEvents stockfilebut As System.Windows.Forms.Button
    Friend WithEvents filebox As System.Windows.Forms.Label
    Friend WithEvents HotKeyPanel As System.Windows.Forms.Panel
    Friend WithEvents b40 As System.Windows.Forms.Button
    Friend WithEvents b39 As System.Windows.Forms.Button
    Friend WithEvents b38 As System.Windows.Forms.Button
    Friend WithEvents b37 As System.Windows.Forms.Button
    Friend WithEvents b36 As System.Windows.Forms.Button
    Friend WithEvents b35 As System.Windows.Forms.Button
    Friend WithEvents b34 As System.Windows.Forms.Button
    Friend WithEvents b32 As System.Windows.Forms.Button
    Friend WithEvents b31 As System.Windows.Forms.Button
    Friend WithEvents b30 As System.Windows.Forms.Button
    Friend WithEvents b29 As System.Windows.Forms.Button
    Friend WithEvents b28 As System.Windows.Forms.Button
    Friend WithEvents b27 As System.Windows.Forms.Button
    Friend WithEvents b26 As System.Windows.Forms.Button
    Friend WithEvents b24 As System.Windows.Forms.Button
    Friend WithEvents b23 As System.Windows.Forms.Button
    Friend WithEvents b22 As System.Windows.Forms.Button
    Friend WithEvents b21 As System.Windows.Forms.Button
    Friend WithEvents b20 As System.Windows.Forms.Button
    Friend WithEvents b19 As System.Windows.Forms.Button
    Friend WithEvents b18 As System.Windows.Forms.Button
    Friend WithEvents b16 As System.Windows.Forms.Button
    Friend WithEvents b15 As System.Windows.Forms.Button
    Friend WithEvents b14 As System.Windows.Forms.Button
    Friend WithEvents b13 As System.Windows.Forms.Button
    Friend WithEvents b12 As System.Windows.Forms.Button
    Friend WithEvents b11 As System.Windows.Forms.Button
    Friend WithEvents b10 As System.Windows.Forms.Button
    Friend WithEvents b8 As System.Windows.Forms.Button
    Friend WithEvents m4 As System.Windows.Forms.Button
    Friend WithEvents m3 As System.Windows.Forms.Button
    Friend WithEvents m2 As System.Windows.Forms.Button
    Friend WithEvents m1 As System.Windows.Forms.Button
    Friend WithEvents HotkeyExit As System.Windows.Forms.Button
    Friend WithEvents b7 As System.Windows.Forms.Button
    Friend WithEvents b6 As System.Windows.Forms.Button
    Friend WithEvents b5 As System.Windows.Forms.Button
    Friend WithEvents b4 As System.Windows.Forms.Button
    Friend WithEvents b3 As System.Windows.Forms.Button
    Friend WithEvents b2 As System.Windows.Forms.Button
    Friend WithEvents b33 As System.Windows.Forms.Button
    Friend WithEvents b25 As System.Windows.Forms.Button
    Friend WithEvents b17 As System.Windows.Forms.Button
    Friend WithEvents b9 As System.Windows.Forms.Button
    Friend WithEvents b1 As System.Windows.Forms.Button
    Friend WithEvents botpanel As System.Windows.Forms.Panel
    Friend WithEvents helpbox As System.Windows.Forms.Label
    Friend WithEvents itemlistPanel As System.Windows.Forms.Panel
    Friend WithEvents editBut As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents priceBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TaxBox1 As System.Windows.Forms.TextBox
    Friend WithEvents QtyBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents priceBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TaxBox2 As System.Windows.Forms.TextBox
    Friend WithEvents QtyBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents priceBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TaxBox7 As System.Windows.Forms.TextBox
    Friend WithEvents QtyBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents priceBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TaxBox6 As System.Windows.Forms.TextBox
    Friend WithEvents QtyBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents priceBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TaxBox5 As System.Windows.Forms.TextBox
    Friend WithEvents QtyBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents priceBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TaxBox4 As System.Windows.Forms.TextBox
    Friend WithEvents QtyBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents priceBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TaxBox3 As System.Windows.Forms.TextBox
    Friend WithEvents QtyBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents partBox7 As System.Windows.Forms.TextBox
    Friend WithEvents partBox6 As System.Windows.Forms.TextBox
    Friend WithEvents partBox5 As System.Windows.Forms.TextBox
    Friend WithEvents partBox4 As System.Windows.Forms.TextBox
    Friend WithEvents partBox3 As System.Windows.Forms.TextBox
    Friend WithEvents partBox2 As System.Windows.Forms.TextBox
    Friend WithEvents partBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GtotLabel As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents taxtotLabel As System.Windows.Forms.Label
    Friend WithEvents changeLabel As System.Windows.Forms.Label
    Friend WithEvents listUpBut As System.Windows.Forms.Button
    Friend WithEvents deletebut As System.Windows.Forms.Button
    Friend WithEvents listDnBut As System.Windows.Forms.Button
    Friend WithEvents custPanel As System.Windows.Forms.Panel
    Friend WithEvents phBox As System.Windows.Forms.TextBox
    Friend WithEvents CityBox As System.Windows.Forms.TextBox
    Friend WithEvents addBox As System.Windows.Forms.TextBox
    Friend WithEvents nameBox As System.Windows.Forms.TextBox
    Friend WithEvents WholeCk As System.Windows.Forms.RadioButton
    Friend WithEvents RetailCk As System.Windows.Forms.RadioButton
    Friend WithEvents TradeCk As System.Windows.Forms.RadioButton
    Friend WithEvents bulkCk As System.Windows.Forms.RadioButton
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents taxexempCk As System.Windows.Forms.CheckBox
    Friend WithEvents customerLabel As System.Windows.Forms.Label
    Friend WithEvents custdoneBut As System.Windows.Forms.Button
    Friend WithEvents CustListBut As System.Windows.Forms.Button
    Friend WithEvents addCustBut As System.Windows.Forms.Button
    Friend WithEvents scanPanel As System.Windows.Forms.Panel
    Friend WithEvents scanBox As System.Windows.Forms.TextBox
    Friend WithEvents ScanOkBut As System.Windows.Forms.Button
    Friend WithEvents QtyNxCk As System.Windows.Forms.CheckBox
    Friend WithEvents DiscountNxCk As System.Windows.Forms.CheckBox
    Friend WithEvents PriceNxCk As System.Windows.Forms.CheckBox
    Friend WithEvents PartPgUpBut As System.Windows.Forms.Button
    Friend WithEvents Labelnum7 As System.Windows.Forms.Label
    Friend WithEvents Labelnum6 As System.Windows.Forms.Label
    Friend WithEvents Labelnum5 As System.Windows.Forms.Label
    Friend WithEvents Labelnum4 As System.Windows.Forms.Label
    Friend WithEvents Labelnum3 As System.Windows.Forms.Label
    Friend WithEvents Labelnum2 As System.Windows.Forms.Label
    Friend WithEvents Labelnum1 As System.Windows.Forms.Label
    Friend WithEvents partnumLabel As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents partDesLabel As System.Windows.Forms.Label
    Friend WithEvents discountTotBut As System.Windows.Forms.Button
    Friend WithEvents adjTotBut As System.Windows.Forms.Button
    Friend WithEvents findBut As System.Windows.Forms.Button
    Friend WithEvents AskDisCk As System.Windows.Forms.CheckBox
    Friend WithEvents AskPriceCk As System.Windows.Forms.CheckBox
    Friend WithEvents AskQutCk As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents stockpanel As System.Windows.Forms.Panel
    Friend WithEvents PartsList As System.Windows.Forms.ListView
    Friend WithEvents recnum As System.Windows.Forms.ColumnHeader
    Friend WithEvents Part As System.Windows.Forms.ColumnHeader
    Friend WithEvents des As System.Windows.Forms.ColumnHeader
    Friend WithEvents catalogue As System.Windows.Forms.ColumnHeader
    Friend WithEvents Price As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents retailLabel As System.Windows.Forms.Label
    Friend WithEvents binLabel As System.Windows.Forms.Label
    Friend WithEvents GroupLabel As System.Windows.Forms.Label
    Friend WithEvents stocklabel As System.Windows.Forms.Label
    Friend WithEvents PointListLabel As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents Label117 As System.Windows.Forms.Label
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents Label113 As System.Windows.Forms.Label
    Friend WithEvents Label115 As System.Windows.Forms.Label
    Friend WithEvents Label119 As System.Windows.Forms.Label
    Friend WithEvents findbox As System.Windows.Forms.TextBox
    Friend WithEvents PartupBut As System.Windows.Forms.Button
    Friend WithEvents PartDnBut As System.Windows.Forms.Button
    Friend WithEvents selectBut As System.Windows.Forms.Button
    Friend WithEvents DCollateCk As System.Windows.Forms.CheckBox
    Friend WithEvents findCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents PostBox As System.Windows.Forms.TextBox
    Friend WithEvents Timerscroll As System.Windows.Forms.Timer
    Friend WithEvents CustNameLabel As System.Windows.Forms.Label
    Friend WithEvents paywizBut As System.Windows.Forms.Button
    Friend WithEvents ArchiveBut As System.Windows.Forms.Button
    Friend WithEvents printlastBut As System.Windows.Forms.Button
    Friend WithEvents listInvBut As System.Windows.Forms.Button
    Friend WithEvents staffPanel As System.Windows.Forms.Panel
    Friend WithEvents salesCombo As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents UserChangeBut As System.Windows.Forms.Button
    Friend WithEvents saveUserBut As System.Windows.Forms.Button
    Friend WithEvents StaffLabel As System.Windows.Forms.Label
    Friend WithEvents staffCk As System.Windows.Forms.CheckBox
    Friend WithEvents LockStaffCk As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents FileListBox As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Friend WithEvents ExitFindBut As System.Windows.Forms.Button
    Friend WithEvents PartPgDnBut As System.Windows.Forms.Button
    Friend WithEvents noteCk As System.Windows.Forms.CheckBox
    Friend WithEvents groupCk As System.Windows.Forms.CheckBox
    Friend WithEvents catalogCk As System.Windows.Forms.CheckBox
    Friend WithEvents descripCk As System.Windows.Forms.CheckBox
    Friend WithEvents partnumCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents refineCk As System.Windows.Forms.CheckBox
    Friend WithEvents PriceNCk As System.Windows.Forms.CheckBox
    Friend WithEvents QtyNCk As System.Windows.Forms.CheckBox
    Friend WithEvents DisNCk As System.Windows.Forms.CheckBox
    Friend WithEvents savefindsetBut As System.Windows.Forms.Button
    Friend WithEvents editmodeLabel As System.Windows.Forms.Label
    Friend WithEvents keyPanel As System.Windows.Forms.Panel
    Friend WithEvents capskey As System.Windows.Forms.Label
    Friend WithEvents key5 As System.Windows.Forms.Label
    Friend WithEvents key17 As System.Windows.Forms.Label
    Friend WithEvents key23 As System.Windows.Forms.Label
    Friend WithEvents Nkey1 As System.Windows.Forms.Label
    Friend WithEvents Spacekey1 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents key1 As System.Windows.Forms.Label
    Friend WithEvents Nkey3 As System.Windows.Forms.Label
    Friend WithEvents key18 As System.Windows.Forms.Label
    Friend WithEvents Nkey2 As System.Windows.Forms.Label
    Friend WithEvents Nkey0 As System.Windows.Forms.Label
    Friend WithEvents Nkey9 As System.Windows.Forms.Label
    Friend WithEvents Nkey8 As System.Windows.Forms.Label
    Friend WithEvents Nkey7 As System.Windows.Forms.Label
    Friend WithEvents key21 As System.Windows.Forms.Label
    Friend WithEvents key8 As System.Windows.Forms.Label
    Friend WithEvents Nkey6 As System.Windows.Forms.Label
    Friend WithEvents key25 As System.Windows.Forms.Label
    Friend WithEvents Nkey5 As System.Windows.Forms.Label
    Friend WithEvents key7 As System.Windows.Forms.Label
    Friend WithEvents key20 As System.Windows.Forms.Label
    Friend WithEvents Nkey4 As System.Windows.Forms.Label
    Friend WithEvents key6 As System.Windows.Forms.Label
    Friend WithEvents key4 As System.Windows.Forms.Label
    Friend WithEvents key19 As System.Windows.Forms.Label
    Friend WithEvents key2 As System.Windows.Forms.Label
    Friend WithEvents key22 As System.Windows.Forms.Label
    Friend WithEvents key3 As System.Windows.Forms.Label
    Friend WithEvents key24 As System.Windows.Forms.Label
    Friend WithEvents key26 As System.Windows.Forms.Label
    Friend WithEvents key11 As System.Windows.Forms.Label
    Friend WithEvents key12 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents key13 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents key16 As System.Windows.Forms.Label
    Friend WithEvents key15 As System.Windows.Forms.Label
    Friend WithEvents key14 As System.Windows.Forms.Label
    Friend WithEvents key10 As System.Windows.Forms.Label
    Friend WithEvents key9 As System.Windows.Forms.Label
    Friend WithEvents backkey As System.Windows.Forms.Label
    Friend WithEvents Spacekey As System.Windows.Forms.Label
    Friend WithEvents enterKey As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents DelKey As System.Windows.Forms.Label
    Friend WithEvents LeftKey As System.Windows.Forms.Label
    Friend WithEvents RightKey As System.Windows.Forms.Label
    Friend WithEvents hotkeyshow As System.Windows.Forms.Label
    Friend WithEvents ClearKey As System.Windows.Forms.Label
    Friend WithEvents StaffupBut As System.Windows.Forms.Button
    Friend WithEvents staffDnBut As System.Windows.Forms.Button
    Friend WithEvents TillNumlabel As System.Windows.Forms.Label
    Friend WithEvents staffOKBut As System.Windows.Forms.Button
    Friend WithEvents FindRetCk As System.Windows.Forms.CheckBox
    Friend WithEvents editokBut As System.Windows.Forms.Button
    Friend WithEvents custWarnLabel As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ppaylabel As System.Windows.Forms.Label
    Friend WithEvents AskcustCk As System.Windows.Forms.CheckBox
    Friend WithEvents ShowCustListCk As System.Windows.Forms.CheckBox
    Friend WithEvents TimerPole As System.Windows.Forms.Timer
    Friend WithEvents toolsPanel As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents AbortBut As System.Windows.Forms.Button
    Friend WithEvents onholdbut As System.Windows.Forms.Button
    Friend WithEvents nameBotPan As System.Windows.Forms.Label
    Friend WithEvents payEftBut As System.Windows.Forms.Button
    Friend WithEvents PayCashBut As System.Windows.Forms.Button
    Friend WithEvents menuBut As System.Windows.Forms.Button
    Friend WithEvents abkbut As System.Windows.Forms.Button
    Friend WithEvents ordbut As System.Windows.Forms.Button
    Friend WithEvents pricebut As System.Windows.Forms.Button
    Friend WithEvents invbut As System.Windows.Forms.Button
    Friend WithEvents duebox As System.Windows.Forms.Label
    Friend WithEvents totbox As System.Windows.Forms.Label
    Friend WithEvents oduebox As System.Windows.Forms.Label
    Friend WithEvents bookBox As System.Windows.Forms.TextBox
    Friend WithEvents odueCk As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ratePanel As System.Windows.Forms.Panel
    Friend WithEvents HoldLabel As System.Windows.Forms.Label
    Friend WithEvents lpt1label As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents memobut As System.Windows.Forms.Button
    Friend WithEvents actBut As System.Windows.Forms.Button
    Friend WithEvents checkBut As System.Windows.Forms.Button
    Friend WithEvents butHidePanel As System.Windows.Forms.Panel
    Friend WithEvents UserInputCk As System.Windows.Forms.CheckBox
#End Region

    Public colorbut(8) As Color
    Private hotkeyShowoff As Integer
    Private partNoteAdded As Integer
    Private tpaid() As Decimal

    'hot key lines
    Private partbox(7) As TextBox
    Private desbox(7) As TextBox
    Private taxbox(7) As TextBox
    Private sellbox(7) As TextBox
    Private Qtybox(7) As TextBox
    Private hotbut(44) As Button

    Public row As Integer
    Public rowstart As Integer
    Public botrecnum As Integer
    Public lastRec As Integer
    Public posmode As Integer
    Public keyenter As Integer
    Private sort As Integer
    Private plistnum As Integer
    Private partrecnum As Integer
    Private plistindex As Integer
    Private repeat As Integer
    Private listNeedsRefresh As Integer
    Private finddata As String
    Private newInv As Integer
End Class
