Public Class listForm
    Inherits System.Windows.Forms.Form
    Public Sub printtype(ByVal n As Integer)
    End Sub

    ''' <summary>
    ''' Lists the invoices of the till's book (posCompSetup0.ivprefix0) with number, date, name,
    ''' total and status. Choosing one (Load, double-click or Enter) loads it into the till with
    ''' pointForm.loadOldInvToPos and sets listreturn to 1, so that the till goes on to payment.
    ''' </summary>
    Friend WithEvents invList As New ListView
    Friend WithEvents loadBut As New Button
    Friend WithEvents exitBut As New Button

    Public Sub New()
        Text = "Invoices"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(640, 440)
        invList.SetBounds(10, 10, 620, 380)
        invList.View = View.Details
        invList.FullRowSelect = True
        invList.MultiSelect = False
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
        If Not Visible Then Exit Sub
        Dim ivcount As Integer = 0
        Dim st As String
        listreturn = 0
        listtot = 0
        listpaid = 0
        listNPaid = 0
        LOADInvListFile(Trim(posCompSetup0.ivprefix0), ivcount, "", 0, 0, "", 0, 0, 0, 0, 0)
        invList.Items.Clear()
        For n As Integer = 1 To ivcount
            With IvAray0(n)
                st = .Stat0
                If .Stat0 = "P" Then st = "Paid"
                If .Stat0 = "N" Then st = "Account"
                If .Stat0 = "L" Then st = "Lay-by"
                Dim item As New ListViewItem(Trim(.IPre0) & Val(.recordnum0).ToString)
                item.SubItems.Add(.IDay0 & "-" & .IMonth0 & "-" & .IYear0)
                item.SubItems.Add(Trim(.name0))
                item.SubItems.Add(Format(Val(.invTotal0), "0.00"))
                item.SubItems.Add(st)
                item.Tag = n
                invList.Items.Add(item)
            End With
        Next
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
        Pre = Trim(IvAray0(n).IPre0)
        InvNumber = Val(IvAray0(n).recordnum0)
        pointForm.loadOldInvToPos()
        listreturn = 1
        Close()
    End Sub

    Private Sub invList_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles invList.DoubleClick
        loadBut_Click(Nothing, Nothing)
    End Sub

    Private Sub invList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles invList.KeyDown
        If e.KeyData = Keys.Enter Then loadBut_Click(Nothing, Nothing)
    End Sub

    Private Sub exitBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles exitBut.Click
        Close()
    End Sub
End Class
