' Stores point-of-sale data in fixed-length record files under NetPath. It finds a free slot in a
' memo file and writes the current memo there. It also appends the current invoice header and its
' filled lines to per-computer archive files, and adds a summary row to the day-take file. Callers
' must fill the shared module records (memorec0, PosTop0, posBot0 and the totals) before calling,
' and each append asks loadone for the current record count before saveone writes the next record.
Option Explicit On
Imports System
Imports System.IO
Partial Module rwmod
    ''' <summary>
    ''' Reads the file in blocks of ln characters and takes the first record whose characters 21–22
    ''' parse as zero. If no record is free, it uses one past the end; for example, three full
    ''' records give endi = 4 and rcnum = 4.
    ''' </summary>
    Public Sub FindEmptyMemoRecAndSave(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)

Dim tries As Integer
Dim stream0 As FileStream
Dim read As StreamReader
Dim i As Integer
tries = 0
TRYAGAIN:
On Error GoTo OpenErr
    endi = 1
    Dim f0 As FileInfo = New FileInfo(NetPath & openname)
    If Not (f0.Exists) Then
        rcnum = 1
    Else
        stream0 = New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        ' Integer division ignores any partial record left at the end of the file.
        endi = Val(stream0.Length) \ ln
        read = New StreamReader(stream0)
        Dim line As Char() = New Char(ln) {}
        rcnum = 0
        For i = 1 To endi
            read.ReadBlock(line, 0, ln)
            If Val(Mid(New String(line), 21, 2)) = 0 Then
                rcnum = i
                Exit For
            End If
        Next
        If rcnum = 0 Then
            endi = endi + 1
            rcnum = endi
        End If
        If endi > 450 Then
            MsgBox("Memo list will be full soon please delete old Memos to make more room!", MsgBoxStyle.Critical)
        End If
        read = Nothing
        stream0.Close()
    End If
    ' Reopens the file with an exclusive lock and reads the chosen slot again, because another
    ' station may have taken it after the scan. If From0 is no longer zero, it jumps back and
    ' scans again.
    FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
    FileGet(1, mtemprec0, rcnum)
    If Val(mtemprec0.From0) = 0 Then
        memorec0.Recnum0 = rcnum.ToString
        FilePut(1, memorec0, rcnum)
        ' After the memo is written, memotag0 in record 1 is set to "1".
        FileGet(1, mtemprec0, 1)
        mtemprec0.memotag0 = "1"
        FilePut(1, mtemprec0, 1)
        FileClose(1)
    Else
        FileClose(1)
        GoTo TRYAGAIN
    End If
Exit Sub
OpenErr:
    ' Errors 70 and 75 are treated as a locked file. The code waits one second and retries the
    ' failed statement, then asks the user after six tries.
    If Err.Number = 70 Or Err.Number = 75 Then
        System.Threading.Thread.Sleep(1000)
        tries = tries + 1
        If tries = 6 Then
            If MsgBox(NetPath & openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then
                tries = 0
                Resume
            End If
        Else
            Resume
        End If
    End If
    ' Any other error, or Cancel, closes both handles, reports the error and leaves endi at 0.
    read = Nothing
    If Not stream0 Is Nothing Then stream0.Close()
    FileClose(1)
    MsgBox(NetPath & openname & Str(i) & " Record could not be loaded " & Err.Description)

    endi = Nothing
    Exit Sub
End Sub
''' <summary>
''' Appends the header at the next record after the count from loadone. For a loaded invoice, the
''' total is paidamt, and when paidamt is below temptot the tax is scaled with GettaxonsubF.
''' </summary>
Sub saveArchive(ByVal namefil As String, ByVal newday As String)
    Dim botpos As Integer
    Dim toppos As Integer, i As Integer
    Dim arcstring As String, topstring As String, botstring As String

    topstring = namefil & "-top" & computer & ".arc"
    loadone(topstring, toppos, 0, 0, PosTopLn)
    toppos = toppos + 1
    PosTopArch0 = PosTop0
    PosTopArch0.recordnum0 = toppos.ToString
    If PosTopArch0.loadedInv0 = "1" Then
        PosTopArch0.total0 = paidamt
        If paidamt < temptot Then
            PosTopArch0.tottax0 = GettaxonsubF(paidamt, temptot, Val(PosTop0.tottax0))
        End If
    Else
        PosTopArch0.total0 = temptot
    End If
    PosTopArch0.day0 = newday
    PosTopArch0.partpaid0 = tendedtot
    ' Stores the staff member as a 1-based index, so no selection (-1) gives 0.
    PosTopArch0.Staff0 = (pointForm.salesCombo.SelectedIndex + 1)
    arcstring = (namefil & "-top" & computer & ".arc")
    saveone(arcstring, 0, toppos, 30, PosTopLn)

    botstring = (namefil & "-bot" & computer & ".arc")
    loadone(botstring, botpos, 0, 0, poslineLn)

    ' Checks all 80 line slots and saves each one that has a name or a nonzero sell price. Each
    ' saved line gets the next bot record and is linked to the header through toppos. "- CASH OUT
    ' -" part numbers are blanked, and others are padded to 15 characters.
    For i = 0 To 79

        If (Trim(posBot0.posItem0(i).partname0) <> "") Or (Val(posBot0.posItem0(i).Sell0) <> 0) Then
            botpos = botpos + 1
            If Trim(posBot0.posItem0(i).partnum0) = "- CASH OUT -" Then
                posBot0.posItem0(i).partnum0 = " "
            Else
                posBot0.posItem0(i).partnum0 = Trim(posBot0.posItem0(i).partnum0).PadRight(15)
            End If
            posBot0.posItem0(i).posInvRecnum0 = toppos.ToString
            lastposline0 = posBot0.posItem0(i)
            arcstring = (namefil & "-bot" & computer & ".arc")
            saveone(arcstring, 0, botpos, 14, poslineLn)
        End If
    Next
End Sub

Public Sub saveDayTake(ByVal dinvtype As String)

    DaysTake0.day0 = PosTop0.day0
    DaysTake0.Name0 = PosTop0.Name0 & " "
    DaysTake0.Stat0 = dinvtype
    ' For a loaded invoice, only paidamt is counted, and cost is the total minus the tax.
    If PosTop0.loadedInv0 = "1" Then
        DaysTake0.invoiceNo0 = Trim(PosTop0.invoiceNo0) & " # "
        If paidamt < temptot Then
            DaysTake0.tottax0 = GettaxonsubF(paidamt, Val(PosTop0.total0), Val(PosTop0.tottax0)).ToString
        Else
            DaysTake0.tottax0 = PosTop0.tottax0 & " "
        End If
        DaysTake0.total0 = paidamt.ToString
        DaysTake0.cost0 = (Val(DaysTake0.total0) - Val(DaysTake0.tottax0)).ToString & " "
    Else
        DaysTake0.invoiceNo0 = PosTop0.invoiceNo0 & " "
        DaysTake0.tottax0 = PosTop0.tottax0 & " "
        DaysTake0.total0 = PosTop0.total0 & " "
        DaysTake0.cost0 = PosTop0.cost0 & " "
    End If
    DaysTake0.cashout0 = PosTop0.cashout0 & " "
    DaysTake0.cash0 = PosTop0.cash0 & " "
    DaysTake0.Cheque0 = PosTop0.Cheque0 & " "
    DaysTake0.card10 = PosTop0.card10 & " "
    DaysTake0.card20 = PosTop0.card20 & " "
    DaysTake0.card30 = PosTop0.card30 & " "
    DaysTake0.card40 = PosTop0.card40 & " "
    DaysTake0.card50 = PosTop0.card50 & " "
    DaysTake0.eftpos0 = PosTop0.eftpos0 & " "

    ' Paid ("P") and loaded invoices owe nothing on account. Other invoices owe the total minus
    ' the part already paid.
    If PosTop0.Stat0 = "P" Or PosTop0.loadedInv0 = "1" Then
        DaysTake0.onAccount0 = "0"
    Else
        DaysTake0.onAccount0 = (Val(PosTop0.total0) - Val(PosTop0.partpaid0).ToString) & " "
    End If
    DaysTake0.chequeNo0 = PosTop0.chequeNo0 & " "
    loadone("DayTake" & computer & ".pos", DayTaketop, 0, 0, DayTakeLn)
    DayTaketop = DayTaketop + 1
    saveone("DayTake" & computer & ".pos", 0, DayTaketop, 18, DayTakeLn)

End Sub
End Module
