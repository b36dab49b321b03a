' Posts a till's day total as a ledger record and builds the in-memory invoice list.
' saveDayToLedger fills the shared LEDrec0 record, forcing category and bank into range, and hands
' it to newLedRec. newLedRec writes the record into the first reusable slot of the ledger file, or
' appends it. LOADInvListFile reads each fixed-width header in a prefix's invtop.iv4 and filters
' it by account, payment status, staff, type, print flag and search text. Each match is copied
' into IvAray0 and added to the shared list totals. Both routines keep their random-access files
' locked while they work and retry lock errors once a second.
Option Strict Off
Option Explicit On

Partial Module rwmod
    ''' <summary>
    ''' Fills LEDrec0 and saves it through newLedRec, which returns the slot into ledrecnum because
    ''' that argument is ByRef. filedate0 supplies the month from its first two characters, the year
    ''' from its last four, and the file name.
    ''' </summary>
    Public Sub saveDayToLedger(ByVal filedate0 As String, ByVal cat As String, ByVal bank As String, ByVal amount As String, ByVal taxt As Decimal, ByVal type As String)
        Dim orderRef, filename As String
        Dim endi As Integer
        ' The order reference is month, day, "PS" and the trimmed computer value, so "03", "07"
        ' and "T2" give "0307PST2".
        orderRef = datemonth0 & dateday0 & "PS" & Trim(computer)
        'get the ledger entry
        'load the details
        If Val(cat) > 150 Or Val(cat) < 101 Then
            cat = "101"
        End If
        LEDrec0.cat0 = Trim(Format(Val(cat), "000"))
        LEDrec0.mon0 = Left(filedate0, 2)
        LEDrec0.inv0 = " "
        LEDrec0.order0 = Trim(orderRef) & " "
        LEDrec0.dis0 = "Last Pos Invoice " & lastinvNo0.Number0
        LEDrec0.nam0 = type & " DAY Till " & computer
        LEDrec0.day0 = dateday0
        ' Bank numbers outside 1 to 20 become 1 and are then written as two digits, so "3" gives
        ' "03".
        If Val(bank) < 1 Or Val(bank) > 20 Then
            bank = "1"
        End If
        LEDrec0.BANK0 = Trim(Format(Val(bank), "00"))
        LEDrec0.chk0 = Mid(type & Space(10), 1, 10)
        ' Amounts are zero-padded, so "12.5" gives "00000012.50". The tax uses a shorter pattern,
        ' so 1.5 gives "000001.50".
        LEDrec0.RecTot0 = Trim(Format(Val(amount), "#00000000.00"))
        LEDrec0.RecPer0 = Trim(Format(0, "#00000000.00"))
        LEDrec0.tax0 = Trim(Format(taxt, "#000000.00"))
        LEDrec0.remit0 = "  "
        LEDrec0.deposit0 = "  "
        LEDrec0.bkrec0 = "0"
        LEDrec0.crdate0 = dateyear0 & datemonth0
        LEDrec0.year0 = Right(filedate0, 4)
        LEDrec0.bankname0 = " " & Space(24)
        LEDrec0.branchdep0 = " " & Space(27)
        LEDrec0.accountdep0 = " " & Space(27)
        LEDrec0.araynum0 = " "
        LEDrec0.locktag0 = "0"
        LEDrec0.reconDate0 = Space(10)
        LEDrec0.AcctSuppNum0 = "00000"
        LEDrec0.spare0 = " "
        ' newLedRec matches reusable records on the first two characters of this file name, which
        ' is the same value stored in mon0.
        filename = filedate0 & ".LG6"
        endi = 0 'not used
        ' RCln serves as the record length for both the slot search and the write.
        newLedRec(filename, endi, ledrecnum, RCln)
    End Sub
    ''' <summary>
    ''' Writes LEDrec0 into openname under netPath, either reusing the first existing record that
    ''' matches the free-slot test or appending a new one. rcnum returns the slot written, and endi
    ''' returns 0 when the write failed.
    ''' </summary>
    Sub newLedRec(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim trec As String
        Dim i As Integer
        Dim errent As Integer
        errent = 0
        On Error GoTo newLedRecERR
        'find either the ledger number or end
        endi = 1 'unless finding an existing record
        ' The file stays locked from the search for a free record to the write, so two tills
        ' can't take the same record.
        FileOpen(1, netPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' An empty file has no slots to scan, so the record becomes number 1.
        If LOF(1) = 0 Then
            rcnum = 1
            endi = 1
            'need for display only
            GoTo procNewLEDRec
        End If
        ' Integer division drops any partial trailing record from the count.
        endi = LOF(1) \ ln
        'multiple records with the same last updated record = available record
        rcnum = 0
        For i = 1 To endi 'first empty Record
            trec = Space(ln)
            FileGet(1, trec, i, True)
            ' A slot is reusable when characters 6-8 read as zero and characters 9-10 equal, as
            ' numbers, the first two characters of the file name. A slot with any other value
            ' there is skipped.
            If Val(Mid(trec, 6, 3)) = 0 And Val(Mid(trec, 9, 2)) = Val(Left(openname, 2)) Then
                rcnum = i
                Exit For
            End If
        Next i
        ' When no slot is reusable, the record is appended after the last whole record. The
        ' warning above 2095 does not stop the write.
        If rcnum = 0 Then 'redefine record
            rcnum = endi + 1
            endi = endi + 1
            If endi > 2095 Then MsgBox(" Record File is getting FULL. Now at >" & endi.ToString)
        End If
procNewLEDRec:
        ' Record numbers are 1-based, matching loop index i.
        LEDrec0.recnum0 = Trim(Str(rcnum))
        ' FilePut writes the structure at the slot position, overwriting a reused record in place.
        FilePut(1, LEDrec0, rcnum)
        FileClose(1)
        Exit Sub
newLedRecERR:
        ' Errors 70 and 75 are retried once a second, and Resume re-runs the failing statement.
        ' The sixth failure shows a prompt instead of retrying silently; Retry starts the count
        ' again.
        If Err.Number = 70 Or Err.Number = 75 Then ' File Locked - no sharing conflict
            System.Threading.Thread.Sleep(1000)
            errent = errent + 1
            If errent = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), (MsgBoxStyle.RetryCancel Or MsgBoxStyle.SystemModal), "File Locked") = MsgBoxResult.Retry Then
                    errent = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' This is reached for any other error, or when Cancel is chosen at the sixth lock failure.
        ' i is only meaningful here if the error happened during the scan.
        MsgBox(openname & Str(i) & " Record could not be loaded " & Err.Description & " NewLedRec")
        FileClose(1)
        'don't save the record
        endi = 0
    End Sub
    ''' <summary>
    ''' Appends to IvAray0 each invoice header in prefix's invtop.iv4 that passes all active
    ''' filters, and ivcount is both the starting index and the returned count. A zero or blank
    ''' argument turns its filter off. paytype is the exception: 1 keeps only invoices whose status
    ''' is not "P", and 2 keeps only "P".
    ''' </summary>
    Sub LOADInvListFile(ByVal prefix As String, ByRef ivcount As Integer, ByVal findtext As String, ByVal staff As Integer, ByVal paytype As Integer, ByVal invType As String, ByVal actnum As Integer, ByVal bot1 As Integer, ByVal bot2 As Integer, ByVal printed As Integer, ByVal firstlineshow As Integer)
        Dim iv_filestream As System.IO.FileStream
        Dim whole_addr As String
        Dim bot2Text As String
        Dim errent As Integer
        Dim botText As String
        Dim endi As Integer
        Dim topReader As System.IO.StreamReader
        Dim chararray As Char()
        Dim trec As String
        Dim i As Integer
        Dim tdays As Double
        errent = 0
        On Error GoTo ERR_LOADInvListFile
        ' A missing header file leaves the list unchanged.
        If System.IO.File.Exists(netPath & prefix & "invtop.iv4") = False Then
            endi = 0
            Exit Sub
        End If
        iv_filestream = New System.IO.FileStream(netPath & prefix & "invtop.iv4", System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite, IvTopLn)
        ' This counts whole header records and ignores a partial tail. An empty file exits before
        ' the detail files are touched.
        endi = Val(iv_filestream.Length) \ IvTopLn
        If endi = 0 Then
            If iv_filestream IsNot Nothing Then
                iv_filestream.Close()
            End If
            Exit Sub
        End If
        saveone(prefix & "invbot2.iv4", 0, 0, 100, Ivbot2Ln)
        ' Both detail files stay exclusively locked for the whole scan, which is why lock errors
        ' below are retried.
        FileOpen(1, netPath & prefix & "invbot.iv4", OpenMode.Random, , OpenShare.LockReadWrite, IvbotLn)
        FileOpen(2, netPath & prefix & "invbot2.iv4", OpenMode.Random, , OpenShare.LockReadWrite, Ivbot2Ln)
        topReader = New System.IO.StreamReader(iv_filestream)
        ReDim chararray(IvTopLn)
        CNT = 0
        ' Headers are read in order, so i is also the record number of the matching invbot.iv4
        ' record.
        For i = 1 To endi
            botText = Space(IvbotLn)
            topReader.ReadBlock(chararray, 0, IvTopLn)
            trec = New String(chararray)
            ' The scan stops once ivcount exceeds 49999, so the highest IvAray0 index written is
            ' 50000.
            If ivcount > 49999 Then Exit For
            If actnum > 0 Then
                ' The account filter matches either characters 16-20 or the linked account in
                ' characters 21-25.
                If actnum = CInt(Val(Mid(trec, 16, 5))) Or actnum = CInt(Val(Mid(trec, 21, 5))) Then
                Else
                    GoTo nextread
                End If
            End If
            If paytype > 0 Then
                If paytype = 1 And Mid(trec, 7, 1) = "P" Then
                    GoTo nextread
                End If
                If paytype = 2 And Mid(trec, 7, 1) <> "P" Then
                    GoTo nextread
                End If
            End If
            If staff > 0 Then
                If staff = CInt(Val(Mid(trec, 474, 3))) Then
                Else
                    GoTo nextread
                End If
            End If
            ' The status letter must occur in invType. The leading "-" means a status of "-"
            ' always passes.
            If paytype < 2 Then 'only if not paid
                If Trim(invType) <> "" Then
                    If InStr("-" & invType, Mid(trec, 7, 1)) = 0 Then
                        GoTo nextread
                    End If
                End If
            End If
            ' With printed = 1, only records whose print flag or sent-email flag is non-zero are
            ' kept.
            If printed = 1 Then
                If Val(Mid(trec, 8, 1)) = 0 And Val(Mid(trec, 268, 1)) = 0 Then
                    GoTo nextread
                End If
            End If

            ' Only the record text is uppercased, so findtext must already be uppercase to match.
            ' A blank findtext accepts every record that reaches this point.
            If Trim(findtext) <> "" Then
                ' This searches the name through mobile fields (characters 26-310) and the order
                ' through tax number fields (323-400).
                whole_addr = UCase(Mid(trec, 26, 285) & " " & Mid(trec, 323, 78))
                If InStr(whole_addr, findtext) > 0 Then
                    GoTo inside
                End If
            Else
                GoTo inside
            End If
            ' When the header text does not match, the detail files are searched only if bot1 or
            ' bot2 is set. invbot.iv4 is checked whenever either one is set.
            If bot1 = 0 And bot2 = 0 Then GoTo nextread
            'check the invoice bot for findtext
            FileGet(1, strivbot10, i)
            botText = strivbot10.str0
            If InStr(UCase(botText), findtext) > 0 Then GoTo inside
            'need to check the stopdel and invadd files for the findtext
            K = Val(Mid(trec, 11, 5))
            If bot2 = 1 And K > 0 Then
                FileGet(2, strivbot20, K)
                bot2Text = strivbot20.str20
                If InStr(UCase(bot2Text), findtext) > 0 Then GoTo inside
            Else
                GoTo nextread
            End If
            GoTo nextread
inside:
            ' ivcount is incremented first, so with ivcount 0 on entry the first match goes to
            ' index 1.
            ivcount = ivcount + 1
            IvAray0(ivcount).recordnum0 = i.ToString()
            IvAray0(ivcount).IPre0 = prefix
            IvAray0(ivcount).Stat0 = Mid(trec, 7, 1)
            IvAray0(ivcount).printStat0 = Mid(trec, 8, 1)
            IvAray0(ivcount).PageLen0 = Mid(trec, 9, 2)
            IvAray0(ivcount).Page2recnum0 = Mid(trec, 11, 5)
            IvAray0(ivcount).Actnum0 = Format(Val(Mid(trec, 16, 5)), "00000")
            IvAray0(ivcount).LinkedActnum0 = Mid(trec, 21, 5)
            ' For an account listing with firstlineshow = 1, an invoice still under the customer's
            ' own name shows its first detail line instead. That line is the part number and name
            ' read from invbot.iv4 record i.
            If actnum > 1 And UCase(Trim(custaray0(actnum).name0)) = UCase(Trim(Mid(trec, 26, 40))) And firstlineshow = 1 Then
                FileGet(1, IvBot10.line0, i)
                botText = IvBot10.line0(1).partname0
                IvAray0(ivcount).name0 = Trim(IvBot10.line0(0).partnum0) + " " + IvBot10.line0(0).partname0
            Else
                IvAray0(ivcount).name0 = Mid(trec, 26, 40)
            End If
            IvAray0(ivcount).first0 = Mid(trec, 66, 15)
            IvAray0(ivcount).contact0 = Mid(trec, 81, 30)
            IvAray0(ivcount).add0 = Mid(trec, 111, 40)
            IvAray0(ivcount).city0 = Mid(trec, 151, 30)
            IvAray0(ivcount).post0 = Mid(trec, 181, 8)
            IvAray0(ivcount).Dadd0 = Mid(trec, 189, 40)
            IvAray0(ivcount).Dcity0 = Mid(trec, 229, 30)
            IvAray0(ivcount).Dpost0 = Mid(trec, 259, 8)
            IvAray0(ivcount).add2tag0 = Mid(trec, 267, 1)
            IvAray0(ivcount).sentEmail0 = Mid(trec, 268, 1)
            IvAray0(ivcount).ph0 = Mid(trec, 269, 14)
            IvAray0(ivcount).fax0 = Mid(trec, 283, 14)
            IvAray0(ivcount).MOB0 = Mid(trec, 297, 14)
            IvAray0(ivcount).term0 = Format(Val(Mid(trec, 311, 2)), "00")
            IvAray0(ivcount).rate0 = Mid(trec, 313, 1)
            IvAray0(ivcount).md0 = Mid(trec, 314, 1)
            IvAray0(ivcount).IDay0 = Mid(trec, 315, 2)
            IvAray0(ivcount).IMonth0 = Mid(trec, 317, 2)
            IvAray0(ivcount).IYear0 = Mid(trec, 319, 4)
            IvAray0(ivcount).order0 = Mid(trec, 323, 16)
            IvAray0(ivcount).spare10 = Mid(trec, 339, 16)
            IvAray0(ivcount).code0 = Mid(trec, 355, 16)
            IvAray0(ivcount).job0 = Mid(trec, 371, 16)
            IvAray0(ivcount).taxnum0 = Mid(trec, 387, 14)
            IvAray0(ivcount).crdate0 = Mid(trec, 401, 8)
            IvAray0(ivcount).invTotal0 = Mid(trec, 409, 11)
            IvAray0(ivcount).PartPaid0 = Mid(trec, 420, 10)
            IvAray0(ivcount).LabourTot0 = Mid(trec, 430, 10)
            IvAray0(ivcount).invtaxtot0 = Mid(trec, 440, 10)
            IvAray0(ivcount).ProfitXTaxTot0 = Mid(trec, 450, 10)
            IvAray0(ivcount).pointBAL0 = Mid(trec, 460, 14)
            IvAray0(ivcount).Staff0 = Mid(trec, 474, 3)
            IvAray0(ivcount).PaymentType0 = Mid(trec, 477, 10)
            IvAray0(ivcount).locktag0 = Mid(trec, 487, 1)
            IvAray0(ivcount).doctag0 = Mid(trec, 488, 1)
            IvAray0(ivcount).hiretag0 = Mid(trec, 489, 1)
            IvAray0(ivcount).ArayRecNum0 = Format(ivcount, "00000")
            IvAray0(ivcount).time0 = Mid(trec, 495, 5)
            IvAray0(ivcount).pda0 = Mid(trec, 500, 5)
            IvAray0(ivcount).notUsed0 = Mid(trec, 505, 8)
            ' These totals are not reset here, so they keep adding across calls. A "P" invoice
            ' counts fully as paid. Any other invoice counts its part payment as paid and the rest
            ' as unpaid, so a total of 100 with 30 part paid adds 30 and 70.
            listtot = listtot + CDec(Val(IvAray0(ivcount).invTotal0)) 'total value of list
            If IvAray0(ivcount).Stat0 = "P" Then
                listpaid = listpaid + CDec(Val(IvAray0(ivcount).invTotal0)) 'paid
            Else
                listpaid = listpaid + CDec(Val(IvAray0(ivcount).PartPaid0)) 'paid
                listNPaid = listNPaid + CDec(Val(IvAray0(ivcount).invTotal0) - Val(IvAray0(ivcount).PartPaid0))
            End If
            If IvAray0(ivcount).Stat0 = "N" Or IvAray0(ivcount).Stat0 = "L" Or IvAray0(ivcount).Stat0 = "H" Then

                ' The due number uses a 360-day year and 30-day months. Year 2024, month 3 and
                ' term 14 give 728744. Day 10 makes it 728755, while md "M" adds 31 instead for
                ' 728775. todaynumber has to be counted the same way for the comparison to hold.
                tdays = Val(IvAray0(ivcount).IYear0) * 360 + Val(IvAray0(ivcount).IMonth0) * 30 + Val(IvAray0(ivcount).term0)
                If IvAray0(ivcount).md0 = "M" Then
                    tdays = tdays + 30 + 1
                Else
                    tdays = tdays + Val(IvAray0(ivcount).IDay0) + 1
                End If
                ' Statuses N, L and H at or past that number get "O" in hiretag0, replacing the
                ' value read from the file.
                If todaynumber >= tdays Then
                    IvAray0(ivcount).hiretag0 = "O"
                Else
                    IvAray0(ivcount).hiretag0 = " "
                End If
            End If
nextread:
        Next i
        ' The reader is never closed itself; closing iv_filestream below releases the header file.
        topReader = Nothing 'to have all
        FileClose(1)
        FileClose(2)
        If iv_filestream IsNot Nothing Then
            iv_filestream.Close()
        End If
        Exit Sub
ERR_LOADInvListFile:
        ' Errors 57, 70 and 75 are retried once a second through Resume. At the sixth failure a
        ' Retry/Cancel prompt appears, and Cancel falls through to closing all three files.
        If Err.Number = 70 Or Err.Number = 75 Or Err.Number = 57 Then ' File Locked - no sharing conflict
            System.Threading.Thread.Sleep(1000)
            errent = errent + 1
            If errent = 6 Then
                If MsgBox("book " & prefix & Str(i) & " is " & Err.Description & " - " & Str(Err.Number), (MsgBoxStyle.RetryCancel Or MsgBoxStyle.SystemModal), "saveone error") = MsgBoxResult.Retry Then
                    errent = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        topReader = Nothing 'to have all
        If iv_filestream IsNot Nothing Then
            iv_filestream.Close()
        End If
        FileClose(1)
        FileClose(2)
        MsgBox("book " & prefix & Str(i) & " Record could not be loaded " & Err.Number & "<" & Err.Description & " LOADInvListFile")
        endi = 0
    End Sub
End Module
