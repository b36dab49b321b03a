''' <summary>
''' Edits hot key hotindex of hotkey0, as b1_MouseDown reads it: its caption, its mode (1 scan,
''' 2 find, 3 refine), its find data (the code to scan, the text to find or refine, or the percent
''' of a discount key), extend, discount and pre-code, and the ask and find flags the key puts in
''' the check boxes. Save writes the key to hotkeys.fil; cancel leaves it as it was.
''' </summary>
Public Class HotKeyEditForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The slot of hotkey0 to edit, set by the caller before showing: the load on showing reads it,
    ''' and save writes the same slot and the same record number of hotkeys.fil.
    ''' </summary>
    Public hotindex As Integer

    Friend WithEvents keyLabel As New Label
    Friend WithEvents captionBox As New TextBox
    Friend WithEvents scanRb As New RadioButton
    Friend WithEvents findRb As New RadioButton
    Friend WithEvents refineRb As New RadioButton
    Friend WithEvents findDataBox As New TextBox
    Friend WithEvents extendCk As New CheckBox
    Friend WithEvents discountCk As New CheckBox
    Friend WithEvents precodeCk As New CheckBox
    Friend WithEvents AskQutCk As New CheckBox
    Friend WithEvents AskPriceCk As New CheckBox
    Friend WithEvents AskDisCk As New CheckBox
    Friend WithEvents partnumCk As New CheckBox
    Friend WithEvents descripCk As New CheckBox
    Friend WithEvents catalogCk As New CheckBox
    Friend WithEvents groupCk As New CheckBox
    Friend WithEvents noteCk As New CheckBox
    Friend WithEvents saveBut As New Button
    Friend WithEvents canBut As New Button

    Public Sub New()
        Text = "Hot Key"
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(520, 400)
        Dim captionLabel As New Label
        Dim dataLabel As New Label
        Dim modeBox As New GroupBox
        Dim askBox As New GroupBox
        Dim findBox As New GroupBox
        keyLabel.SetBounds(10, 10, 500, 20)
        captionLabel.SetBounds(10, 40, 160, 20) : captionLabel.Text = "Caption"
        ' MaxLength 20 matches PadRight(20) in save, so a saved caption is always 20 characters:
        ' "Milk" is stored as "Milk" followed by 16 spaces.
        captionBox.SetBounds(180, 38, 220, 24) : captionBox.MaxLength = 20
        modeBox.SetBounds(10, 70, 500, 50) : modeBox.Text = "Mode"
        scanRb.SetBounds(10, 20, 150, 24) : scanRb.Text = "Scan"
        findRb.SetBounds(170, 20, 150, 24) : findRb.Text = "Find"
        refineRb.SetBounds(330, 20, 150, 24) : refineRb.Text = "Refine"
        modeBox.Controls.AddRange(New Control() {scanRb, findRb, refineRb})
        dataLabel.SetBounds(10, 132, 160, 36) : dataLabel.Text = "Code, find text or discount %"
        ' MaxLength 30 matches PadRight(30) in save, so find data is always stored as 30
        ' characters.
        findDataBox.SetBounds(180, 130, 220, 24) : findDataBox.MaxLength = 30
        extendCk.SetBounds(10, 170, 500, 24) : extendCk.Text = "Extend: add the code to what is typed in the scan box"
        discountCk.SetBounds(10, 195, 500, 24) : discountCk.Text = "Discount: take the percent off the total (scan mode)"
        precodeCk.SetBounds(10, 220, 500, 24) : precodeCk.Text = "Pre-code: only put the code in the scan box"
        askBox.SetBounds(10, 250, 240, 100) : askBox.Text = "Ask"
        AskQutCk.SetBounds(10, 20, 220, 24) : AskQutCk.Text = "Quantity"
        AskPriceCk.SetBounds(10, 45, 220, 24) : AskPriceCk.Text = "Price"
        AskDisCk.SetBounds(10, 70, 220, 24) : AskDisCk.Text = "Discount"
        askBox.Controls.AddRange(New Control() {AskQutCk, AskPriceCk, AskDisCk})
        findBox.SetBounds(260, 250, 250, 100) : findBox.Text = "Find in"
        partnumCk.SetBounds(10, 20, 110, 24) : partnumCk.Text = "Part No."
        descripCk.SetBounds(10, 45, 110, 24) : descripCk.Text = "Description"
        catalogCk.SetBounds(10, 70, 110, 24) : catalogCk.Text = "Catalogue"
        groupCk.SetBounds(125, 20, 110, 24) : groupCk.Text = "Group"
        noteCk.SetBounds(125, 45, 110, 24) : noteCk.Text = "Note"
        findBox.Controls.AddRange(New Control() {partnumCk, descripCk, catalogCk, groupCk, noteCk})
        saveBut.SetBounds(280, 360, 110, 30) : saveBut.Text = "Save"
        canBut.SetBounds(400, 360, 110, 30) : canBut.Text = "Cancel"
        Controls.AddRange(New Control() {keyLabel, captionLabel, captionBox, modeBox, dataLabel, findDataBox, extendCk, discountCk, precodeCk, askBox, findBox, saveBut, canBut})
        ' Enter presses Save and Escape presses Cancel, so both keys go through the same handlers
        ' as the buttons.
        AcceptButton = saveBut
        CancelButton = canBut
    End Sub

    ' Each showing loads the key named by hotindex.
    Private Sub HotKeyEditForm_VisibleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        With hotkey0(hotindex)
            keyLabel.Text = "Hot key " & hotindex.ToString
            captionBox.Text = Trim(.caption0)
            ' A mode other than 1, 2 or 3, such as "0" or blank, leaves all three mode buttons
            ' unchecked.
            scanRb.Checked = Val(.hotmode0) = 1
            findRb.Checked = Val(.hotmode0) = 2
            refineRb.Checked = Val(.hotmode0) = 3
            findDataBox.Text = Trim(.finddata0)
            ' These three flags go through Val, so " 1" still counts as checked, while the ask and
            ' find flags below are checked only when they equal "1" exactly.
            extendCk.Checked = Val(.exstend0) = 1
            discountCk.Checked = Val(.discount0) = 1
            precodeCk.Checked = Val(.Precode0) = 1
            AskQutCk.Checked = .AskQut0 = "1"
            AskPriceCk.Checked = .AskPrice0 = "1"
            AskDisCk.Checked = .AskDis0 = "1"
            partnumCk.Checked = .findpartnum0 = "1"
            descripCk.Checked = .findpartdes0 = "1"
            catalogCk.Checked = .findpartcatalog0 = "1"
            groupCk.Checked = .findpartgroup0 = "1"
            noteCk.Checked = .findpartnote0 = "1"
        End With
        ' Focus starts on the caption at each showing, because the form is loaded on
        ' VisibleChanged and not only once.
        captionBox.Select()
    End Sub

    Private Sub saveBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles saveBut.Click
        With hotkey0(hotindex)
            ' Padded, as FilePut writes an empty fixed-length string as NUL characters.
            .caption0 = captionBox.Text.PadRight(20)
            ' With no mode button checked, hotmode0 is not assigned and keeps the value it was
            ' loaded with, for example "0".
            If scanRb.Checked Then .hotmode0 = "1"
            If findRb.Checked Then .hotmode0 = "2"
            If refineRb.Checked Then .hotmode0 = "3"
            .finddata0 = findDataBox.Text.PadRight(30)
            ' Each flag is stored as "1" or "0", which the load on showing reads back as a checked
            ' or unchecked box.
            .exstend0 = IIf(extendCk.Checked, "1", "0")
            .discount0 = IIf(discountCk.Checked, "1", "0")
            .Precode0 = IIf(precodeCk.Checked, "1", "0")
            .AskQut0 = IIf(AskQutCk.Checked, "1", "0")
            .AskPrice0 = IIf(AskPriceCk.Checked, "1", "0")
            .AskDis0 = IIf(AskDisCk.Checked, "1", "0")
            .findpartnum0 = IIf(partnumCk.Checked, "1", "0")
            .findpartdes0 = IIf(descripCk.Checked, "1", "0")
            .findpartcatalog0 = IIf(catalogCk.Checked, "1", "0")
            .findpartgroup0 = IIf(groupCk.Checked, "1", "0")
            .findpartnote0 = IIf(noteCk.Checked, "1", "0")
        End With
        ' hotkey0(hotindex) is changed before saveone runs, and record hotindex is written, so the
        ' key in memory and the record in the file are the same key.
        saveone("hotkeys.fil", 0, hotindex, 25, hotln)
        ' Closing runs only after saveone has returned.
        Close()
    End Sub

    Private Sub canBut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles canBut.Click
        ' Nothing is written back, so changes in the controls are dropped, and the next showing
        ' reloads them from hotkey0, which is unchanged.
        Close()
    End Sub
End Class
