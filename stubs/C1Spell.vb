' Stand-in for C1.Win.C1Spell.C1Spell, a commercial spell checker (not to be
' had here). It really checks, with the WeCantSpell.Hunspell package and Debian's
' hunspell-en-us dictionary (/usr/share/hunspell/en_US.dic and .aff; an en_US.dic/.aff
' beside the program is used first). Only the members the program calls: CheckString,
' CancelSpelling and CheckTyping.
Imports System.ComponentModel
Imports System.Text
Imports System.Text.RegularExpressions
Imports WeCantSpell.Hunspell

Namespace Global.C1.Win.C1Spell
    Public Class C1Spell
        Inherits Component

        ' Words: letters, with inner apostrophes (don't, O'Brien).
        Private Shared ReadOnly WordPattern As New Regex("\p{L}+(?:'\p{L}+)*")
        Private Shared ReadOnly Loaded As New Lazy(Of WordList)(AddressOf LoadDictionary)

        Private cancelled As Boolean
        Private ReadOnly hooked As New Dictionary(Of TextBoxBase, Color)
        Private tips As ToolTip

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        ' True when the user cancelled the last CheckString.
        Public ReadOnly Property CancelSpelling() As Boolean
            Get
                Return cancelled
            End Get
        End Property

        ' Asks the user about each misspelled word and returns the text with the replacements.
        ' Cancel stops checking: the corrections made so far are kept, the rest is left as it is.
        Public Function CheckString(ByVal text As String) As String
            cancelled = False
            If String.IsNullOrEmpty(text) Then Return text
            Dim decided As New Dictionary(Of String, String)
            Dim result As New StringBuilder()
            Dim pos As Integer = 0
            For Each m As Match In WordPattern.Matches(text)
                Dim replacement As String = m.Value
                If decided.ContainsKey(m.Value) Then
                    replacement = decided(m.Value)
                ElseIf IsMisspelled(m.Value) Then
                    replacement = AskReplacement(m.Value, Suggest(m.Value))
                    If replacement Is Nothing Then
                        cancelled = True
                        Exit For
                    End If
                    decided(m.Value) = replacement
                End If
                result.Append(text, pos, m.Index - pos).Append(replacement)
                pos = m.Index + m.Length
            Next
            result.Append(text, pos, text.Length - pos)
            Return result.ToString()
        End Function

        ' As-you-type checking: while the control holds a misspelled word its text turns red
        ' and its tool tip lists the misspelled words.
        Public Sub CheckTyping(ByVal control As Object)
            Dim box As TextBoxBase = TryCast(control, TextBoxBase)
            If box Is Nothing OrElse hooked.ContainsKey(box) Then Return
            hooked.Add(box, box.ForeColor)
            AddHandler box.TextChanged, AddressOf TypingChanged
            AddHandler box.Disposed, AddressOf TypingDisposed
            TypingChanged(box, EventArgs.Empty)
        End Sub

        ' True when word is not in the dictionary (False when there is no dictionary).
        Private Shared Function IsMisspelled(ByVal word As String) As Boolean
            Dim words As WordList = Loaded.Value
            Return words IsNot Nothing AndAlso Not words.Check(word)
        End Function

        Private Shared Function Suggest(ByVal word As String) As String()
            Dim words As WordList = Loaded.Value
            If words Is Nothing Then Return New String() {}
            Return words.Suggest(word).ToArray()
        End Function

        ' The distinct misspelled words of text, in order.
        Private Shared Function MisspelledWords(ByVal text As String) As List(Of String)
            Dim found As New List(Of String)
            If String.IsNullOrEmpty(text) Then Return found
            For Each m As Match In WordPattern.Matches(text)
                If Not found.Contains(m.Value) AndAlso IsMisspelled(m.Value) Then found.Add(m.Value)
            Next
            Return found
        End Function

        ' The replacement for word, or Nothing when the user cancels.
        Private Function AskReplacement(ByVal word As String, ByVal suggestions As String()) As String
            Using dlg As New Form(), list As New ListBox(), box As New TextBox(), lbl As New Label(),
                  change As New Button(), ignore As New Button(), cancel As New Button()
                dlg.Text = "Spelling"
                dlg.FormBorderStyle = FormBorderStyle.FixedDialog
                dlg.StartPosition = FormStartPosition.CenterParent
                dlg.MinimizeBox = False
                dlg.MaximizeBox = False
                dlg.ShowInTaskbar = False
                dlg.ClientSize = New Size(330, 200)
                lbl.SetBounds(10, 10, 310, 20)
                lbl.Text = "Not in dictionary: " & word
                box.SetBounds(10, 35, 220, 20)
                box.Text = If(suggestions.Length > 0, suggestions(0), word)
                list.SetBounds(10, 62, 220, 128)
                list.Items.AddRange(suggestions)
                AddHandler list.SelectedIndexChanged, Sub() If list.SelectedItem IsNot Nothing Then box.Text = CStr(list.SelectedItem)
                AddHandler list.DoubleClick, Sub() change.PerformClick()
                change.SetBounds(240, 33, 80, 25)
                change.Text = "Change"
                change.DialogResult = DialogResult.OK
                ignore.SetBounds(240, 63, 80, 25)
                ignore.Text = "Ignore"
                ignore.DialogResult = DialogResult.Ignore
                cancel.SetBounds(240, 93, 80, 25)
                cancel.Text = "Cancel"
                cancel.DialogResult = DialogResult.Cancel
                dlg.Controls.AddRange(New Control() {lbl, box, list, change, ignore, cancel})
                dlg.AcceptButton = change
                dlg.CancelButton = cancel
                Select Case dlg.ShowDialog()
                    Case DialogResult.OK : Return box.Text
                    Case DialogResult.Ignore : Return word
                    Case Else : Return Nothing
                End Select
            End Using
        End Function

        Private Sub TypingChanged(ByVal sender As Object, ByVal e As EventArgs)
            Dim box As TextBoxBase = TryCast(sender, TextBoxBase)
            If box Is Nothing OrElse Not hooked.ContainsKey(box) Then Return
            Dim bad As List(Of String) = MisspelledWords(box.Text)
            If tips Is Nothing Then tips = New ToolTip()
            If bad.Count > 0 Then
                box.ForeColor = Color.Red
                tips.SetToolTip(box, "Misspelled: " & String.Join(", ", bad))
            Else
                box.ForeColor = hooked(box)
                tips.SetToolTip(box, Nothing)
            End If
        End Sub

        Private Sub TypingDisposed(ByVal sender As Object, ByVal e As EventArgs)
            Dim box As TextBoxBase = TryCast(sender, TextBoxBase)
            If box Is Nothing Then Return
            RemoveHandler box.TextChanged, AddressOf TypingChanged
            RemoveHandler box.Disposed, AddressOf TypingDisposed
            hooked.Remove(box)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                For Each box As TextBoxBase In New List(Of TextBoxBase)(hooked.Keys)
                    TypingDisposed(box, EventArgs.Empty)
                Next
                If tips IsNot Nothing Then tips.Dispose()
                tips = Nothing
            End If
            MyBase.Dispose(disposing)
        End Sub

        Private Shared Function LoadDictionary() As WordList
            For Each dir As String In New String() {AppDomain.CurrentDomain.BaseDirectory, "/usr/share/hunspell"}
                Dim dic As String = IO.Path.Combine(dir, "en_US.dic")
                Dim aff As String = IO.Path.Combine(dir, "en_US.aff")
                If IO.File.Exists(dic) AndAlso IO.File.Exists(aff) Then Return WordList.CreateFromFiles(dic, aff)
            Next
            Trace.WriteLine("C1Spell: no en_US.dic/en_US.aff found; install hunspell-en-us")
            Return Nothing
        End Function
    End Class
End Namespace
