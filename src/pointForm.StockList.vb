' Drives a virtual parts list in several steps. Find and refine copy matching parts from the
' master array part0 into parttemp0, a 1-based array with temparayENDI live entries.
' resetStocklist then sorts that copy, selects the same record again and sizes the list.
' RetrieveVirtualItem draws each row on demand from parttemp0. Clicks and keys restart Timer1, and
' 300 ms after the last one it reloads the focused record from disk and fills the detail labels
' and picture. The selection is held in three shared fields, kept in step by each handler:
' plistindex (0-based list index), plistnum (1-based array index) and partrecnum (record number in
' the file).
Imports System.IO
Imports System.Data
Imports System.Array
Imports System.Drawing.Printing
Partial Public Class pointForm
    Inherits System.Windows.Forms.Form

    Private Sub PartsList_RetrieveVirtualItem(ByVal sender As Object, ByVal e As System.Windows.Forms.RetrieveVirtualItemEventArgs) Handles PartsList.RetrieveVirtualItem
        ' If any step fails it is skipped, so the row is still returned with whatever colours and
        ' sub-items were set before the failure.
        On Error Resume Next

        ' The list index is 0-based while parttemp0 is 1-based, hence the +1 on every access in
        ' this handler.
        e.Item = New ListViewItem(parttemp0(e.ItemIndex + 1).recordNum0 & " ")


        ' A part with a link number is orange whatever its stock. Otherwise, with NormHeld0 zero:
        ' stock above 0 is grey, else firebrick. With NormHeld0 set: stock "2" under ReOrderAt0
        ' "3" is dark green, stock "5" is grey, stock "0" is red.
        If Trim(parttemp0(e.ItemIndex + 1).LinkPartNum0) <> "" Then
            e.Item.ForeColor = RGB(255, 118, 0)
        Else
            If Val(parttemp0(e.ItemIndex + 1).NormHeld0) = 0 Then
                If Val(parttemp0(e.ItemIndex + 1).Stock0) > 0 Then
                    e.Item.ForeColor = RGB(74, 74, 74)
                Else
                    e.Item.ForeColor = Color.Firebrick
                End If
            Else
                If Val(parttemp0(e.ItemIndex + 1).Stock0) > 0 Then
                    If Val(parttemp0(e.ItemIndex + 1).Stock0) < Val(parttemp0(e.ItemIndex + 1).ReOrderAt0) Then
                        e.Item.ForeColor = Color.DarkGreen
                    Else
                        e.Item.ForeColor = RGB(74, 74, 74)
                    End If
                Else
                    e.Item.ForeColor = Color.Red
                End If
            End If
        End If

        ' Striping uses the 1-based position, so ItemIndex 0 (position 1) is light green and
        ' ItemIndex 1 is white.
        If (e.ItemIndex + 1) Mod 2 = 0 Then
            e.Item.BackColor = Color.FromArgb(255, 255, 255)
        Else
            e.Item.BackColor = Color.FromArgb(233, 245, 223)
        End If

        ' A positive RollBackCode0 overrides the striping with light cyan.
        If Val(parttemp0(e.ItemIndex + 1).RollBackCode0) > 0 Then
            e.Item.BackColor = Color.FromArgb(230, 255, 255)
        End If

        e.Item.SubItems.Add(Trim(parttemp0(e.ItemIndex + 1).partnum0) & " ")
        e.Item.SubItems.Add(Trim(parttemp0(e.ItemIndex + 1).partname0) & " ")
        e.Item.SubItems.Add(" " & Trim(parttemp0(e.ItemIndex + 1).catalogNum0) & " ")

        ' Shows the first checked price tier in the order wholesale, bulk, trade, retail. "0.00##"
        ' gives two to four decimals, e.g. 12.5 shows as "12.50" and 1.23456 as "1.2346". With no
        ' tier checked the column is a plain "0" with no currency prefix.
        If WholeCk.Checked = True Then
            e.Item.SubItems.Add(CY & Format(Val(parttemp0(e.ItemIndex + 1).wholeSale0), "0.00##"))
        Else
            If bulkCk.Checked = True Then
                e.Item.SubItems.Add(CY & Format(Val(parttemp0(e.ItemIndex + 1).Bulk0), "0.00##"))
            Else
                If TradeCk.Checked = True Then
                    e.Item.SubItems.Add(CY & Format(Val(parttemp0(e.ItemIndex + 1).Trade0), "0.00##"))
                Else
                    If RetailCk.Checked = True Then
                        e.Item.SubItems.Add(CY & Format(Val(parttemp0(e.ItemIndex + 1).Retail0), "0.00##"))
                    Else
                        e.Item.SubItems.Add("0")
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Expects parttemp0(1 To temparayENDI) to be filled and partrecnum to hold the record that
    ''' should stay selected.
    ''' </summary>
    Sub resetStocklist()
        On Error Resume Next
        ' Brings plistnum back into 1..temparayENDI so the later item access has a valid position
        ' to fall back on.
        If plistnum = 0 Or plistnum > temparayENDI Then plistnum = 1

        PartsList.BeginUpdate()
        If temparayENDI > 1 Then
            ' Sorts only the live range by the key in sort. A list of zero or one entries is left
            ' as it is.
            ArraySort(parttemp0, sort, 1, temparayENDI)
        End If
        ' Sorting moves entries, so the record number is searched again to find the part's new
        ' position. If it is not found, plistnum keeps its clamped value.
        For I = 1 To temparayENDI
            If partrecnum = Val(parttemp0(I).recordNum0) Then
                plistnum = I
                Exit For
            End If
        Next I

        ' The size must be set before Items(plistindex) is touched, because a virtual list only
        ' has items below VirtualListSize.
        PartsList.VirtualListSize = temparayENDI

        plistindex = plistnum - 1

        PartsList.Items(plistindex).Focused = True
        PartsList.Items(plistindex).Selected = True

        ' The header shows the entry count and the search text, e.g. "( 42 = BOLT )". When column
        ' 2 is the sort column the "*" marker that ColumnClick adds must be put back, because the
        ' whole text is rewritten here.
        Rub = Trim(findbox.Text)
        If Rub = "" Then Rub = "All in file"
        If sort = 2 Then
            PartsList.Columns(2).Text = " *    Part Description          ( " & temparayENDI.ToString & " = " & Rub & " )"
        Else
            PartsList.Columns(2).Text = "      Part Description          ( " & temparayENDI.ToString & " = " & Rub & " )"
        End If
        If sort < 4 Then
            PartsList.EnsureVisible(plistindex)
        End If


        PartsList.EndUpdate()
        ' Disabling and enabling again restarts the countdown, so Timer1_Tick loads the details
        ' 300 ms after the last change.
        Timer1.Enabled = False
        Timer1.Interval = 300
        Timer1.Enabled = True
    End Sub

    Private Sub FileListBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles FileListBox.KeyDown
        ' Enter opens the highlighted file just as a double-click does.
        If e.KeyData = Keys.Enter Then
            FileListBox_DoubleClick(sender, e)
        End If
    End Sub

    Private Sub FileListBox_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles FileListBox.DoubleClick
        On Error Resume Next

        If FileListBox.SelectedIndex > -1 And (Not Trim(FileListBox.Text) = "") Then
            Dim fnam As String = Trim(FileListBox.Text)
            ' Drops the last four characters (a dot and three-letter extension) before BCaseF,
            ' e.g. "Parts.pbf" becomes BCaseF("Parts").
            fnam = BCaseF(Mid(fnam, 1, Len(fnam) - 4))

            filebox.Text = fnam
            ' Stores the chosen parts file in the computer's setup record and writes that record
            ' to "posSetup" & computer & ".fil".
            posCompSetup0.PartFileName0 = fnam
            saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)

            ' loadparts fills the data from the new file, and resetStocklist then rebuilds the
            ' list from it.
            loadparts()
            resetStocklist()
            FileListBox.Visible = False
            filebox.Enabled = True
            ' If the stock panel is hidden, control goes back through scanBut_Click. Otherwise the
            ' stock view stays and focus moves to scanBox.
            If stockpanel.Visible = False Then
                scanBut_Click(e, Nothing)
            Else
                popupBut()
                If scanPanel.Visible = True Then scanBut.BackgroundImage = My.Resources.butin1
                scanBox.Select()
            End If

        Else
            FileListBox.Visible = False
            filebox.Enabled = True
            MsgBox("No File was selected")
        End If

    End Sub

    Private Sub findbox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles findbox.Enter
        ' Records this box as editBox and sets keyenter to 6 before showing keyPanel, so the
        ' on-screen keys work with the find box.
        editBox = CType(sender, TextBox)
        keyenter = 6
        keyPanel.Visible = True
    End Sub

    ''' <summary>
    ''' Switches to find mode. posmode 3 is what the option handlers below test to return focus to
    ''' findbox.
    ''' </summary>
    Private Sub findBut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles findBut.Click

        popupBut()

        custPanel.Visible = False
        stockpanel.Visible = True
        scanPanel.Visible = False
        toolsPanel.Visible = False
        butHidePanel.Visible = False
        itemPanel.Visible = False
        itemPanel.Enabled = True
        posmode = 3

        ' With the text cleared, findCk_Click lists every part whose part number is not blank.
        findbox.Text = ""
        findCk_Click(Nothing, Nothing)
        findbox.Select()

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Runs only if an item is selected. The record is read again from FILENAME.Pbf through
        ' loadone into partrec0 and copied into both parttemp0 and part0, so the list row and the
        ' master copy show the same data as the file.
        If PartsList.SelectedIndices.Count > 0 Then
            plistindex = PartsList.FocusedItem.Index
            plistnum = plistindex + 1
            partrecnum = Val(parttemp0(plistnum).recordNum0)
            loadone(FILENAME & ".Pbf", partarayENDI, partrecnum, 1, 416)
            parttemp0(plistnum) = partrec0
            part0(partrecnum) = partrec0

            stocklabel.Text = partrec0.Stock0
            PointListLabel.Text = partrec0.Points0
            binLabel.Text = partrec0.bin0
            DateLabel.Text = partrec0.PartDate0
            retailLabel.Text = CY & Format(Val(partrec0.Retail0), "0.00##")
            GroupLabel.Text = partrec0.groupNam0

            ' Error skipping starts here, so only failures while loading the picture are passed
            ' over.
            On Error Resume Next

            Dim pictExt As String = UCase(Trim(parttemp0(plistnum).partpict0))
            ' Takes the text after the last dot. With no dot LastIndexOf gives -1, so the whole
            ' name is used.
            pictExt = pictExt.Substring(pictExt.LastIndexOf(".") + 1)

            ' The list starts with "-", so a real extension is found at position 2 or later. A
            ' blank picture name gives an empty extension, and InStr returns 1 for an empty search
            ' string, so it falls to the "no" image.
            If InStr("-GIF-JPG-JPEG-BMP-WMF-PNG-ICO", pictExt) > 1 Then
                PictureBox2.Visible = True
                ' The picture is loaded from the Pictures folder under NetPath, using the file
                ' name stored on the part.
                PictureBox2.ImageLocation = NetPath & "Pictures" & IO.Path.DirectorySeparatorChar & Trim(parttemp0(plistnum).partpict0)
                PictureBox2.Load()
            Else
                PictureBox2.Visible = True
                PictureBox2.Image = My.Resources.no
            End If
        End If

        ' The timer turns itself off, so each restart gives one detail load.
        Timer1.Enabled = False
    End Sub


    Private Sub PartsList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartsList.Click
        ' Restarts the delay so that clicking quickly through rows does not reload each one from
        ' disk.
        Timer1.Enabled = False
        Timer1.Interval = 300
        Timer1.Enabled = True

        plistindex = PartsList.FocusedItem.Index
        plistnum = plistindex + 1
        partrecnum = Val(parttemp0(plistnum).recordNum0)
        ' A part name starting with "%" puts up to 29 characters after the "%" into the find box.
        If Mid(parttemp0(plistnum).partname0, 1, 1) = "%" Then
            findbox.Text = Trim(Mid(parttemp0(plistnum).partname0, 2, 29))
        End If
    End Sub

    Private Sub PartsList_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles PartsList.ColumnClick

        If PartsList.Items.Count = 0 Then Exit Sub

        ' Drops the first character of the previous sort column's header, the "*" put there by the
        ' line below, before the new column is marked.
        PartsList.Columns(sort).Text = Mid(PartsList.Columns(sort).Text, 2, Len(PartsList.Columns(sort).Text) - 1)

        ' The column index becomes the sort key that resetStocklist passes to ArraySort.
        sort = e.Column

        PartsList.Columns(sort).Text = "*" & PartsList.Columns(sort).Text

        ' Records the current record so resetStocklist can select it again after sorting.
        plistindex = PartsList.FocusedItem.Index
        plistnum = plistindex + 1
        partrecnum = Val(parttemp0(plistnum).recordNum0)

        ' With a single item only the header marker changes, since there is nothing to reorder.
        If PartsList.Items.Count > 1 Then
            resetStocklist()
        End If

    End Sub

    Private Sub PartsList_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PartsList.MouseClick
        plistindex = PartsList.FocusedItem.Index
        plistnum = plistindex + 1
        partrecnum = Val(parttemp0(plistnum).recordNum0)
    End Sub

    Private Sub PartsList_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartsList.DoubleClick

        ' Stops any pending detail load so it cannot run in the middle of adding the part.
        Timer1.Enabled = False
        If PartsList.Items.Count = 0 Then
            findbox.Select()
            Exit Sub
        End If

        plistindex = PartsList.FocusedItem.Index
        plistnum = plistindex + 1
        partrecnum = Val(parttemp0(plistnum).recordNum0)
        ' For a "%" entry the text after the "%" is put into the scan box and rescanned before the
        ' part is added.
        If Mid(parttemp0(plistnum).partname0, 1, 1) = "%" Then
            scanBox.Text = Trim(Mid(parttemp0(plistnum).partname0, 2, 29))
            reScan()
        End If
        Timer1.Enabled = False
        AddPartToInv()
        findbox.Text = ""
        findbox.SelectAll()
        ' With FindRetCk checked, adding a part from the list returns to the scan screen.
        If FindRetCk.Checked = True Then scanBut_Click(Nothing, Nothing)
    End Sub

    Private Sub PartsList_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles PartsList.ItemSelectionChanged

    End Sub


    Private Sub PartsList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PartsList.KeyDown
        ' Left and Right move focus back to the find box with its text selected, ready for a new
        ' search.
        If e.KeyData = Keys.Left Or e.KeyData = Keys.Right Then
            findbox.Select()
            findbox.SelectAll()
        End If
    End Sub


    ''' <summary>
    ''' Type-ahead on part number. Typed characters build up in keysfind. If the current part still
    ''' starts with the buffer, it stays selected. Otherwise the first part from position 1 with
    ''' that prefix is chosen.
    ''' </summary>
    Private Sub PartsList_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles PartsList.KeyPress
RetryKey:
        ' A control or non-ASCII key clears the buffer.
        If Asc(e.KeyChar) < 32 Or Asc(e.KeyChar) > 126 Then
            keysfind = ""
            Exit Sub
        End If

        keysfind = keysfind & e.KeyChar

        '    if not failed at all
        If Not Mid(UCase(parttemp0(plistnum).partnum0), 1, Len(keysfind)) = UCase(keysfind) Then
            For I = 1 To temparayENDI
                If Mid(UCase(parttemp0(I).partnum0), 1, Len(keysfind)) = UCase(keysfind) Then
                    plistnum = I
                    repeat = 0
                    GoTo ShowMatch
                End If
            Next I

            If I = temparayENDI + 1 Then
                If repeat = 1 Then
                    keysfind = ""
                    Beep()
                    repeat = 0
                    e.KeyChar = Chr(0)
                    Exit Sub
                End If

                Beep()
                keysfind = ""
                repeat = 1
                GoTo RetryKey
            End If
        End If

ShowMatch:

        ' Replaces the typed character with Chr(0), so the list gets no character of its own.
        e.KeyChar = Chr(0)

        plistindex = plistnum - 1

        PartsList.Items(plistindex).Focused = True
        PartsList.Items(plistindex).Selected = True
        PartsList.EnsureVisible(plistindex)

    End Sub

    Private Sub PartsList_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles PartsList.KeyUp
        ' Restarting the timer on every key release means moving with the arrow keys loads details
        ' only after the pause.
        Timer1.Enabled = False
        Timer1.Interval = 300
        Timer1.Enabled = True

        ' Enter adds the part as a double-click does, and Escape leaves find mode.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = 1
            PartsList_DoubleClick(Nothing, Nothing)
        ElseIf e.KeyData = Keys.Escape Then
            e.SuppressKeyPress = 1
            ExitFindBut_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub PartsList_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartsList.MouseEnter
        ' The refresh is done only after MouseLeave has set the flag and when windowsXP0 is "1",
        ' and it happens once per mouse entry.
        If listNeedsRefresh = 1 And Utilfile0.windowsXP0 = "1" Then
            PartsList.Refresh()
            listNeedsRefresh = 0
        End If

        ' Shows the list's Tag text as help.
        helpbox.Text = sender.tag
    End Sub

    Private Sub PartsList_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PartsList.MouseLeave
        listNeedsRefresh = 1
    End Sub

    Private Sub findbox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles findbox.KeyDown
        ' Enter repeats whichever search mode is active. If neither is checked it falls back to a
        ' fresh find.
        If e.KeyData = Keys.Enter Then
            e.SuppressKeyPress = 1
            If findCk.Checked = True Then
                findCk_Click(Nothing, Nothing)
            ElseIf refineCk.Checked = True Then
                refineCK_Click(Nothing, Nothing)
            Else
                findCk.Checked = True
                findCk_Click(Nothing, Nothing)
            End If
        ElseIf e.KeyData = Keys.Escape Then
            ' Escape clears the search and returns to the scan screen.
            findbox.Text = ""
            scanBut_Click(Nothing, Nothing)
        ElseIf e.KeyData = Keys.Down Then
            PartsList.Select()
        ElseIf e.KeyData = Keys.Up Then
            PartsList.Select()
        End If
    End Sub


    Private Sub findCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles findCk.Click

        refineCk.Checked = False
        refineCk.BackgroundImage = Nothing
        findCk.Checked = True
        findCk.BackgroundImage = My.Resources.butinorg

        Dim searchText As String

        ' This is only a warning. With no fields chosen, "searchText" is just " ", so only a blank
        ' search matches.
        If partnumCk.Checked = False And descripCk.Checked = False And catalogCk.Checked = False And groupCk.Checked = False And noteCk.Checked = False Then
            MsgBox("No find option have been setup.", MsgBoxStyle.Question, "Check Setups")
        End If

        ' ReDim without Preserve throws away the previous results and sizes the array to the
        ' master count plus 500 spare entries. refineCK_Click then filters this same array.
        ReDim parttemp0(partarayENDI + 500)
        temparayENDI = 0

        finddata = UCase(Trim(findbox.Text))
        ' A blank search becomes " ", which matches every part because "searchText" always starts
        ' with a space.
        If finddata = "" Then finddata = " "

        ' Parts with a blank part number are never listed.
        For I = 1 To partarayENDI
            If Not Trim(part0(I).partnum0) = "" Then
                ' The chosen fields are joined with no separator after one leading space, so a
                ' search can span fields: part number "AB12" with description "BOLT" gives "
                ' AB12BOLT", which matches "12BO".
                searchText = " "
                If partnumCk.Checked = True Then searchText = searchText & Trim(part0(I).partnum0)
                If descripCk.Checked = True Then searchText = searchText & Trim(part0(I).partname0)
                If catalogCk.Checked = True Then searchText = searchText & Trim(part0(I).catalogNum0)
                If groupCk.Checked = True Then searchText = searchText & Trim(part0(I).groupNam0)
                If noteCk.Checked = True Then searchText = searchText & Trim(part0(I).partnote0)

                ' Both sides are upper-case, so matching ignores case.
                If InStr(UCase(searchText), finddata) > 0 Then
                    temparayENDI = temparayENDI + 1
                    parttemp0(temparayENDI) = part0(I)
                End If
            End If

        Next I
        resetStocklist()
        findbox.SelectAll()
        findbox.Select()
    End Sub

    ''' <summary>
    ''' Narrows the current results instead of searching part0 again, so repeated refines combine
    ''' their terms.
    ''' </summary>
    Private Sub refineCK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles refineCk.Click


        refineCk.Checked = True
        refineCk.BackgroundImage = My.Resources.butinorg
        findCk.Checked = False
        findCk.BackgroundImage = Nothing


        Dim searchText As String
        Dim tempsizeary As Integer

        If partnumCk.Checked = False And descripCk.Checked = False And catalogCk.Checked = False And groupCk.Checked = False And noteCk.Checked = False Then
            MsgBox("No find option have been setup.", MsgBoxStyle.Question, "Check Setups")
        End If

        tempsizeary = temparayENDI
        temparayENDI = 0

        finddata = UCase(Trim(findbox.Text))

        If finddata = "" Then finddata = " "

        ' Filters in place. The write index temparayENDI never passes the read index I, so no
        ' entry is overwritten before it is read. Old entries past the new count stay but fall
        ' outside temparayENDI.
        For I = 1 To tempsizeary

            If Not Trim(parttemp0(I).partnum0) = "" Then
                searchText = " "
                If partnumCk.Checked = True Then searchText = searchText & Trim(parttemp0(I).partnum0)
                If descripCk.Checked = True Then searchText = searchText & Trim(parttemp0(I).partname0)
                If catalogCk.Checked = True Then searchText = searchText & Trim(parttemp0(I).catalogNum0)
                If groupCk.Checked = True Then searchText = searchText & Trim(parttemp0(I).groupNam0)
                If noteCk.Checked = True Then searchText = searchText & Trim(parttemp0(I).partnote0)

                If InStr(UCase(searchText), finddata) > 0 Then
                    temparayENDI = temparayENDI + 1
                    parttemp0(temparayENDI) = parttemp0(I)
                End If
            End If
        Next I

        resetStocklist()
        findbox.SelectAll()
        findbox.Select()
    End Sub

    Private Sub QtyNCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles QtyNxCk.Click, QtyNCk.Click
        ' The two boxes share this handler and both take the sender's state, so they always agree.
        ' The orange image marks the checked state.
        If sender.Checked = True Then
            QtyNxCk.BackgroundImage = My.Resources.butinorg
            QtyNxCk.Checked = True
            QtyNCk.BackgroundImage = My.Resources.butinorg
            QtyNCk.Checked = True
        Else
            QtyNxCk.BackgroundImage = Nothing
            QtyNxCk.Checked = False
            QtyNCk.BackgroundImage = Nothing
            QtyNCk.Checked = False
        End If

        ' Focus goes back to the scan box in mode 1 or the find box in mode 3.
        If posmode = 1 Then scanBox.Select()
        If posmode = 3 Then findbox.Select()

    End Sub

    Private Sub PriceNxCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PriceNxCk.Click, PriceNCk.Click
        ' The PIN is asked only when pinChangePos0 is a non-zero number and the price lock flag is
        ' "1". pinAsked is set to 14 before the dialog, which is expected to change it.
        If Not Val(Trim(pinSetup0.pinChangePos0)) = 0 And posCompSetup0.pricePinLock0 = "1" Then

            PasswordForm.Label2.Text = "Pos Change Pin"
            pinAsked = 14
            PasswordForm.ShowDialog()
            Activate() : BringToFront()
            ' If pinAsked is 0 after the dialog, the change is refused and both boxes are
            ' unchecked.
            If pinAsked = 0 Then
                popupBut()
                PriceNxCk.Checked = False
                PriceNCk.Checked = False
                If scanBox.Visible = True Then scanBox.Select()
                If findbox.Visible = True Then findbox.Select()
                Exit Sub
            End If
        End If


        ' Passes the sender's state to both paired boxes, as QtyNCk_Click does.
        If sender.Checked = True Then
            PriceNxCk.BackgroundImage = My.Resources.butinorg
            PriceNxCk.Checked = True
            PriceNCk.BackgroundImage = My.Resources.butinorg
            PriceNCk.Checked = True
        Else
            PriceNxCk.BackgroundImage = Nothing
            PriceNxCk.Checked = False
            PriceNCk.BackgroundImage = Nothing
            PriceNCk.Checked = False
        End If

        If posmode = 1 Then scanBox.Select()
        If posmode = 3 Then findbox.Select()

    End Sub

    Private Sub DiscountNxCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DiscountNxCk.Click, DisNCk.Click
        ' Uses the same PIN gate as the price boxes but with the discount lock flag. A refused PIN
        ' again leaves both discount boxes unchecked.
        If Not Val(Trim(pinSetup0.pinChangePos0)) = 0 And posCompSetup0.dissPinLock0 = "1" Then

            PasswordForm.Label2.Text = "Pos Change Pin"
            pinAsked = 14
            PasswordForm.ShowDialog()
            Activate() : BringToFront()
            If pinAsked = 0 Then
                popupBut()
                DiscountNxCk.Checked = False
                DisNCk.Checked = False
                If scanBox.Visible = True Then scanBox.Select()
                If findbox.Visible = True Then findbox.Select()
                Exit Sub
            End If
        End If

        If sender.Checked = True Then

            DiscountNxCk.BackgroundImage = My.Resources.butinorg
            DiscountNxCk.Checked = True
            DisNCk.BackgroundImage = My.Resources.butinorg
            DisNCk.Checked = True
        Else
            DiscountNxCk.BackgroundImage = Nothing
            DiscountNxCk.Checked = False
            DisNCk.BackgroundImage = Nothing
            DisNCk.Checked = False
        End If

        If posmode = 1 Then scanBox.Select()
        If posmode = 3 Then findbox.Select()
    End Sub

    ''' <summary>
    ''' Both boxes share this handler, so each click writes both flags and saves the whole setup
    ''' record with the same saveone call used when a parts file is chosen.
    ''' </summary>
    Private Sub AskQutCk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AskQutCk.Click, DCollateCk.Click

        If AskQutCk.Checked Then
            posCompSetup0.IAskQut0 = "1"
        Else
            posCompSetup0.IAskQut0 = "0"
        End If

        If DCollateCk.Checked Then
            posCompSetup0.DontCollate0 = "1"
        Else
            posCompSetup0.DontCollate0 = "0"
        End If

        saveone("posSetup" & computer & ".fil", 0, 1, 17, posCompSetupln)


        If posmode = 1 Then scanBox.Select()
        If posmode = 3 Then findbox.Select()

    End Sub

End Class
