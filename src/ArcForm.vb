''' <summary>
''' The archives, shown in place of the till: this till's archived sales (MM-YY-top<till>.arc
''' and -bot<till>.arc) of a day or a whole month, filtered by text, staff, payment type and
''' account, with their totals; the lines of the chosen sale; the lines of all listed sales (the
''' sales list); the sales that sold a part. The till's sale must be empty: the chosen sale's
''' lines go through posBot0, and closing loads the till's sale back from its file and shows the
''' till.
''' </summary>
Public Class ArcForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Red status text. Each load sets it and calls Refresh so it paints before the load blocks the
    ''' screen, then clears it or puts a count in it.
    ''' </summary>
    Friend WithEvents LoadingLabel As New Label
    Friend WithEvents dateBox As New DateTimePicker
    Friend WithEvents monthCk As New CheckBox
    Friend WithEvents findBox As New TextBox
    Friend WithEvents staffCombo As New ComboBox
    Friend WithEvents payCombo As New ComboBox
    Friend WithEvents actBox As New TextBox
    Friend WithEvents listBut As New Button
    Friend WithEvents salesListBut As New Button
    Friend WithEvents partBox As New TextBox
    Friend WithEvents partBut As New Button
    Friend WithEvents closeBut As New Button
    Friend WithEvents salesList As New ListBox
    Friend WithEvents linesList As New ListBox
    Friend WithEvents totalsLabel As New Label
    Friend WithEvents headLabel As New Label
    ' The number of sales in toparay0 that salesList shows.
    Friend salecount As Integer

    ''' <summary>
    ''' Builds every control in code. StartPosition is Manual so that the bounds copied from the
    ''' till on load are kept.
    ''' </summary>
    Public Sub New()
        Text = "Archives"
        StartPosition = FormStartPosition.Manual
        ClientSize = New Size(1016, 700)
        Dim labels() As String = {"Date", "Find text", "Staff", "Payment", "Account"}
        ' Filter captions sit 200 pixels apart from x = 10, so caption n lines up with its box: n
        ' = 2, Staff, lands at x = 410, as staffCombo does.
        For n As Integer = 0 To 4
            Dim l As New Label
            l.SetBounds(10 + n * 200, 8, 190, 20) : l.Text = labels(n)
            Controls.Add(l)
        Next
        dateBox.SetBounds(10, 30, 190, 26) : dateBox.Format = DateTimePickerFormat.Short
        monthCk.SetBounds(10, 60, 190, 24) : monthCk.Text = "Whole month"
        findBox.SetBounds(210, 30, 190, 26)
        staffCombo.SetBounds(410, 30, 190, 26) : staffCombo.DropDownStyle = ComboBoxStyle.DropDownList
        payCombo.SetBounds(610, 30, 190, 26) : payCombo.DropDownStyle = ComboBoxStyle.DropDownList
        actBox.SetBounds(810, 30, 190, 26)
        listBut.SetBounds(210, 60, 190, 30) : listBut.Text = "List sales"
        salesListBut.SetBounds(410, 60, 190, 30) : salesListBut.Text = "Sales list (all lines)"
        partBox.SetBounds(610, 62, 120, 26)
        partBut.SetBounds(735, 60, 120, 30) : partBut.Text = "Find part"
        closeBut.SetBounds(866, 60, 134, 30) : closeBut.Text = "Close"
        LoadingLabel.SetBounds(10, 88, 400, 16) : LoadingLabel.ForeColor = Color.Red
        headLabel.SetBounds(10, 104, 990, 18)
        ' Column widths match the rows showsales builds when each field fills its width. Date
        ' 2+1+2+1+4 plus a space is 11. Invoice 8 plus a space is 9. Name 30 plus a space is 31.
        ' Staff and status padded to 6 each give the 12 of "Staff Status". A space before the
        ' 10-wide total gives 11.
        headLabel.Text = "Date".PadRight(11) & "Invoice".PadRight(9) & "Name".PadRight(31) & "Staff Status" & "Total".PadLeft(11) & " Order"
        salesList.SetBounds(10, 122, 990, 298)
        linesList.SetBounds(10, 430, 990, 200)
        ' A monospaced font keeps the padded columns of both lists under the header.
        salesList.Font = New Font(FontFamily.GenericMonospace, 10)
        linesList.Font = salesList.Font
        headLabel.Font = salesList.Font
        totalsLabel.SetBounds(10, 636, 990, 60) : totalsLabel.Font = salesList.Font
        Controls.AddRange(New Control() {dateBox, monthCk, findBox, staffCombo, payCombo, actBox, listBut, salesListBut, partBox, partBut, closeBut, LoadingLabel, headLabel, salesList, linesList, totalsLabel})
        ' Esc closes the archives and Enter runs List sales.
        CancelButton = closeBut
        AcceptButton = listBut
    End Sub

    ' Staff and payment choices: their index is the number LOADArchArayListFile takes, 0 for all.
    Private Sub ArcForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Takes the till form's exact place and size, since the archives are shown instead of the
        ' till; the Manual start position set in New keeps these bounds from being replaced.
        Bounds = pointForm.Bounds
        staffCombo.Items.Add("All staff")
        ' Every slot from 1 to 50 is added, blank users included, so the combo index stays equal
        ' to the user's slot in User0.
        For n As Integer = 1 To 50
            staffCombo.Items.Add(User0(n).userNum0 & " - " & User0(n).username0)
        Next
        payCombo.Items.Add("All payments")
        Dim cards() As String = {AllSetup0.card1name0, AllSetup0.card2name0, AllSetup0.card3name0, AllSetup0.card4name0, AllSetup0.card5name0}
        For n As Integer = 0 To 4
            ' A blank card name is shown as "Card n" so its slot is kept. Indexes run 0 for all, 1
            ' to 5 for the cards, then 6 Cheque, 7 EFTPOS and 8 Cash.
            If Trim(cards(n)) = "" Then payCombo.Items.Add("Card " & (n + 1)) Else payCombo.Items.Add(Trim(cards(n)))
        Next
        payCombo.Items.AddRange(New Object() {"Cheque", "EFTPOS", "Cash"})
        staffCombo.SelectedIndex = 0
        payCombo.SelectedIndex = 0
        ' Lists once on opening. The picker starts on the current date, so the first list is
        ' today's sales.
        listBut_Click(Nothing, Nothing)
    End Sub

    ' The archive files' name, e.g. "03-26" for March 2026.
    Private Function dateMY() As String
        ' Only the picker's month and year are used, so any day of a month names the same files;
        ' salesListBut_Click builds the bot file's path from this too.
        Return Format(dateBox.Value, "MM-yy")
    End Function

    Private Sub cleartotals()
        ' The loaders add into these globals, so they are zeroed before every load; otherwise one
        ' list's totals would carry into the next.
        arctot = 0 : archpaid = 0 : archNPaid = 0 : archTax = 0 : archcost = 0
        archCashout = 0 : archCash = 0 : archChq = 0 : archEftpos = 0 : archCards = 0
    End Sub

    ' Lists toparay0(1 to count) and the totals the loading routine added up.
    Private Sub showsales(ByVal count As Integer)
        ' Kept so the selection handler reads only the toparay0 entries this list shows.
        salecount = count
        salesList.Items.Clear()
        linesList.Items.Clear()
        For n As Integer = 1 To count
            With toparay0(n)
                ' The name is padded with spaces and cut to 30 characters. The total goes through
                ' Val and "0.00", so " 12.5" becomes "     12.50" in 10 places.
                salesList.Items.Add(.day0 & "/" & .month0 & "/" & .year0 & " " & .invoiceNo0 & " " & Mid(Trim(.Name0) & Space(30), 1, 30) & " " & .Staff0.PadRight(6) & .Stat0.PadRight(6) & " " & Format(Val(.total0), "0.00").PadLeft(10) & " " & Trim(.orderNo0))
            End With
        Next
        totalsLabel.Text = count & " sales   Total " & Format(arctot, "0.00") & "   Paid " & Format(archpaid, "0.00") & "   Not paid " & Format(archNPaid, "0.00") & "   " & taxL & " " & Format(archTax, "0.00") & "   Cost " & Format(archcost, "0.00") & vbCrLf &
            "Cash " & Format(archCash, "0.00") & "   Cheque " & Format(archChq, "0.00") & "   EFTPOS " & Format(archEftpos, "0.00") & "   Cards " & Format(archCards, "0.00") & "   Cash out " & Format(archCashout, "0.00")
    End Sub

    Private Function lineText(ByVal line As PosLine) As String
        ' Quantity right-aligned in 6 (" 2" gives "     2"), then the part number, the description
        ' cut or padded to 45, and the sell price in 10 places.
        Return Trim(line.Qty0).PadLeft(6) & " " & line.partnum0 & " " & Mid(Trim(line.partname0) & Space(45), 1, 45) & " " & Format(Val(line.Sell0), "0.00").PadLeft(10)
    End Function

    Private Sub listBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles listBut.Click
        Dim count As Integer = 0
        Dim day As Integer = 0
        ' day stays 0 with Whole month ticked; otherwise it is the picker's day of the month.
        If Not monthCk.Checked Then day = dateBox.Value.Day
        LoadingLabel.Text = " Loading Sales " : LoadingLabel.Refresh()
        cleartotals()
        ' A blank or non-numeric account gives Val 0.
        LOADArchArayListFile(computer, count, findBox.Text, staffCombo.SelectedIndex, payCombo.SelectedIndex, day, Val(actBox.Text), dateMY())
        showsales(count)
        LoadingLabel.Text = ""
    End Sub

    ' The chosen sale's lines, through posBot0.
    Private Sub salesList_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles salesList.SelectedIndexChanged
        ' SelectedIndex is -1 when nothing is chosen, as after the lists are cleared.
        If salesList.SelectedIndex < 0 Or salesList.SelectedIndex >= salecount Then Exit Sub
        ' All 80 lines, 0 to 79, are blanked so that none of the previous sale's lines stays in
        ' posBot0 to be listed.
        For n As Integer = 0 To 79
            cleanposbot(posBot0.posItem0(n))
        Next
        ' Row i of salesList is toparay0(i + 1), because showsales lists from 1. That sale's
        ' recordnum0 is handed to getArchiveBotLines with the month's file name.
        getArchiveBotLines(dateMY(), Val(toparay0(salesList.SelectedIndex + 1).recordnum0), computer, poslineLn)
        linesList.Items.Clear()
        For n As Integer = 1 To 79
            If Trim(posBot0.posItem0(n).partnum0) <> "" Or Trim(posBot0.posItem0(n).partname0) <> "" Then linesList.Items.Add(lineText(posBot0.posItem0(n)))
        Next
    End Sub

    ' The lines of all listed sales, each with its invoice number (the tag saleslistArchiveload
    ' hands on in Retail0).
    Private Sub salesListBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles salesListBut.Click
        Dim count As Integer = 0
        Dim botfile As New IO.FileInfo(NetPath & dateMY() & "-bot" & computer & ".arc")
        ' ReDim without Preserve empties every tag, so only the sales now listed are marked.
        ReDim ivtaged(50001)
        For n As Integer = 1 To salecount
            ' The tag sits at the sale's record number. A listed sale with record 12 sets
            ' ivtaged(12) to "1" followed by its invoice field.
            ivtaged(Val(toparay0(n).recordnum0)) = "1" & toparay0(n).invoiceNo0
        Next
        ' One entry per 160-character line of the bot file, plus one. A 16,000-character file
        ' gives 100 + 1, so room for indexes 0 to 101.
        If botfile.Exists Then ReDim parch0(botfile.Length \ poslineLn + 1)
        LoadingLabel.Text = " Loading Sales " : LoadingLabel.Refresh()
        saleslistArchiveload(dateMY(), count, computer, poslineLn)
        linesList.Items.Clear()
        For n As Integer = 1 To count
            linesList.Items.Add(parch0(n).Retail0 & " " & lineText(parch0(n)))
        Next
        LoadingLabel.Text = count & " lines"
    End Sub

    ' The month's sales that sold the part, with their totals.
    Private Sub partBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles partBut.Click
        Dim count As Integer = 0
        ' With no part typed, the form beeps and leaves the list as it is.
        If Trim(partBox.Text) = "" Then Beep() : Exit Sub
        LoadingLabel.Text = " Loading Sales " : LoadingLabel.Refresh()
        ' Totals are zeroed here too, since showsales prints whatever the part search added up.
        cleartotals()
        findPartArchive(dateMY(), count, partBox.Text, computer, poslineLn)
        showsales(count)
        LoadingLabel.Text = count & " sales with " & UCase(Trim(partBox.Text))
    End Sub

    Private Sub closeBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles closeBut.Click
        Close()
    End Sub

    Private Sub ArcForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' The chosen sale's lines went through posBot0, so the till's own sale is read back from
        ' its file at the 12,800-character bot length before the till is shown again.
        loadone("Curbot" & computer & ".pos", 1, 1, 27, posbotln)
        pointForm.Show()
        pointForm.Activate()
    End Sub
End Class
