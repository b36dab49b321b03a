' Reads and writes the fixed-length invoice files kept under NetPath. It scans a month's sales
' archive into toparay0 with filters and running totals, and sums what one customer owes in an
' invoice book into Due(0) and overDue(0). It also loads or seeds the hot-key table, reserves an
' invoice record, and moves a sale between the till records and the invoice records. Module state
' carries the data between calls: loadPosToInvoicingREC fills IvTopRec0, IvBot10, IvBot20 and
' ivlist0 for saveInvoice to write, and loadInvoice refills them from disk. The file readers retry
' errors 70 and 75 once a second and ask the user after six tries.
Imports System.IO
Imports System.Threading
Partial Module rwmod

    ''' <summary>
    ''' Lists archive records of postopln characters into toparay0(1 to ivcount), leaving index 0
    ''' unused. A zero dayDt, actnum, paytype or staff, or a blank findtext, turns that filter off,
    ''' and a record must pass every filter that is on. The arch* totals cover only the listed
    ''' records.
    ''' </summary>
    Public Sub LOADArchArayListFile(ByVal Till As String, ByRef ivcount As Integer, _
                                ByVal findtext As String, ByVal staff As Integer, ByVal paytype As Integer, ByVal dayDt As Integer, ByVal actnum As Integer, ByVal dateMY As String)
        Dim uline As String
        Dim endi As Integer
        Dim I As Integer
        Dim FileLocked As Integer = 0
        On Error GoTo loadarcherror
        Dim fi As New FileInfo(NetPath & dateMY & "-top" & Till & ".arc")
        If Not fi.Exists Then
            ' endi is still 0 here, so a missing archive leaves toparay0 with 11 empty entries.
            ReDim toparay0(endi + 10)
            ivcount = 0
            fi = Nothing
            Exit Sub
        End If
        fi = Nothing
        Dim fs As New FileStream(NetPath & dateMY & "-top" & Till & ".arc", FileMode.Open, FileAccess.Read, FileShare.ReadWrite, postopln)
        ' Integer division drops a trailing partial record: a length of 1000 with postopln 400
        ' gives endi 2, and the last 200 characters are never read.
        endi = Val(fs.Length) \ postopln
        ' An empty file, like a missing one, lists nothing.
        If endi = 0 Then
            ReDim toparay0(endi + 10)
            ivcount = 0
            If fs IsNot Nothing Then fs.Close()
            Exit Sub
        End If
        Dim sr As New StreamReader(fs)
        Dim line(postopln) As Char
        ' ivcount can never pass endi, so endi + 10 entries always hold every match.
        ReDim toparay0(endi + 10)
        ' CNT counts every record read, whether or not it passes the filters.
        CNT = 0
        ivcount = 0
        arctot = 0
        archpaid = 0
        archNPaid = 0
        archTax = 0
        archcost = 0
        archCashout = 0
        archCash = 0
        archChq = 0
        archEftpos = 0
        archCards = 0
        For I = 1 To endi
            sr.ReadBlock(line, 0, postopln)
            uline = line
            ' Listing stops once 50000 records are in toparay0, because the test runs before
            ' ivcount is raised.
            If ivcount > 49999 Then Exit For
            CNT = CNT + 1
            If dayDt > 0 Then
                If Not CInt(Val(Mid(uline, 6, 2))) = dayDt Then Continue For
            End If
            If actnum > 0 Then
                If actnum <> CInt(Val(Mid(uline, 157, 5))) Then Continue For
            End If
            ' paytype picks the amount that must be nonzero: 1 to 5 are the five card fields, 6 is
            ' cheque, 7 is eftpos and 8 is cash. A paytype above 8 lets every record through.
            If paytype > 0 Then
                If paytype = 1 And Val(Mid(uline, 232, 10)) = 0 Then Continue For
                If paytype = 2 And Val(Mid(uline, 242, 10)) = 0 Then Continue For
                If paytype = 3 And Val(Mid(uline, 252, 10)) = 0 Then Continue For
                If paytype = 4 And Val(Mid(uline, 262, 10)) = 0 Then Continue For
                If paytype = 5 And Val(Mid(uline, 272, 10)) = 0 Then Continue For
                If paytype = 6 And Val(Mid(uline, 222, 10)) = 0 Then Continue For
                If paytype = 7 And Val(Mid(uline, 282, 10)) = 0 Then Continue For
                If paytype = 8 And Val(Mid(uline, 212, 10)) = 0 Then Continue For
            End If
            If staff > 0 Then
                If staff <> CInt(Val(Mid(uline, 140, 2))) Then Continue For
            End If
            ' The search is a case-insensitive substring test over positions 14 to 139 (invoice
            ' number to postcode), then the phone, then the order and cheque numbers. A space
            ' separates these three parts.
            If Trim(findtext) <> "" Then
                Dim findline As String
                findline = UCase(Mid(uline, 14, 126) & " " & Mid(uline, 143, 14) & " " & Mid(uline, 303, 25))
                If InStr(findline, UCase(findtext)) = 0 Then Continue For
            End If
            ivcount = ivcount + 1
            ' recordnum0 is the record's 1-based position in the archive file, not its place in
            ' the list.
            toparay0(ivcount).recordnum0 = I.ToString
            toparay0(ivcount).day0 = Mid(uline, 6, 2)
            toparay0(ivcount).month0 = Mid(uline, 8, 2)
            toparay0(ivcount).year0 = Mid(uline, 10, 4)
            toparay0(ivcount).invoiceNo0 = Mid(uline, 14, 8)
            toparay0(ivcount).Name0 = Mid(uline, 22, 40)
            toparay0(ivcount).add0 = Mid(uline, 62, 40)
            toparay0(ivcount).city0 = Mid(uline, 102, 30)
            toparay0(ivcount).post0 = Mid(uline, 132, 8)
            toparay0(ivcount).Staff0 = Mid(uline, 140, 2)
            toparay0(ivcount).taxempt0 = Mid(uline, 142, 1)
            toparay0(ivcount).ph0 = Mid(uline, 143, 14)
            ' Formatting drops leading zeros, so "00042" is listed as "42".
            toparay0(ivcount).actnum0 = Format(Val(Mid(uline, 157, 5)), "####0")
            toparay0(ivcount).Stat0 = Mid(uline, 162, 1)
            toparay0(ivcount).tottax0 = Mid(uline, 163, 9)
            toparay0(ivcount).total0 = Mid(uline, 172, 10)
            toparay0(ivcount).cashout0 = Mid(uline, 182, 10)
            toparay0(ivcount).partpaid0 = Mid(uline, 192, 10)
            toparay0(ivcount).cost0 = Mid(uline, 202, 10)
            toparay0(ivcount).cash0 = Mid(uline, 212, 10)
            toparay0(ivcount).Cheque0 = Mid(uline, 222, 10)
            toparay0(ivcount).card10 = Mid(uline, 232, 10)
            toparay0(ivcount).card20 = Mid(uline, 242, 10)
            toparay0(ivcount).card30 = Mid(uline, 252, 10)
            toparay0(ivcount).card40 = Mid(uline, 262, 10)
            toparay0(ivcount).card50 = Mid(uline, 272, 10)
            toparay0(ivcount).eftpos0 = Mid(uline, 282, 10)
            toparay0(ivcount).tended0 = Mid(uline, 292, 10)
            toparay0(ivcount).rate0 = Mid(uline, 302, 1)
            toparay0(ivcount).orderNo0 = Mid(uline, 303, 15)
            toparay0(ivcount).chequeNo0 = Mid(uline, 318, 10)
            toparay0(ivcount).points0 = Mid(uline, 328, 10)
            ' "0" makes loadPosToInvoicingREC start from a clean header rather than from
            ' IvToptemp0.
            toparay0(ivcount).loadedInv0 = "0"
            arctot = arctot + CDec(Val(toparay0(ivcount).total0))
            ' A paid invoice counts its total less cash out as paid. Otherwise the part paid
            ' counts as paid and the rest as unpaid: a total of 100 with 30 part paid adds 30 to
            ' archpaid and 70 to archNPaid.
            If toparay0(ivcount).Stat0 = "P" Then
                archpaid = archpaid + CDec(Val(toparay0(ivcount).total0)) - CDec(Val(toparay0(ivcount).cashout0))
            Else
                archpaid = archpaid + CDec(Val(toparay0(ivcount).partpaid0))
                archNPaid = archNPaid + CDec(Val(toparay0(ivcount).total0) - Val(toparay0(ivcount).partpaid0))
            End If
            archcost = archcost + CDec(Val(toparay0(ivcount).cost0))
            archTax = archTax + CDec(Val(toparay0(ivcount).tottax0))
            ' Cash out builds up as a negative sum.
            archCashout = archCashout - CDec(Val(toparay0(ivcount).cashout0))
            archCash = archCash + CDec(Val(toparay0(ivcount).cash0))
            archChq = archChq + CDec(Val(toparay0(ivcount).Cheque0))
            archEftpos = archEftpos + CDec(Val(toparay0(ivcount).eftpos0))
            archCards = archCards + CDec(Val(toparay0(ivcount).card10)) + CDec(Val(toparay0(ivcount).card20)) + CDec(Val(toparay0(ivcount).card30)) + CDec(Val(toparay0(ivcount).card40)) + CDec(Val(toparay0(ivcount).card50))
        Next

        sr = Nothing
        If fs IsNot Nothing Then fs.Close()
        Exit Sub
loadarcherror:
        ' For errors 70 and 75, Resume re-runs the failing statement after a one-second wait. The
        ' sixth try in a row asks Retry or Cancel, and Retry restarts the count. Cancel or any
        ' other error closes the file and reports record I. Records listed before the failure stay
        ' in toparay0 and ivcount.
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            FileLocked = FileLocked + 1
            If FileLocked = 6 Then
                If MsgBox("The Archive file is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel, "File locked") = MsgBoxResult.Retry Then
                    FileLocked = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing
        If fs IsNot Nothing Then fs.Close()
        MsgBox("The Archive file record " & Str(I) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Adds each unpaid invoice balance for customer custrecnum to Due(0) or overDue(0). Neither
    ''' sum is reset here, so callers must zero them first. endi returns the record count, or 0 when
    ''' the file is missing or empty.
    ''' </summary>
    Public Sub LOADInvDueTotals(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim wline As String
        Dim I As Integer
        Dim FileLocked As Integer = 0
        On Error GoTo Invduerror
        If Not File.Exists(NetPath & openname) Then
            endi = 0
            Exit Sub
        End If
        ' The locked open only measures the file. Rounding to a whole number turns an empty file
        ' into 0, which exits before any stream is opened.
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")
        If endi = 0 Then
            FileClose(2)
            Exit Sub
        End If
        FileClose(2)
        endi = 1
        Dim fs As New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        ' The count is taken again with integer division, so a partial last record is skipped.
        endi = Val(fs.Length) \ ln
        Dim sr As New StreamReader(fs)
        Dim line(ln) As Char
        For I = 1 To endi
            sr.ReadBlock(line, 0, ln)
            wline = line
            Dim invStat As String = Mid(wline, 7, 1)
            ' Only invoices with status N, L or H are counted. The customer may be in either of
            ' the two account fields.
            If invStat = "N" Or invStat = "L" Or invStat = "H" Then

                Dim custno1, custno2 As Integer
                Dim dueday As Double
                custno1 = Val(Mid(wline, 16, 5))
                custno2 = Val(Mid(wline, 21, 5))
                If custno1 = custrecnum Or custno2 = custrecnum Then
                    ' The due day is counted in 360-day years and 30-day months. For 15/03/2024
                    ' with terms " 14", it is 2024*360 + 3*30 + 15 + 14 = 728759. A term of "M"
                    ' adds 30 days instead. todaynumber must be on the same scale.
                    dueday = Val(Mid(wline, 319, 4)) * 360 + Val(Mid(wline, 317, 2)) * 30 + Val(Mid(wline, 311, 2))
                    If Mid(wline, 314, 1) = "M" Then dueday = dueday + 30 Else dueday = dueday + Val(Mid(wline, 315, 2))
                    ' The balance is the total at 409 less the paid amount at 420. It becomes
                    ' overdue only once todaynumber is past the due day, so on the due day itself
                    ' it still counts as Due.
                    If todaynumber > dueday Then
                        overDue(0) += CDec(Val(Mid(wline, 409, 11)) - Val(Mid(wline, 420, 10)))
                    Else
                        Due(0) += CDec(Val(Mid(wline, 409, 11)) - Val(Mid(wline, 420, 10)))
                    End If
                End If
            End If
        Next I
        sr = Nothing
        fs.Close()
        Exit Sub

Invduerror:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            FileLocked = FileLocked + 1
            If FileLocked = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel, "File locked") = MsgBoxResult.Retry Then
                    FileLocked = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        sr = Nothing
        If fs IsNot Nothing Then fs.Close()
        FileClose(2)
        MsgBox(openname & Str(I) & " Record could not be loaded " & Err.Description & " LOADInvDueTotals")
        endi = 0
    End Sub

    ''' <summary>
    ''' Reads hot keys 1 to 164 into hotkey0. A new or empty file is seeded with default keys, which
    ''' are also written back. endi is passed by value, so the count is not returned.
    ''' </summary>
    Public Sub Loadhotkeys(ByVal openname As String, ByVal endi As Integer, ByVal ln As Integer)
        Dim FileLocked As Integer = 0
        On Error GoTo LoadHKerror
        ReDim hotkey0(165)
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(2) / ln, "0")

        ' A random-mode open creates a missing file, so a first run lands here with LOF 0.
        If endi = 0 Then
            For I = 1 To 164
                hotkey0(I).AskQut0 = "0"
                hotkey0(I).AskPrice0 = "0"
                hotkey0(I).AskDis0 = "0"
                hotkey0(I).findpartnum0 = "1"
                hotkey0(I).findpartdes0 = "1"
                hotkey0(I).findpartcatalog0 = "1"
                hotkey0(I).findpartgroup0 = "1"
                hotkey0(I).findpartnote0 = "1"
                hotkey0(I).finddata0 = " "
                ' Keys 1 to 160 are captioned by number, and 161 to 164 become "Menu 1" to "Menu
                ' 4".
                If I > 160 Then
                    hotkey0(I).caption0 = "Menu " & (I - 160).ToString
                Else
                    hotkey0(I).caption0 = I.ToString
                End If
                hotkey0(I).color0 = "1"
                hotkey0(I).hotmode0 = "1"
                hotkey0(I).fullList0 = "0"
                hotkey0(I).exstend0 = "0"
                hotkey0(I).Precode0 = "0"
                hotkey0(I).discount0 = "0"
                FilePut(2, hotkey0(I), I)
            Next
            FileClose(2)
        Else
            For I = 1 To 164
                FileGet(2, hotkey0(I), I)
            Next
            FileClose(2)
        End If
        Exit Sub

LoadHKerror:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            FileLocked = FileLocked + 1
            If FileLocked = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel, "File locked") = MsgBoxResult.Retry Then
                    FileLocked = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(2)
        MsgBox(openname & " = " & Str(I) & " Record could not be loaded " & Err.Description & " LOAD hot keys")
        endi = 0
    End Sub

    ''' <summary>
    ''' Reserves an invoice header record in openname, hands its number back in rcnum, and marks it
    ''' with locktag0 "1". rcnum is 0 when the book is full. The file stays open under LockReadWrite
    ''' from the scan to the write, so no other process can claim the same record in between.
    ''' </summary>
    Public Sub FindEmptyInvoice(ByVal openname As String, ByVal endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim InvTopRec As InvTop
        Dim FileLocked As Integer = 0
        On Error GoTo opentoperror
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = Format(LOF(1) / ln, "0")
        IvTopRec0.name0 = PosTop0.Name0 & " "
        If endi = 0 Then ' endi = 0 new file
            rcnum = 1
            IvTopRec0.recordnum0 = "0001"
            IvTopRec0.locktag0 = "1"
            FilePut(1, IvTopRec0, rcnum)
            FileClose(1)
            Exit Sub
        End If
        ' Only the last 21 records are searched for reuse: endi 50 scans 30 to 50, and endi 10
        ' scans 1 to 10.
        If (endi - 20) < 1 Then J = 1 Else J = endi - 20
        For I As Integer = J To endi
            FileGet(1, InvTopRec, I)
            ' A reusable record is named "* DELETED *" and is not locked.
            If UCase(Trim(InvTopRec.name0)) = "* DELETED *" And InvTopRec.locktag0 = "0" Then
                rcnum = I
                IvTopRec0.recordnum0 = Format(rcnum, "0000")
                IvTopRec0.locktag0 = "1"
                FilePut(1, IvTopRec0, rcnum)
                FileClose(1)
                Exit Sub
            End If
        Next I
        ' With InvPerBook0 "100" and 100 records already in the file, nothing is appended and
        ' rcnum is 0.
        If endi >= Val(AllSetup0.InvPerBook0) Then
            rcnum = 0
            FileClose(1)
            Exit Sub
        Else
            rcnum = endi + 1
            IvTopRec0.recordnum0 = Format(rcnum, "0000")
            IvTopRec0.locktag0 = "1"
            FilePut(1, IvTopRec0, rcnum)

            FileClose(1)
            Exit Sub
        End If

opentoperror:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            FileLocked = FileLocked + 1
            If FileLocked = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.SystemModal + MsgBoxStyle.RetryCancel, "File locked") = MsgBoxResult.Retry Then
                    FileLocked = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
        endi = 0
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)

    End Sub

    ''' <summary>
    ''' Blanks an invoice header: no number, status or customer, nothing totalled or paid, unlocked.
    ''' </summary>
    Public Sub cleanInvTop(ByRef top As InvTop)
        ' Every field is set explicitly after New, so none is left Nothing. Counters and flags
        ' start as "0", not "".
        top = New InvTop
        With top
            .recordnum0 = "" : .IPre0 = "" : .Stat0 = "" : .printStat0 = "0" : .PageLen0 = "" : .Page2recnum0 = ""
            .Actnum0 = "" : .LinkedActnum0 = "" : .name0 = "" : .first0 = "" : .contact0 = "" : .add0 = ""
            .city0 = "" : .post0 = "" : .Dadd0 = "" : .Dcity0 = "" : .Dpost0 = "" : .add2tag0 = "0"
            .sentEmail0 = "0" : .ph0 = "" : .fax0 = "" : .MOB0 = "" : .term0 = "" : .rate0 = "" : .md0 = ""
            .IDay0 = "" : .IMonth0 = "" : .IYear0 = "" : .order0 = "" : .spare10 = "" : .code0 = "" : .job0 = ""
            .taxnum0 = "" : .crdate0 = "" : .invTotal0 = "0" : .PartPaid0 = "0" : .LabourTot0 = "0"
            .invtaxtot0 = "0" : .ProfitXTaxTot0 = "0" : .pointBAL0 = "0" : .Staff0 = "" : .PaymentType0 = ""
            .locktag0 = "0" : .doctag0 = "0" : .hiretag0 = "" : .spare20 = "" : .time0 = "" : .pda0 = ""
            .notUsed0 = ""
        End With
    End Sub

    ''' <summary>
    ''' Fills the invoice records from a sale: the header IvTopRec0 from top (a loaded invoice keeps
    ''' what its book header IvToptemp0 holds beyond the sale), lines 1 to 20 of bot into IvBot10,
    ''' lines 21 to 80 into IvBot20, and all 80 into ivlist0(1 to 80). A book number "A12" gives
    ''' IPre0 "A" and recordnum0 "0012"; a number from PosInvNo.fil has no prefix.
    ''' </summary>
    Public Sub loadPosToInvoicingREC(ByRef top As PosTopRec, ByRef bot As PosBot)
        Dim n, c As Integer
        Dim invno As String = Trim(top.invoiceNo0)
        ' Starting a loaded invoice from IvToptemp0 keeps fields this routine never sets, such as
        ' the delivery address and contact.
        If top.loadedInv0 = "1" Then IvTopRec0 = IvToptemp0 Else cleanInvTop(IvTopRec0)
        c = Val(top.actnum0)
        With IvTopRec0
            ' Only an upper-case letter from A to Z counts as a book prefix. Any other first
            ' character keeps the whole number as recordnum0.
            If invno <> "" AndAlso Asc(invno) > 64 AndAlso Asc(invno) < 91 Then
                .IPre0 = Mid(invno, 1, 1)
                .recordnum0 = Format(Val(Mid(invno, 2)), "0000")
            Else
                .IPre0 = ""
                .recordnum0 = invno
            End If
            .Stat0 = top.Stat0
            .Actnum0 = Format(c, "00000")
            .name0 = top.Name0
            .add0 = top.add0
            .city0 = top.city0
            .post0 = top.post0
            .ph0 = top.ph0
            .rate0 = top.rate0
            ' The account's terms decide when the book shows the invoice overdue.
            If top.loadedInv0 <> "1" And c > 1 And c <= custendi Then
                .term0 = custaray0(c).term0
                .md0 = custaray0(c).md0
            End If
            .IDay0 = top.day0
            .IMonth0 = top.month0
            .IYear0 = top.year0
            ' With the day, month and year fields as stored, "2024", "03" and "15" give
            ' "20240315".
            .crdate0 = top.year0 & top.month0 & top.day0
            .time0 = Format(Now, "HH:mm")
            .order0 = top.orderNo0
            .invTotal0 = top.total0
            .PartPaid0 = top.partpaid0
            .invtaxtot0 = top.tottax0
            ' A total of 115 with tax 15 and cost 60 gives "40.00".
            .ProfitXTaxTot0 = Format(Val(top.total0) - Val(top.tottax0) - Val(top.cost0), "0.00")
            .pointBAL0 = top.points0
            .Staff0 = top.Staff0
            .PaymentType0 = top.chequeNo0
            .locktag0 = "0"
        End With
        For n = 0 To 79
            ivlist0(n + 1) = bot.posItem0(n)
            If n < 20 Then IvBot10.line0(n) = bot.posItem0(n) Else IvBot20.line0(n - 20) = bot.posItem0(n)
            If Trim(bot.posItem0(n).partnum0) <> "" Or Trim(bot.posItem0(n).partname0) <> "" Then IvTopRec0.PageLen0 = Format(n + 1, "00")
        Next
    End Sub

    ''' <summary>
    ''' Writes the invoice records as invoice num of book prefix: IvTopRec0 to prefix invtop.iv4 and
    ''' IvBot10 (its first 20 lines) to invbot.iv4, both at record num; the next 60 lines (IvBot20)
    ''' go to invbot2.iv4 at the record Page2recnum0 names, a new one the first time it has lines.
    ''' </summary>
    Public Sub saveInvoice(ByVal prefix As String, ByVal num As Integer)
        Dim endi, rc, n As Integer
        ' Blanking first writes empty fields as spaces.
        IvTopRec0 = Blanked(IvTopRec0)
        For n = 0 To 19
            IvBot10.line0(n) = Blanked(IvBot10.line0(n))
        Next
        For n = 0 To 59
            IvBot20.line0(n) = Blanked(IvBot20.line0(n))
        Next
        ' A header without a second page gets one only if some line from 21 to 80 has a part
        ' number, a name or a nonzero price. Otherwise rc stays 0 and Page2recnum0 is stored as
        ' "0".
        rc = Val(IvTopRec0.Page2recnum0)
        If rc = 0 Then
            For n = 0 To 59
                If Trim(IvBot20.line0(n).partnum0) <> "" Or Trim(IvBot20.line0(n).partname0) <> "" Or Val(IvBot20.line0(n).Sell0) <> 0 Then
                    saveone(prefix & "invbot2.iv4", endi, rc, 23, Ivbot2Ln)
                    Exit For
                End If
            Next
        Else
            saveone(prefix & "invbot2.iv4", endi, rc, 22, Ivbot2Ln)
        End If
        ' The second page is saved before the header, so the header stores whatever record rc
        ' holds after that call.
        IvTopRec0.Page2recnum0 = rc.ToString
        IvTopRec0.IPre0 = prefix
        saveone(prefix & "invtop.iv4", endi, num, 20, IvTopLn)
        saveone(prefix & "invbot.iv4", endi, num, 21, IvbotLn)
    End Sub

    ' Mono's FilePut writes an empty fixed-length string as zero bytes, which Trim keeps when the
    ' record is read back; a field of one space is written as spaces, as the readers expect.
    Private Function Blanked(Of T As Structure)(ByVal rec As T) As T
        ' Boxing once means SetValue changes the boxed copy, which is unboxed on return. Setting
        ' it on the value itself would change only a temporary copy.
        Dim box As ValueType = rec
        ' Only public fields are visited, and strings inside nested arrays are not. For that
        ' reason saveInvoice blanks each line on its own. A Nothing string also equals "" and
        ' becomes " ".
        For Each fld As Reflection.FieldInfo In GetType(T).GetFields()
            If fld.FieldType Is GetType(String) AndAlso CStr(fld.GetValue(box)) = "" Then fld.SetValue(box, " ")
        Next
        Return DirectCast(box, T)
    End Function

    ''' <summary>
    ''' Reads invoice num of book prefix into IvTopRec0, IvBot10 and IvBot20 (its second page, when
    ''' Page2recnum0 names one) and its 80 lines into ivlist0(1 to 80).
    ''' </summary>
    Public Sub loadInvoice(ByVal prefix As String, ByVal num As Integer)
        Dim endi, rc, n As Integer
        cleanInvTop(IvTopRec0)
        For n = 0 To 19
            cleanposbot(IvBot10.line0(n))
        Next
        For n = 0 To 59
            cleanposbot(IvBot20.line0(n))
        Next
        loadone(prefix & "invtop.iv4", endi, num, 20, IvTopLn)
        loadone(prefix & "invbot.iv4", endi, num, 21, IvbotLn)
        rc = Val(IvTopRec0.Page2recnum0)
        ' A Page2recnum0 of 0 or blank reads no second page.
        If rc > 0 Then loadone(prefix & "invbot2.iv4", endi, rc, 22, Ivbot2Ln)
        ' ivlist0 keeps the lines at 1 to 80, and entry 0 is cleared.
        cleanposbot(ivlist0(0))
        For n = 0 To 79
            If n < 20 Then ivlist0(n + 1) = IvBot10.line0(n) Else ivlist0(n + 1) = IvBot20.line0(n - 20)
        Next
    End Sub

    ''' <summary>
    ''' The next till invoice number when sales are not numbered from the book: the number kept in
    ''' record 1 of openname (PosInvNo.fil, records ln long) plus one, stored back and handed out
    ''' in invno; a missing file starts at 1.
    ''' </summary>
    Public Sub loadPosInvNo(ByVal openname As String, ByRef invno As Integer, ByVal ln As Integer)
        Dim endi As Integer
        ' Resetting to 0 first means that if the read leaves the number unchanged, as with a
        ' missing file, numbering starts at 1.
        lastinvNo0.Number0 = 0
        loadone(openname, endi, 1, 29, ln)
        lastinvNo0.Number0 = lastinvNo0.Number0 + 1
        saveone(openname, endi, 1, 29, ln)
        invno = lastinvNo0.Number0
    End Sub

End Module
