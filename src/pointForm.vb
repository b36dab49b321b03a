Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.IO
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports RareFind.DigitalDocumentCreation
Imports System.Runtime.InteropServices
Imports Microsoft.Win32


Imports System.Math
Imports System.Drawing.Imaging

Partial Public Class pointForm
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Runs once per load. The order matters: till number, then company path, then the per-till
	''' files named from both, then the current invoice, then the screen built from that invoice.
	''' </summary>
	Sub pointForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load


		Cursor = Cursors.WaitCursor

		' Each on-screen row uses the same index in all five arrays, from 1 to 7. Index 0 is never
		' set here.
		partbox(1) = partBox1
		desbox(1) = TextBox1
		taxbox(1) = TaxBox1
		sellbox(1) = priceBox1
		Qtybox(1) = QtyBox1
		partbox(2) = partBox2
		desbox(2) = TextBox2
		taxbox(2) = TaxBox2
		sellbox(2) = priceBox2
		Qtybox(2) = QtyBox2

		partbox(3) = partBox3
		desbox(3) = TextBox3
		taxbox(3) = TaxBox3
		sellbox(3) = priceBox3
		Qtybox(3) = QtyBox3

		partbox(4) = partBox4
		desbox(4) = TextBox4
		taxbox(4) = TaxBox4
		sellbox(4) = priceBox4
		Qtybox(4) = QtyBox4

		partbox(5) = partBox5
		desbox(5) = TextBox5
		taxbox(5) = TaxBox5
		sellbox(5) = priceBox5
		Qtybox(5) = QtyBox5

		partbox(6) = partBox6
		desbox(6) = TextBox6
		taxbox(6) = TaxBox6
		sellbox(6) = priceBox6
		Qtybox(6) = QtyBox6

		partbox(7) = partBox7
		desbox(7) = TextBox7
		taxbox(7) = TaxBox7
		sellbox(7) = priceBox7
		Qtybox(7) = QtyBox7

		' Hot key slots 1 to 40 are b1 to b40 and slots 41 to 44 are m1 to m4; the caption loop
		' further down relies on this.
		hotbut(1) = b1
		hotbut(2) = b2
		hotbut(3) = b3
		hotbut(4) = b4
		hotbut(5) = b5
		hotbut(6) = b6
		hotbut(7) = b7
		hotbut(8) = b8
		hotbut(9) = b9
		hotbut(10) = b10
		hotbut(11) = b11
		hotbut(12) = b12
		hotbut(13) = b13
		hotbut(14) = b14
		hotbut(15) = b15
		hotbut(16) = b16
		hotbut(17) = b17
		hotbut(18) = b18
		hotbut(19) = b19
		hotbut(20) = b20
		hotbut(21) = b21
		hotbut(22) = b22
		hotbut(23) = b23
		hotbut(24) = b24
		hotbut(25) = b25
		hotbut(26) = b26
		hotbut(27) = b27
		hotbut(28) = b28
		hotbut(29) = b29
		hotbut(30) = b30

		hotbut(31) = b31
		hotbut(32) = b32
		hotbut(33) = b33
		hotbut(34) = b34
		hotbut(35) = b35
		hotbut(36) = b36
		hotbut(37) = b37
		hotbut(38) = b38
		hotbut(39) = b39
		hotbut(40) = b40

		hotbut(41) = m1
		hotbut(42) = m2
		hotbut(43) = m3
		hotbut(44) = m4

		BringToFront()

		' Find out how much space the screen has without the taskbar.
		Dim myWorkingArea As Rectangle = Screen.PrimaryScreen.WorkingArea
		Dim mysize As Size = myWorkingArea.Size

		' Display message depending on size of screen
		If mysize.Width < 1000 Then
			' This is only a warning and start-up carries on; the form is sized to 1024 x 730
			' whatever the screen is.
			MsgBox("Screen Size is set too Small For Bizz Wizz!  Minimum size is 1024 x 768 Pixels", MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
		End If
		Me.Height = 730
		Me.Width = 1024

		ReDim IvBot10.line0(0 To 19)
		ReDim IvBot20.line0(0 To 59)

		loadNoPath("Util.fil", 0, 1, 2, utln)

		computer = Trim(Utilfile0.ComputerNum0)
		' The till number names every per-till file, so a blank or zero value falls back to till
		' 1, for example "posSetup1.fil".
		If Val(computer) < 1 Then computer = "1"
		TillNumlabel.Text = "Till " & computer

		' tagCompany makes the company path load only once per run, so reopening the form keeps
		' the NetPath already chosen. A company number outside 1 to 5 leaves NetPath and bizName
		' unchanged.
		If tagCompany = 0 Then
			If Val(Utilfile0.CompanyNum0) = 0 Then Utilfile0.CompanyNum0 = "1"

			If Val(Utilfile0.CompanyNum0) = 1 Then
				LoadNetPath(Trim(Utilfile0.Bpath10))
				bizName = Trim(Utilfile0.Bname10)
			End If
			If Val(Utilfile0.CompanyNum0) = 2 Then
				LoadNetPath(Trim(Utilfile0.Bpath20))
				bizName = Trim(Utilfile0.Bname20)
			End If
			If Val(Utilfile0.CompanyNum0) = 3 Then
				LoadNetPath(Trim(Utilfile0.Bpath30))
				bizName = Trim(Utilfile0.Bname30)
			End If
			If Val(Utilfile0.CompanyNum0) = 4 Then
				LoadNetPath(Trim(Utilfile0.Bpath40))
				bizName = Trim(Utilfile0.Bname40)
			End If
			If Val(Utilfile0.CompanyNum0) = 5 Then
				LoadNetPath(Trim(Utilfile0.Bpath50))
				bizName = Trim(Utilfile0.Bname50)
			End If
			tagCompany = 1
		End If
		Text = CurDir() & "\ POS - " & bizName

		' A missing memo company is set to the current company and saved, so memoPath stays fixed
		' on later runs even if CompanyNum0 changes.
		If Val(Utilfile0.memoCompanyNum0) = 0 Then
			Utilfile0.memoCompanyNum0 = Utilfile0.CompanyNum0
			saveNoPath("Util.fil", 0, 1, 2, utln)
		End If
		If Val(Utilfile0.memoCompanyNum0) = 1 Then memoPath = Trim(Utilfile0.Bpath10)
		If Val(Utilfile0.memoCompanyNum0) = 2 Then memoPath = Trim(Utilfile0.Bpath20)
		If Val(Utilfile0.memoCompanyNum0) = 3 Then memoPath = Trim(Utilfile0.Bpath30)
		If Val(Utilfile0.memoCompanyNum0) = 4 Then memoPath = Trim(Utilfile0.Bpath40)
		If Val(Utilfile0.memoCompanyNum0) = 5 Then memoPath = Trim(Utilfile0.Bpath50)


		loadone("AllSetup.fil", 0, 1, 6, 1024)
		' A blank serial, or one starting with Chr(0) from an unwritten record, is replaced with
		' "Trial" and saved back.
		If Trim(Utilfile0.serialNum0) = "" Or Mid(Utilfile0.serialNum0, 1, 1) = Chr(0) Then
			Utilfile0.serialNum0 = "Trial"
			saveone("AllSetup.fil", 0, 1, 6, 1024)
		End If
		PUP(Mid(Utilfile0.serialNum0, 1, 3), D, 4)

		loadone("pinSetup" & computer & ".fil", 0, 1, 26, pinsetupln)

		loaddate()

		' This needs NetPath, so it must come after the company path is loaded. A missing per-till
		' file is copied from the shared template and then saved under this till's name.
		Dim tillSetupFile As New FileInfo(NetPath & "posSetup" & computer & ".fil")
		If Not tillSetupFile.Exists Then
			MsgBox("Starting new POS settings file Please check Setups", MsgBoxStyle.SystemModal)
			loadone("posSetup.fil", 0, 1, 17, posCompSetupln)
			saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)
			tillSetupFile = Nothing
		End If

		tillSetupFile = New FileInfo(NetPath & "invSetup" & computer & ".fil")
		If Not tillSetupFile.Exists Then
			MsgBox("Starting new INVOICING settings file Please check Setups", MsgBoxStyle.SystemModal)
			loadone("invSetup.fil", 0, 1, 7, compsetupln)
			saveone("invSetup" & computer & ".fil", 0, 1, 7, compsetupln)
			tillSetupFile = Nothing
		End If
		'always same location
		LOADHEAD()

		'load settings form
		loadsetings()
		setupform.loadsetups()

		LOADFile("catnames.fil", 150, 2, catln)

		LOADFile(memoPath & "UserName6.fil", 0, 4, Userln)

		'load sales combo box
		I = 1
		' Entry i of the combo holds User0(i + 1), so staff number n sits at index n - 1. A staff
		' number outside 1 to 50 would put SelectedIndex out of range.
		Do Until I > 50
			salesCombo.Items.Add(User0(I).userNum0 & " - " & User0(I).username0)
			I = I + 1
		Loop
		If Val(pinSetup0.user0) < 1 Then pinSetup0.user0 = "01"

		custrecnum = 1

		scanPanel.Left = 1
		scanPanel.Top = 50
		itemPanel.Left = 1
		itemPanel.Top = 50
		stockpanel.Left = 1
		stockpanel.Top = 50

		HotKeyPanel.Top = Me.Height - HotKeyPanel.Height - botpanel.Height - 26
		HotKeyPanel.Left = 0

		keyPanel.Top = Me.Height - keyPanel.Height - botpanel.Height - 24
		keyPanel.Left = 0

		staffPanel.Left = 1
		staffPanel.Top = 50

		'setup form
		payEftBut.Visible = False
		PayCashBut.Visible = False
		paywizBut.Visible = False
		checkBut.Visible = False
		actBut.Visible = False

		payEftBut.Location = ArchiveBut.Location		' THIS LOOKS WEIRD BUT IT CHANGES THE BUTTON POSITIONS to ONE MORE TO THE LEFT
		PayCashBut.Location = listInvBut.Location
		editokBut.Location = editBut.Location

		HoldLabel.Top = 23
		HoldLabel.Left = 169

		ReDim posBot0.posItem0(0 To 79)
		newInv = 1


		' With no current invoice files, a blank 80-line invoice and header are written so later
		' loads find them. Otherwise the invoice left from before is reloaded.
		Dim file As New FileInfo(NetPath & "Curbot" & computer & ".pos")
		If Not file.Exists Then
			For I = 0 To 79
				cleanposbot(posBot0.posItem0(I))
			Next
			cleanpostop()
			saveone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
			saveone("Curtop" & computer & ".pos", 1, 1, 28, postopln)
		Else
			loadone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
			loadone("Curtop" & computer & ".pos", 1, 1, 28, postopln)
		End If

		' A line counts as used only when its Sell0 is not zero, so lines priced at zero leave the
		' invoice treated as new.
		For I = 0 To 79
			If Not Val(posBot0.posItem0(I).Sell0) = 0 Then newInv = 0
		Next

		' A new invoice, or one with no staff stored, takes the till's default user. A started
		' invoice keeps the staff already on it.
		If newInv = 1 Or Val(PosTop0.Staff0) = 0 Then
			salesCombo.SelectedIndex = Val(pinSetup0.user0) - 1
			PosTop0.Staff0 = pinSetup0.user0
		Else
			salesCombo.SelectedIndex = Val(PosTop0.Staff0) - 1
		End If

		' This assumes a two-character staff number. For example "07 - Counter" has the name
		' starting at character 6, giving "Counter". PadRight keeps Mid within the text for short
		' entries.
		StaffLabel.Text = Trim(Mid(salesCombo.SelectedItem.PadRight(30), 6, 24))

		' The invoice is dated today on every load, even when a started invoice is resumed.
		PosTop0.day0 = dateday0
		PosTop0.month0 = datemonth0
		PosTop0.year0 = dateyear0

		nameBox.Text = Trim(PosTop0.Name0)
		' The label is built before the default, so an account of 0 shows as "Account No.0" while
		' the record becomes account 1. Only accounts above 1 show the warning.
		customerLabel.Text = "Account No." & Val(PosTop0.actnum0).ToString & " Customer Details"
		If Val(PosTop0.actnum0) = 0 Then PosTop0.actnum0 = "    1"
		custrecnum = Val(PosTop0.actnum0)
		If custrecnum > 1 Then custWarnLabel.Visible = True Else custWarnLabel.Visible = False

		CustNameLabel.Text = nameBox.Text
		nameBotPan.Text = CustNameLabel.Text

		addBox.Text = Trim(PosTop0.add0)
		CityBox.Text = Trim(PosTop0.city0)
		PostBox.Text = Trim(PosTop0.post0)
		phBox.Text = Trim(PosTop0.ph0)
		If PosTop0.taxempt0 = "1" Then taxexempCk.Checked = True Else taxexempCk.Checked = False

		' Only the button matching the rate code gets the highlight image; any other code
		' highlights none.
		If PosTop0.rate0 = "R" Then
			RetailCk.Checked = True
			RetailCk.BackgroundImage = My.Resources.butinorg
		Else
			RetailCk.BackgroundImage = Nothing
		End If
		If PosTop0.rate0 = "W" Then
			WholeCk.Checked = True
			WholeCk.BackgroundImage = My.Resources.butinorg
		Else
			WholeCk.BackgroundImage = Nothing
		End If
		If PosTop0.rate0 = "B" Then
			bulkCk.Checked = True
			bulkCk.BackgroundImage = My.Resources.butinorg
		Else
			bulkCk.BackgroundImage = Nothing
		End If
		If PosTop0.rate0 = "T" Then
			TradeCk.Checked = True
			TradeCk.BackgroundImage = My.Resources.butinorg
		Else
			TradeCk.BackgroundImage = Nothing
		End If

		' The view starts at the top of the invoice before fillboxs draws the rows.
		rowstart = 0  'row just above the first full row
		botrecnum = 0
		lastRec = 0
		lastposline0 = posBot0.posItem0(botrecnum)

		fillboxs()

		'file list
		FileListBox.Path = NetPath

		Loadhotkeys("hotkeys.fil", 0, hotln)

		colorbut(0) = Color.DeepPink
		colorbut(1) = Color.DarkSeaGreen
		colorbut(2) = Color.Blue
		colorbut(3) = Color.LimeGreen
		colorbut(4) = Color.DeepSkyBlue
		colorbut(5) = Color.Goldenrod
		colorbut(6) = Color.Tomato
		colorbut(7) = Color.MediumOrchid
		colorbut(8) = Color.DarkOrange

		' Hot key records 161 to 164 give captions to slots 41 to 44. For example, 161 - 120 = 41,
		' which is m1.
		For I = 161 To 164
			hotbut(I - 120).Text = Trim(hotkey0(I).caption0)
		Next

		m1_Click(Nothing, Nothing)

		' Because restart is set to 1 just after, this message appears only on the first load in a
		' run.
		If newInv = 0 And restart = 0 Then
			MsgBox("An already started invoice has been found", MsgBoxStyle.Information + MsgBoxStyle.SystemModal, "Found Invoice")
		End If

		restart = 1

		With Holdform
			.FileListBox1.Path = NetPath
			' Held invoices are kept per till by extension. For example, till 3 matches "*.h03".
			' The button is highlighted when any exist.
			.FileListBox1.Pattern = "*.h" & Format$(Val(computer), "00")
			.FileListBox1.Refresh()
			If .FileListBox1.Items.Count > 0 Then onholdbut.BackgroundImage = My.Resources.butinorg Else onholdbut.BackgroundImage = Nothing
		End With

		If custrecnum < 1 Then custrecnum = 1
		Activate()
		scanBut_Click(Nothing, Nothing)

		' loadtest limits the PIN prompt to the first load. The prompt appears only when pinPoint0
		' is a non-zero number.
		If loadtest = 0 Then
			loadtest = 1
			If Val(Trim(pinSetup0.pinPoint0)) <> 0 Then
				PasswordForm.Label2.Text = "Bizz Wizz P.O.S. Pin"
				pinAsked = 9
				PasswordForm.ShowDialog()
				' pinAsked is set to 9 before the dialog. If it comes back as 0, End stops the
				' whole program at once.
				If pinAsked = 0 Then End
			End If

			Application.DoEvents()

			Cursor = Cursors.Default

			Activate()
			BringToFront()
		End If
		Cursor = Cursors.Default
	End Sub

	''' <summary>
	''' Customers and parts are loaded here, after the form is visible, rather than in Load.
	''' </summary>
	Private Sub pointForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

		Cursor = Cursors.WaitCursor

		Loadcust("ANamedata.bw1", custendi, custln)
		loadparts()

		resetStocklist()

		' An enabled, ticked staff box opens the staff panel instead of the customer prompt.
		If staffCk.Checked = True And staffCk.Enabled = True Then
			staffBut_Click(Nothing, Nothing)
		Else
			If posCompSetup0.CustomerAsk0 = "1" Then
				custBut_Click(Nothing, Nothing)

				' The customer list opens only for a new invoice. newInv is cleared first, so it
				' does not open again for the same invoice.
				If newInv = 1 And posCompSetup0.Customerlistshow0 = "1" Then
					newInv = 0
					CustListBut_Click(Nothing, Nothing)
				End If

			End If
		End If
		Cursor = Cursors.Default
	End Sub

End Class
