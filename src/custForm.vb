''' <summary>
''' The customer list: the accounts loaded in custaray0, by name. Typing a name selects the first
''' account that starts with it; up and down move. OK, Enter or a double click picks the account:
''' custrecnum and custrec0 are set. Cancel, Escape or closing leaves custrecnum at 0. With
''' custeditTag 1 (add customer) the typed name makes a new account through Savenewcust, which is
''' picked; the tag is cleared after.
''' </summary>
Public Class custForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents findLabel As New Label
    Friend WithEvents findbox As New TextBox
    Friend WithEvents custList As New ListBox
    Friend WithEvents okBut As New Button
    Friend WithEvents canBut As New Button
    ' The accounts listed, custtemparay0(1) to listENDI, sorted by name; list row n is n + 1.
    Private listENDI As Integer

    Public Sub New()
        Text = "Customers"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(560, 420)
        KeyPreview = True
        findLabel.SetBounds(10, 10, 540, 20)
        findbox.SetBounds(10, 32, 540, 24)
        custList.SetBounds(10, 64, 540, 300)
        custList.Font = New Font(FontFamily.GenericMonospace, 10)
        okBut.SetBounds(300, 376, 120, 32) : okBut.Text = "OK"
        canBut.SetBounds(430, 376, 120, 32) : canBut.Text = "Cancel"
        Controls.AddRange(New Control() {findLabel, findbox, custList, okBut, canBut})
        AcceptButton = okBut
        CancelButton = canBut
    End Sub

    Private Sub custForm_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        If custeditTag = 1 Then
            findLabel.Text = "Type the new account's name"
            Text = "Add New Account"
        Else
            findLabel.Text = "Type a name to find the account"
            Text = "Customers"
        End If
        ' The list is built each time from custaray0, so accounts added since show. Blank slots
        ' are left out.
        ReDim custtemparay0(custendi + 500)
        listENDI = 0
        For n As Integer = 1 To custendi
            If Trim(custaray0(n).name0) <> "" Then
                listENDI = listENDI + 1
                custtemparay0(listENDI) = custaray0(n)
            End If
        Next
        Dim keys(listENDI) As String
        For n As Integer = 1 To listENDI
            keys(n) = UCase(Trim(custtemparay0(n).name0))
        Next
        If listENDI > 1 Then Array.Sort(keys, custtemparay0, 1, listENDI)
        custList.BeginUpdate()
        custList.Items.Clear()
        For n As Integer = 1 To listENDI
            custList.Items.Add(Format(Val(custtemparay0(n).custnum0), "00000") & "  " & Trim(custtemparay0(n).name0).PadRight(40) & Trim(custtemparay0(n).city0))
            ' The sale's account is selected to start with.
            If Val(custtemparay0(n).custnum0) = custrecnum Then custList.SelectedIndex = n - 1
        Next
        custList.EndUpdate()
        findbox.Text = ""
        findbox.Select()
    End Sub

    Private Sub findbox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles findbox.TextChanged
        If custeditTag = 1 Or Trim(findbox.Text) = "" Then Exit Sub
        For n As Integer = 1 To listENDI
            If UCase(Trim(custtemparay0(n).name0)).StartsWith(UCase(findbox.Text.TrimStart())) Then
                custList.SelectedIndex = n - 1
                Exit Sub
            End If
        Next
        ' No name starts with the text: the selection stays where it was.
        Beep()
    End Sub

    Private Sub findbox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles findbox.KeyDown
        If e.KeyCode = Keys.Down Then
            If custList.SelectedIndex < custList.Items.Count - 1 Then custList.SelectedIndex = custList.SelectedIndex + 1 Else Beep()
            e.SuppressKeyPress = True
        End If
        If e.KeyCode = Keys.Up Then
            If custList.SelectedIndex > 0 Then custList.SelectedIndex = custList.SelectedIndex - 1 Else Beep()
            e.SuppressKeyPress = True
        End If
    End Sub

    Private Sub custList_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles custList.DoubleClick
        okBut_Click(Nothing, Nothing)
    End Sub

    Private Sub okBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles okBut.Click
        If custeditTag = 1 Then
            Dim endi, rcnum As Integer
            Savenewcust("ANamedata.bw1", endi, rcnum, custln)
            ' endi comes back 0 when the account could not be written (Savenewcust said why).
            If endi = 0 Then Exit Sub
            If endi > custendi Then custendi = endi
            ' Savenewcust named the account "NEW NAME"; a typed name replaces it.
            If Trim(findbox.Text) <> "" Then
                custrec0.name0 = BCaseF(Trim(findbox.Text))
                saveone("ANamedata.bw1", 0, rcnum, 10, custln)
                custaray0(rcnum) = custrec0
            End If
            custrecnum = rcnum
        Else
            If custList.SelectedIndex < 0 Then Beep() : Exit Sub
            custrecnum = CInt(Val(custtemparay0(custList.SelectedIndex + 1).custnum0))
            ' Record 1 is the cash sale, kept in custaray0; every other account is read afresh.
            If custrecnum = 1 Then
                custrec0 = custaray0(1)
            Else
                loadone("ANamedata.bw1", 0, custrecnum, 10, custln)
            End If
        End If
        DialogResult = DialogResult.OK
    End Sub

    Private Sub canBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles canBut.Click
        DialogResult = DialogResult.Cancel
    End Sub

    ' Anything but OK is a cancel; the add tag is cleared either way.
    Private Sub custForm_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If DialogResult <> DialogResult.OK Then custrecnum = 0
        custeditTag = 0
    End Sub
End Class
