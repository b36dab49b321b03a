''' <summary>
''' Shows the invoices of the till's book for choosing one, and prints the invoice held in IvTopRec0
''' and ivlist0. Each time the form becomes visible it resets listreturn and the list totals, reads
''' the book into IvAray0 and fills the list. Loading a row copies its prefix and number into Pre
''' and InvNumber, calls pointForm.loadOldInvToPos, sets listreturn and closes. printtype builds one
''' PrintDocument whose PrintPage handler redraws the header on every page, continues the invoice
''' lines from a counter kept between pages, and prints the totals only on the last page.
''' </summary>
Public Class listForm
    Inherits System.Windows.Forms.Form
    ' Prints the full invoice of IvTopRec0 and its lines ivlist0 on the default printer, copys
    ' times: letterhead, title, number, date and customer, a row for each line (part, description,
    ' quantity, price, amount), then the total, its tax, what was paid and the balance.
    Public Sub printtype(ByVal n As Integer)
        ' Val drops padding and leading zeros from the record number, so prefix "INV" with "00042"
        ' gives "INV42".
        Dim num As String = Trim(IvTopRec0.IPre0) & Val(IvTopRec0.recordnum0).ToString
        Dim title As String = "TAX INVOICE"
        Dim rows As New List(Of PosLine)
        Dim printed, i As Integer
        ' Only status L changes the title; every other status prints as a plain tax invoice.
        If IvTopRec0.Stat0 = "L" Then title = "LAY-BY TAX INVOICE"
        For i = 1 To 80
            If Trim(ivlist0(i).partnum0) <> "" Or Trim(ivlist0(i).partname0) <> "" Then rows.Add(ivlist0(i))
        Next
        Dim doc As New Printing.PrintDocument
        doc.DocumentName = "Invoice " & num
        doc.PrinterSettings.Copies = CShort(copys)
        ' PrintPage is raised once per page. The lambda shares printed and rows with printtype, so
        ' each new page continues the rows where the last page stopped, while the header is drawn
        ' again each time.
        AddHandler doc.PrintPage, Sub(sender As Object, e As Printing.PrintPageEventArgs)
                                      Dim g As Graphics = e.Graphics
                                      ' Drawn in points: Mono's printer places text in points whatever the page unit.
                                      g.PageUnit = GraphicsUnit.Point
                                      Dim f As New Font(FontFamily.GenericSansSerif, 9)
                                      Dim fb As New Font(FontFamily.GenericSansSerif, 14, FontStyle.Bold)
                                      Dim right As New StringFormat With {.Alignment = StringAlignment.Far}
                                      ' MarginBounds is in hundredths of an inch and 0.72 turns it
                                      ' into points, so a margin of 100 becomes 72 points, one
                                      ' inch.
                                      Dim x As Single = e.MarginBounds.Left * 0.72F, w As Single = e.MarginBounds.Width * 0.72F
                                      Dim top As Single = e.MarginBounds.Top * 0.72F, bottom As Single = e.MarginBounds.Bottom * 0.72F
                                      Dim y As Single = top, lh As Single = f.GetHeight(g)
                                      Dim k As Integer
                                      For k = 1 To 10
                                          If Trim(HEAD0(k).textdata0) <> "" Then
                                              g.DrawString(Trim(HEAD0(k).textdata0), If(k = 1, fb, f), Brushes.Black, x, y)
                                              y += If(k = 1, fb.GetHeight(g), lh)
                                          End If
                                      Next
                                      ' The right-hand block is aligned to the right margin and
                                      ' always starts at the top margin, beside the letterhead,
                                      ' with the number 22 points down and date and account one
                                      ' and two lines below that.
                                      g.DrawString(title, fb, Brushes.Black, x + w, top, right)
                                      g.DrawString("Invoice No. " & num, f, Brushes.Black, x + w, top + 22, right)
                                      g.DrawString("Date " & IvTopRec0.IDay0 & "/" & IvTopRec0.IMonth0 & "/" & IvTopRec0.IYear0, f, Brushes.Black, x + w, top + 22 + lh, right)
                                      g.DrawString("Account " & Trim(IvTopRec0.Actnum0), f, Brushes.Black, x + w, top + 22 + 2 * lh, right)
                                      y += lh
                                      ' Name, address, city with postcode, and phone are each
                                      ' skipped when blank; a blank city with a blank postcode
                                      ' trims to empty and is skipped too.
                                      For Each t As String In New String() {IvTopRec0.name0, IvTopRec0.add0, Trim(IvTopRec0.city0) & " " & IvTopRec0.post0, IvTopRec0.ph0}
                                          If Trim(t) <> "" Then g.DrawString(Trim(t), f, Brushes.Black, x, y) : y += lh
                                      Next
                                      y += lh
                                      ' Description starts 80 points in; Qty, Price and Amount are
                                      ' right-aligned to edges 144, 72 and 0 points from the right
                                      ' margin, matching the rows and totals below.
                                      g.DrawString("Part No.", f, Brushes.Black, x, y)
                                      g.DrawString("Description", f, Brushes.Black, x + 80, y)
                                      g.DrawString("Qty", f, Brushes.Black, x + w - 144, y, right)
                                      g.DrawString("Price", f, Brushes.Black, x + w - 72, y, right)
                                      g.DrawString("Amount", f, Brushes.Black, x + w, y, right)
                                      y += lh
                                      g.DrawLine(Pens.Black, x, y, x + w, y)
                                      ' Rows stop six lines above the bottom margin, leaving room
                                      ' for the rule and up to four total rows on the last page.
                                      Do While printed < rows.Count And y < bottom - 6 * lh
                                          With rows(printed)
                                              g.DrawString(Trim(.partnum0), f, Brushes.Black, x, y)
                                              g.DrawString(Trim(.partname0), f, Brushes.Black, x + 80, y)
                                              ' A zero or blank price, as on note lines, leaves
                                              ' quantity, price and amount blank. Otherwise amount
                                              ' is Val(Sell0) times Val(Qty0): 2.50 with "4" gives
                                              ' 10.00, and Val reads only the leading number of a
                                              ' quantity such as "3MM".
                                              If Val(.Sell0) <> 0 Then
                                                  g.DrawString(Trim(.Qty0), f, Brushes.Black, x + w - 144, y, right)
                                                  g.DrawString(Format(Val(.Sell0), "0.00"), f, Brushes.Black, x + w - 72, y, right)
                                                  g.DrawString(Format(Val(.Sell0) * Val(.Qty0), "0.00"), f, Brushes.Black, x + w, y, right)
                                              End If
                                          End With
                                          y += lh
                                          printed += 1
                                      Loop
                                      ' With HasMorePages set, the PrintDocument raises PrintPage
                                      ' again, so the totals are drawn only on the page where the
                                      ' rows ran out.
                                      e.HasMorePages = printed < rows.Count
                                      If e.HasMorePages Then Exit Sub
                                      g.DrawLine(Pens.Black, x, y, x + w, y)
                                      ' Labels end at the Price column edge and values at the
                                      ' Amount edge; the tax row is labelled with taxL.
                                      Dim totals As New List(Of String()) From {New String() {"Total", Format(Val(IvTopRec0.invTotal0), "0.00")}, New String() {taxL & " included", Format(Val(IvTopRec0.invtaxtot0), "0.00")}}
                                      ' Status P shows the full total as paid; any other status
                                      ' shows PartPaid0 and the remainder, so a total of 100.00
                                      ' with 40.00 paid gives Balance due 60.00.
                                      If IvTopRec0.Stat0 = "P" Then
                                          totals.Add(New String() {"Paid by " & Trim(IvTopRec0.PaymentType0), Format(Val(IvTopRec0.invTotal0), "0.00")})
                                      Else
                                          totals.Add(New String() {"Paid", Format(Val(IvTopRec0.PartPaid0), "0.00")})
                                          totals.Add(New String() {"Balance due", Format(Val(IvTopRec0.invTotal0) - Val(IvTopRec0.PartPaid0), "0.00")})
                                      End If
                                      For Each t As String() In totals
                                          g.DrawString(t(0), f, Brushes.Black, x + w - 72, y, right)
                                          g.DrawString(t(1), f, Brushes.Black, x + w, y, right)
                                          y += lh
                                      Next
                                  End Sub
        ' A print failure is shown as a message and printtype then returns normally.
        Try
            doc.Print()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, " Print")
        End Try
    End Sub

    ''' <summary>
    ''' Lists the invoices of the till's book (posCompSetup0.ivprefix0) with number, date, name,
    ''' total and status. Choosing one (Load, double-click or Enter) loads it into the till with
    ''' pointForm.loadOldInvToPos and sets listreturn to 1, so that the till goes on to payment.
    ''' </summary>
    Friend WithEvents invList As New ListView
    Friend WithEvents loadBut As New Button
    Friend WithEvents exitBut As New Button

    ''' <summary>
    ''' The form builds its controls in code; the ListView is single-select with full-row selection.
    ''' </summary>
    Public Sub New()
        Text = "Invoices"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(640, 440)
        invList.SetBounds(10, 10, 620, 380)
        invList.View = View.Details
        invList.FullRowSelect = True
        invList.MultiSelect = False
        ' Keeps the chosen row highlighted when focus moves to the Load button.
        invList.HideSelection = False
        invList.Columns.Add("Invoice", 80)
        invList.Columns.Add("Date", 90)
        invList.Columns.Add("Name", 250)
        invList.Columns.Add("Total", 90, HorizontalAlignment.Right)
        invList.Columns.Add("Status", 80)
        loadBut.SetBounds(400, 400, 110, 30) : loadBut.Text = "Load"
        exitBut.SetBounds(520, 400, 110, 30) : exitBut.Text = "Exit"
        Controls.AddRange(New Control() {invList, loadBut, exitBut})
        CancelButton = exitBut
    End Sub

    ' Each showing reads the book again. IvAray0 holds the entries from 1; the row's Tag is its
    ' index there.
    Private Sub listForm_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        ' VisibleChanged also fires on hiding and closing, so only a change to visible reloads;
        ' this keeps the listreturn set by Load through Close.
        If Not Visible Then Exit Sub
        Dim ivcount As Integer = 0
        Dim st As String
        ' listreturn starts at 0, so leaving without loading reports nothing chosen.
        listreturn = 0
        listtot = 0
        listpaid = 0
        listNPaid = 0
        ' After this call with the book prefix, the loop below reads entries 1 to ivcount of
        ' IvAray0.
        LOADInvListFile(Trim(posCompSetup0.ivprefix0), ivcount, "", 0, 0, "", 0, 0, 0, 0, 0)
        invList.Items.Clear()
        For n As Integer = 1 To ivcount
            With IvAray0(n)
                ' Status codes P, N and L get words; any other code is shown as stored.
                st = .Stat0
                If .Stat0 = "P" Then st = "Paid"
                If .Stat0 = "N" Then st = "Account"
                If .Stat0 = "L" Then st = "Lay-by"
                ' The invoice text is built the same way as in printtype: the trimmed prefix, then
                ' Val of the record number.
                Dim item As New ListViewItem(Trim(.IPre0) & Val(.recordnum0).ToString)
                item.SubItems.Add(.IDay0 & "-" & .IMonth0 & "-" & .IYear0)
                item.SubItems.Add(Trim(.name0))
                item.SubItems.Add(Format(Val(.invTotal0), "0.00"))
                item.SubItems.Add(st)
                item.Tag = n
                invList.Items.Add(item)
            End With
        Next
        ' The last entry is selected and scrolled into view, and the list takes focus so Enter
        ' loads it at once; an empty list selects nothing.
        If invList.Items.Count > 0 Then
            invList.Items(invList.Items.Count - 1).Selected = True
            invList.Items(invList.Items.Count - 1).EnsureVisible()
        End If
        invList.Select()
    End Sub

    Private Sub loadBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles loadBut.Click
        If invList.SelectedItems.Count = 0 Then
            Beep()
            Exit Sub
        End If
        Dim n As Integer = invList.SelectedItems(0).Tag
        ' Pre and InvNumber take the chosen entry before loadOldInvToPos runs; InvNumber gets the
        ' numeric value without padding.
        Pre = Trim(IvAray0(n).IPre0)
        InvNumber = Val(IvAray0(n).recordnum0)
        pointForm.loadOldInvToPos()
        ' listreturn becomes 1 only after the load returns.
        listreturn = 1
        Close()
    End Sub

    Private Sub invList_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles invList.DoubleClick
        ' Double-click acts as Load on the selected row; the handler ignores its arguments, so
        ' Nothing is passed.
        loadBut_Click(Nothing, Nothing)
    End Sub

    Private Sub invList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles invList.KeyDown
        ' KeyData includes modifiers, so only Enter alone loads; Shift+Enter or Ctrl+Enter does
        ' nothing.
        If e.KeyData = Keys.Enter Then loadBut_Click(Nothing, Nothing)
    End Sub

    Private Sub exitBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles exitBut.Click
        ' Closing here leaves listreturn at the 0 set when the form was shown.
        Close()
    End Sub
End Class
