' Three routines read a till's daily bottom archive, NameDate-botTill.arc in NetPath, whose
' fixed-length lines carry the number of the sale they belong to in characters 152–158. Each
' routine first opens the file with an exclusive lock only to count its records, deleting it if it
' is empty. It then rereads the file through a shared FileStream, one ln-character block per line.
' getArchiveBotLines copies one sale's lines into posBot0.posItem0, and saleslistArchiveload
' copies the lines of sales flagged in ivtaged into parch0. findPartArchive finds the sales
' holding a part, loads their records from the matching -top archive into toparay0 and adds their
' amounts to module-level totals.
Option Strict Off
Option Explicit On

Partial Module rwmod
    Sub getArchiveBotLines(ByVal NameDate As String, ByVal recnum As Integer, ByVal Till As String, ByVal ln As Integer)

        Dim x As String
        Dim iseq As Integer
        Dim ii As Integer
        Dim holdReadStream As System.IO.FileStream
        Dim holdReadStreamReader As System.IO.StreamReader
        Dim holdArchiveFileName As String
        Dim i As Integer
        Dim buffer() As Char
        Dim tries As Integer
        holdArchiveFileName = NameDate & "-bot" & Till & ".arc"
        tries = 0
        On Error GoTo errorHandler

        ' Opening with LockReadWrite fails while another process holds the file, which sends
        ' control to the handler's retry loop; this open is used only to measure the file.
        FileOpen(2, NetPath & holdArchiveFileName, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' Format rounds rather than truncates: with ln 160, a 70-byte file gives 0.4375, which
        ' rounds to 0, while 240 bytes gives 1.5, which rounds to 2.
        iseq = Format(LOF(2) / ln, "0")

        If iseq = 0 Then
            FileClose(2)
            ' Only a zero-length file is deleted; a file shorter than half a record returns
            ' without being read or removed.
            If FileLen(NetPath & holdArchiveFileName) = 0 Then Kill(NetPath & holdArchiveFileName)
            Exit Sub
        End If

        FileClose(2)
        iseq = 1

        ' FileShare.ReadWrite lets other users keep the file open and write to it while the lines
        ' are scanned.
        holdReadStream = New System.IO.FileStream(NetPath & holdArchiveFileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, ln)

        ' Integer division drops a trailing partial record, so only whole records are read.
        iseq = Val(holdReadStream.Length) \ (ln)
        holdReadStreamReader = New System.IO.StreamReader(holdReadStream)
        ii = 0
        ' ReDim buffer(ln) makes ln+1 characters; ReadBlock fills only the first ln, so the last
        ' stays ChrW(0) and is appended to every x.
        ReDim buffer(ln)

        For i = 1 To iseq
            ' ReadBlock counts decoded characters, so blocks match records only while each stored
            ' byte decodes to one character.
            holdReadStreamReader.ReadBlock(buffer, 0, ln)

            x = New String(buffer)

            ' Val turns the seven-character sale number, such as "0000042", into 42 for a numeric
            ' comparison with recnum.
            If Val(Mid(x, 152, 7)) = recnum Then
                ' Matching lines fill posBot0.posItem0 from index 1, and ii ends as the count of
                ' lines copied.
                ii = ii + 1
                posBot0.posItem0(ii).recordNum0 = Mid(x, 1, 5)
                posBot0.posItem0(ii).FileName0 = Mid(x, 6, 8)
                posBot0.posItem0(ii).Qty0 = Mid(x, 14, 6)
                posBot0.posItem0(ii).partnum0 = Mid(x, 20, 15)
                posBot0.posItem0(ii).partname0 = Mid(x, 35, 45)
                posBot0.posItem0(ii).Points0 = Mid(x, 80, 1)
                posBot0.posItem0(ii).cost0 = Mid(x, 81, 10)
                posBot0.posItem0(ii).tax0 = Mid(x, 91, 4)
                posBot0.posItem0(ii).Sell0 = Mid(x, 95, 10)
                posBot0.posItem0(ii).Retail0 = Mid(x, 105, 10)
                posBot0.posItem0(ii).Bulk0 = Mid(x, 115, 10)
                posBot0.posItem0(ii).Trade0 = Mid(x, 125, 10)
                posBot0.posItem0(ii).Wholesale0 = Mid(x, 135, 10)
                posBot0.posItem0(ii).TaxBeforMarkup0 = Mid(x, 145, 1)
                posBot0.posItem0(ii).linkQty0 = Mid(x, 146, 6)
                posBot0.posItem0(ii).posInvRecnum0 = Mid(x, 152, 7)
                posBot0.posItem0(ii).spare0 = Mid(x, 159, 2)
            End If
            'quit when bottom record is greater than top
            If Val(Mid(x, 152, 7)) > recnum Then Exit For

        Next i
        holdReadStreamReader = Nothing

        iseq = ii
        holdReadStream.Close()
        Exit Sub

errorHandler:

        ' Errors 70 and 75 are taken as a locked file. Resume re-runs the failing statement after
        ' one second. The sixth failure asks the user, and Cancel falls through to the cleanup.
        ' Retry starts the count again, so the user is asked after every six failures.
        If Err.Number = 70 Or Err.Number = 75 Then

            System.Threading.Thread.Sleep(1000)
            tries = tries + 1

            If tries = 6 Then

                If MsgBox(holdArchiveFileName & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.DefaultButton1 + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    tries = 0
                    Resume
                End If
            Else
                Resume
            End If

        End If

        ' Reached on any other error, or after Cancel; the stream is closed only if it was
        ' created.
        holdReadStreamReader = Nothing
        If Not holdReadStream Is Nothing Then
            holdReadStream.Close()
        End If
        FileClose(2)
        ' i shows how far the loop had got, and it stays 0 if the failure came before the loop.
        MsgBox(holdArchiveFileName & Str(i) & " Record could not be loaded in findPartArchive " & Err.Description)
        iseq = 0

    End Sub

    ''' <summary>
    ''' Returns the number of copied lines through endi, or 0 when the file is empty or the load
    ''' fails.
    ''' </summary>
    Sub saleslistArchiveload(ByVal NameDate As String, ByRef endi As Integer, ByVal Till As String, ByVal ln As Integer)

        Dim x As String
        Dim iseq As Integer
        Dim ivsold As Integer
        Dim ii As Integer
        Dim holdReadStream As System.IO.FileStream
        Dim holdReadStreamReader As System.IO.StreamReader
        Dim holdArchiveFileName As String
        Dim i As Integer
        Dim buffer() As Char
        Dim tries As Integer
        holdArchiveFileName = NameDate & "-bot" & Till & ".arc"
        tries = 0
        On Error GoTo errorHandler

        FileOpen(2, NetPath & holdArchiveFileName, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' endi holds the record count here, then the loop bound, and is only set to the result at
        ' the end.
        endi = Format(LOF(2) / ln, "0")

        If endi = 0 Then
            FileClose(2)
            If FileLen(NetPath & holdArchiveFileName) = 0 Then Kill(NetPath & holdArchiveFileName)
            Exit Sub
        End If

        FileClose(2)
        endi = 1

        holdReadStream = New System.IO.FileStream(NetPath & holdArchiveFileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, ln)

        endi = Val(holdReadStream.Length) \ (ln)
        holdReadStreamReader = New System.IO.StreamReader(holdReadStream)
        iseq = 0
        ReDim buffer(ln)
        ii = 0
        For i = 1 To endi
            holdReadStreamReader.ReadBlock(buffer, 0, ln)

            x = New String(buffer)

            ' ivsold indexes ivtaged directly, so ivtaged needs an entry for every sale number
            ' found in the file.
            ivsold = Val(Mid(x, 152, 7))

            ' A "1" in the first character of a sale's ivtaged entry selects all of that sale's
            ' lines.
            If (Mid(ivtaged(ivsold), 1, 1)) = "1" Then

                iseq = iseq + 1
                parch0(iseq).recordNum0 = Mid(x, 1, 5)
                parch0(iseq).FileName0 = Mid(x, 6, 8)
                parch0(iseq).Qty0 = Mid(x, 14, 6)
                parch0(iseq).partnum0 = Mid(x, 20, 15)
                parch0(iseq).partname0 = Mid(x, 35, 45)
                parch0(iseq).Points0 = Mid(x, 80, 1)
                parch0(iseq).cost0 = Mid(x, 81, 10)
                parch0(iseq).tax0 = Mid(x, 91, 4)
                parch0(iseq).Sell0 = Mid(x, 95, 10)
                ' Retail0 takes the eight characters after the flag in ivtaged instead of the
                ' line's characters 105–114.
                parch0(iseq).Retail0 = Mid(ivtaged(ivsold), 2, 8)
                parch0(iseq).Bulk0 = Mid(x, 115, 10)
                parch0(iseq).Trade0 = Mid(x, 125, 10)
                parch0(iseq).Wholesale0 = Mid(x, 135, 10)
                parch0(iseq).TaxBeforMarkup0 = Mid(x, 145, 1)
                ' linkQty0 is replaced by the line's position in parch0, so the seventh copied
                ' line gets "000007".
                parch0(iseq).linkQty0 = Format(iseq, "000000")
                parch0(iseq).posInvRecnum0 = Mid(x, 152, 7)
                parch0(iseq).spare0 = Mid(x, 159, 2)

            End If
            ii = ii + 1
            ' The label is refreshed after every 100 lines read, counting lines that were skipped
            ' as well.
            If ii = 100 Then ArcForm.LoadingLabel.Text = " Loading Sales " : ArcForm.LoadingLabel.Refresh() : ii = 0

            ' Loading stops once 99999 lines have been copied.
            If iseq > 99998 Then Exit For
        Next i
        holdReadStreamReader = Nothing

        endi = iseq

        holdReadStream.Close()

        Exit Sub

errorHandler:

        If Err.Number = 70 Or Err.Number = 75 Then

            System.Threading.Thread.Sleep(1000)
            tries = tries + 1

            If tries = 6 Then

                If MsgBox(holdArchiveFileName & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.DefaultButton1 + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    tries = 0
                    Resume
                End If
            Else
                Resume
            End If

        End If

        holdReadStreamReader = Nothing
        If Not holdReadStream Is Nothing Then
            holdReadStream.Close()
        End If
        FileClose(2)
        MsgBox(holdArchiveFileName & Str(i) & " Record could not be loaded in findPartArchive " & Err.Description)
        endi = 0

    End Sub

    ''' <summary>
    ''' The archive totals are only added to here, so each search adds to whatever the caller left
    ''' in them; endi returns the number of sales found.
    ''' </summary>
    Sub findPartArchive(ByVal NameDate As String, ByRef endi As Integer, ByVal findtext As String, ByVal Till As String, ByVal ln As Integer)

        Dim iseq As Integer
        Dim holdArchiveFileName As String
        Dim i As Integer
        Dim holdReadStream As System.IO.FileStream
        Dim holdReadStreamReader As System.IO.StreamReader
        Dim buffer() As Char
        Dim tries As Integer
        Dim lastrec As Integer

        holdArchiveFileName = NameDate & "-bot" & Till & ".arc"
        tries = 0
        On Error GoTo errorHandler

        FileOpen(2, NetPath & holdArchiveFileName, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")

        If endi = 0 Then
            FileClose(2)
            If FileLen(NetPath & holdArchiveFileName) = 0 Then Kill(NetPath & holdArchiveFileName)
            Exit Sub
        End If

        FileClose(2)

        ' The top archive stays open on file number 1 for the FileGet calls inside the loop.
        FileOpen(1, NetPath & NameDate & "-top" & Till & ".arc", OpenMode.Random, , OpenShare.LockReadWrite, postopln)


        endi = Format(LOF(1) / postopln, "0")

        ' toparay0 is sized to the top archive's record count plus ten.
        ReDim toparay0(endi + 10)
        endi = 1

        holdReadStream = New System.IO.FileStream(NetPath & holdArchiveFileName, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite, ln)

        endi = Val(holdReadStream.Length) \ (ln)
        holdReadStreamReader = New System.IO.StreamReader(holdReadStream)
        iseq = 0
        ReDim buffer(ln)

        For i = 1 To endi
            holdReadStreamReader.ReadBlock(buffer, 0, ln)

            ' A sale's lines lie together, so a sale with the part on two lines is added once.
            If UCase(Trim(Mid(New String(buffer), 20, 15))) = UCase(Trim(findtext)) And Val(Mid(New String(buffer), 152, 7)) <> lastrec Then
                ' Matching trims and upper-cases both sides, so a findtext of " ab12 " matches a
                ' part number stored as "AB12".
                iseq = iseq + 1
                ' lastrec starts at 0, so the first matching line counts unless its sale number is
                ' itself 0.
                lastrec = Val(Mid(New String(buffer), 152, 7))
                ' The sale number from the bottom line is used as the record number in the top
                ' archive.
                FileGet(1, toparay0(iseq), lastrec)
                arctot = arctot + CDec(Val(toparay0(iseq).total0))
                archcost = archcost + CDec(Val(toparay0(iseq).cost0))

                ' Status "P" counts the whole total less cash-out as paid; otherwise only partpaid
                ' counts as paid, so a total of 100 with 30 part-paid adds 30 to archpaid and 70
                ' to archNPaid.
                If toparay0(iseq).Stat0 = "P" Then
                    archpaid = archpaid + CDec(Val(toparay0(iseq).total0)) - CDec(Val(toparay0(iseq).cashout0))
                Else
                    archpaid = archpaid + CDec(Val(toparay0(iseq).partpaid0))
                    archNPaid = archNPaid + CDec(Val(toparay0(iseq).total0) - Val(toparay0(iseq).partpaid0))
                End If

                archTax = archTax + CDec(Val(toparay0(iseq).tottax0))
                ' Each cash-out is subtracted, so archCashout builds up as a negative sum.
                archCashout = archCashout - CDec(Val(toparay0(iseq).cashout0))
                archCash = archCash + CDec(Val(toparay0(iseq).cash0))
                archChq = archChq + CDec(Val(toparay0(iseq).Cheque0))
                archEftpos = archEftpos + CDec(Val(toparay0(iseq).eftpos0))
                ' All five card fields are summed into archCards.
                archCards = archCards + CDec(Val(toparay0(iseq).card10)) + CDec(Val(toparay0(iseq).card20)) + CDec(Val(toparay0(iseq).card30)) + CDec(Val(toparay0(iseq).card40)) + CDec(Val(toparay0(iseq).card50))

            End If
        Next i
        holdReadStreamReader = Nothing

        endi = iseq
        holdReadStream.Close()

        FileClose(1)
        Exit Sub

errorHandler:

        If Err.Number = 70 Or Err.Number = 75 Then

            System.Threading.Thread.Sleep(1000)
            tries = tries + 1

            If tries = 6 Then

                If MsgBox(holdArchiveFileName & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel + MsgBoxStyle.DefaultButton1 + MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                    tries = 0
                    Resume
                End If
            Else
                Resume
            End If

        End If

        holdReadStreamReader = Nothing
        If Not holdReadStream Is Nothing Then
            holdReadStream.Close()
        End If
        ' Both file numbers are closed, since the error may come after either file was opened.
        FileClose(1)
        FileClose(2)

        MsgBox(holdArchiveFileName & Str(i) & " Record could not be loaded in findPartArchive " & Err.Description)
        endi = 0

    End Sub

End Module
