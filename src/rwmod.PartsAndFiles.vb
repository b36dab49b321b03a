' Reads and writes the program's fixed-length record files under NetPath. LOADpartFile slices each
' part record into part0 by column position. LOADFile fills the category, user, deposit or bank
' arrays, writing default records first when a category, bank or user file is too short.
' Savenewcust claims a blank customer slot or appends one, and AdjustStockAndSales moves a sale
' line through loadone and saveone. The three routines with handlers retry errors 70 and 75 once a
' second, then ask the user after six tries.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Threading

Partial Module rwmod

    ''' <summary>
    ''' Loads every whole record of the part file into part0 and returns the count in endi, or 0
    ''' when there is nothing to load.
    ''' </summary>
    Public Sub LOADpartFile(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        'gets the part records in the file
        Dim recCount As Integer
        Dim dataread As String
        Dim strFile As System.IO.FileStream
        Dim reader As System.IO.StreamReader
        Dim arrCharData() As Char
        Dim cnt As Integer
        Dim r As Integer

        cnt = 0

        On Error GoTo hell

        ' A missing file is not an error: the arrays are sized with slots 0 to 500 and left empty.
        If Not File.Exists(NetPath & openname) Then
            endi = 0
            ReDim part0(500)
            ReDim parttemp0(500)
            Exit Sub
        End If
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' Format rounds the record count rather than truncating. For example, 832 bytes with ln
        ' 416 gives 2, while a 100 byte file gives 0.24, which formats as "0".
        endi = Format((LOF(2) / ln), "0")   ' NUMBER OF RECORDS IN FILE
        If endi = 0 Then
            FileClose(2)
            ' Only a truly empty file is deleted; a short, non-empty file is left on disk and
            ' still loads nothing.
            If FileLen(NetPath & openname) = 0 Then
                Kill(NetPath & openname)
            End If
            ReDim part0(500)
            ReDim parttemp0(500)
            Exit Sub
        End If
        FileClose(2)

        endi = 1 ' set to load at least 1 record
        strFile = New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        ' Integer division drops a partial trailing record, so 900 bytes with ln 416 loads 2
        ' records.
        recCount = Val(strFile.Length) \ ln ' NUMBER OF RECORDS IN FILE
        ' The 500 spare slots leave room beyond the loaded records, and slot 0 stays unused
        ' because records start at 1.
        ReDim part0(recCount + 500)     ' FROM PART FILE
        ReDim parttemp0(recCount + 500) ' STOCK ITEM DESCRIPTION EG NAILS 8" 3kg BOX
        reader = New StreamReader(strFile)

        ReDim arrCharData(ln)
        For r = 1 To recCount
            ' Each ReadBlock takes the next ln characters, so records are read in file order and r
            ' matches the record's position.
            reader.ReadBlock(arrCharData, 0, ln)
            dataread = New String(arrCharData)

            ' The record number comes from the loop counter, and the record's first five columns
            ' are never read.
            part0(r).recordNum0 = Trim$(Format(r, "####0"))
            part0(r).groupNam0 = Mid$(dataread, 6, 15)
            part0(r).partnum0 = Mid$(dataread, 21, 15)
            part0(r).partname0 = Mid$(dataread, 36, 45)
            part0(r).catalogNum0 = Mid$(dataread, 81, 20)
            part0(r).LinkPartNum0 = Mid$(dataread, 101, 15)
            part0(r).LinkPartQut0 = Mid$(dataread, 116, 6)
            part0(r).LinkPartrecnum0 = Mid$(dataread, 122, 5)
            part0(r).minstk0 = Mid$(dataread, 127, 1)
            part0(r).Points0 = Mid$(dataread, 128, 1)
            part0(r).Musthave0 = Mid$(dataread, 129, 1)
            part0(r).Build0 = Mid$(dataread, 130, 1)
            part0(r).AskQut0 = Mid$(dataread, 131, 1)
            part0(r).AskPrice0 = Mid$(dataread, 132, 1)
            part0(r).AskDiscount0 = Mid$(dataread, 133, 1)
            part0(r).AskCostAt0 = Mid$(dataread, 134, 1)
            part0(r).buy0 = Mid$(dataread, 135, 10)
            part0(r).cost0 = Mid$(dataread, 145, 10)
            part0(r).tax0 = Mid$(dataread, 155, 4)
            part0(r).wholeSale0 = Mid$(dataread, 159, 10)
            part0(r).Bulk0 = Mid$(dataread, 169, 10)
            part0(r).Trade0 = Mid$(dataread, 179, 10)
            ' Retail is normalised through Val, so "12.5" becomes "00012.50" and 3.14159 becomes
            ' "00003.1416".
            part0(r).Retail0 = Format$(Val(Mid$(dataread, 189, 10)), "00000.00##")
            part0(r).RollBackCode0 = Mid$(dataread, 199, 3)
            part0(r).RBPoints0 = Mid$(dataread, 202, 1)
            part0(r).buy20 = Mid$(dataread, 203, 10)
            part0(r).cost20 = Mid$(dataread, 213, 10)
            part0(r).wholeSale20 = Mid$(dataread, 223, 10)
            part0(r).bulk20 = Mid$(dataread, 233, 10)
            part0(r).Trade20 = Mid$(dataread, 243, 10)
            part0(r).Retail20 = Mid$(dataread, 253, 10)
            part0(r).PerPack0 = Mid$(dataread, 263, 6)
            part0(r).NormHeld0 = Mid$(dataread, 269, 6)
            part0(r).ReOrderAt0 = Mid$(dataread, 275, 6)
            part0(r).Stock0 = Mid$(dataread, 281, 8)
            part0(r).OnOrder0 = Mid$(dataread, 289, 6)
            part0(r).PartDate0 = Mid$(dataread, 295, 5)
            part0(r).SuppAct0 = Mid$(dataread, 300, 5)
            part0(r).AddValInStock0 = Mid$(dataread, 305, 1)
            part0(r).TaxBeforMarkup0 = Mid$(dataread, 306, 1)
            part0(r).categoryNum0 = Mid$(dataread, 307, 3)
            part0(r).TempTag0 = Mid$(dataread, 310, 1)
            part0(r).NoPrint0 = Mid$(dataread, 311, 1)
            part0(r).Documents0 = Mid$(dataread, 312, 1)
            part0(r).partpict0 = Mid$(dataread, 313, 35)
            part0(r).bin0 = Mid$(dataread, 348, 6)
            part0(r).Hire0 = Mid$(dataread, 354, 1)
            part0(r).backord0 = Mid$(dataread, 355, 6)
            part0(r).oldStock0 = Mid$(dataread, 361, 6)
            part0(r).partnote0 = Mid$(dataread, 367, 50)
        Next r
        reader = Nothing
        strFile.Close()

        ' endi only takes the real count after every record has been sliced; any failure on the
        ' way leaves it 0 through the handler.
        endi = recCount

        Exit Sub
hell:
        ' Resume runs the failing statement again. After six one-second waits the user chooses:
        ' Retry resets the count, and Cancel falls through to the cleanup below.
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then cnt = 0 : Resume
            Else
                Resume
            End If
        End If
        reader = Nothing
        If strFile IsNot Nothing Then
            strFile.Close()
        End If
        FileClose(2)
        MsgBox("A Stock book has not been Selected " & openname & Str(r) & "OR a Record could not be loaded " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Moves a sale line's stock and sales: the part's stock in its stock file (FileName0 plus
    ''' ".Pbf", record recordNum0) drops by the line's quantity, times linkQty0 for a linked part, and
    ''' that quantity and the line's value (Sell0 times its quantity) go on month mon of the part's
    ''' record in that year's sales file (FileName0, the year, ".sal"). back = 1 puts the line
    ''' back, as abort and the edits do with a line's old state. A line with no file or record
    ''' (typed in, an adjustment) moves nothing. mode and code are 0 and "N" at every call in the
    ''' till, which asks for no other move than this. partrec0 is kept.
    ''' </summary>
    Public Sub AdjustStockAndSales(ByVal mode As Integer, ByVal line As PosLine, ByVal code As String, ByVal mon As Integer, ByVal year As Integer, ByVal back As Integer)
        ' loadone replaces partrec0, so the caller's copy is held here and put back at the end.
        Dim keep As PartRec = partrec0
        Dim rec As Integer = Val(line.recordNum0)
        Dim endi As Integer
        Dim stockQty As Decimal
        Dim saleQty As Decimal
        Dim m As Integer

        If Trim(line.FileName0) = "" Or rec < 1 Then Exit Sub
        saleQty = Val(line.Qty0)
        stockQty = saleQty
        ' For a linked part, 3 sold with linkQty0 12 takes 36 off stock.
        If Val(line.linkQty0) <> 0 Then stockQty = saleQty * Val(line.linkQty0)
        If back = 1 Then
            saleQty = -saleQty
            stockQty = -stockQty
        End If

        loadone(Trim(line.FileName0) & ".Pbf", endi, rec, 1, 416)
        ' The stock is only changed when loadone reports the record exists. A record number past
        ' the end of the file skips the stock move but still records the sale.
        If endi >= rec Then
            partrec0.Stock0 = (Val(partrec0.Stock0) - stockQty).ToString
            saveone(Trim(line.FileName0) & ".Pbf", endi, rec, 1, 416)
        End If

        Dim saleFile As String = Trim(line.FileName0) & year & ".sal"
        ' The month array is cleared before loading, so stale months from an earlier part cannot
        ' carry over.
        ReDim salefileRec0.salesmonth0(11)
        loadone(saleFile, endi, rec, 24, 264)
        ' A part's first sale of the year starts its record at nothing sold.
        If endi < rec Then
            For m = 0 To 11
                salefileRec0.salesmonth0(m).qty0 = "0"
                salefileRec0.salesmonth0(m).value0 = "0"
            Next m
        End If
        ' The sales quantity uses the linked stock quantity, while the value uses the sold
        ' quantity. With 3 sold, linkQty0 12 and Sell0 5.00, the month gains 36 and 15.00. mon
        ' must be 1 to 12; there is no handler here, so an out-of-range month raises to the
        ' caller.
        salefileRec0.salesmonth0(mon - 1).qty0 = (Val(salefileRec0.salesmonth0(mon - 1).qty0) + stockQty).ToString
        salefileRec0.salesmonth0(mon - 1).value0 = Format(Val(salefileRec0.salesmonth0(mon - 1).value0) + saleQty * Val(line.Sell0), "0.00")
        saveone(saleFile, endi, rec, 24, 264)
        partrec0 = keep
    End Sub

    ''' <summary>
    ''' typ selects the file: 2 categories, 4 users (opened at the path as given, not under
    ''' NetPath), 7 deposits and 8 banks. Any other typ opens and closes the file and loads nothing.
    ''' </summary>
    Public Sub LOADFile(ByVal openname As String, ByRef endi As Integer, ByVal typ As Integer, ByVal ln As Integer)
        ' gets records from files except dcf customer document
        Dim cnt As Integer

        cnt = 0
        On Error GoTo hell

        endi = 1 ' set to open at least 1 record
        If typ = 4 Then
            FileOpen(1, openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        Else
            FileOpen(1, NetPath & openname, OpenMode.Random, OpenAccess.ReadWrite, OpenShare.LockReadWrite, ln)
        End If

        endi = Format((LOF(1) / ln), "0")
        ' A category file with fewer than 150 records is rewritten with 150 placeholder records.
        ' Those records stay in cat0 and the routine returns at once, with endi still holding the
        ' old short count.
        If typ = 2 And endi < 150 Then  ' CREATE CATEGORY FILE
            For I = 1 To 150
                cat0(I).catrec0 = Right("000" & Trim$(Str(I)), 3)
                cat0(I).catnam0 = "XXX" & Space(22)
                cat0(I).catgroup0 = "2"
                cat0(I).catper0 = "  0"
                cat0(I).Field10 = "   "
                cat0(I).Field20 = "   "
                cat0(I).Field30 = "   "
                cat0(I).Field40 = "   "
                cat0(I).tag0 = "0"
                FilePut(1, cat0(I), I)
            Next I
            FileClose(1)
            Exit Sub
        End If
        ' Bank files are seeded the same way with 20 records, again returning without reading and
        ' with the short count in endi.
        If typ = 8 And endi < 20 Then
            For I = 1 To 20
                bank0(I).bankname0 = "Bank"
                bank0(I).banklastchq0 = "0 "
                bank0(I).bankactnum0 = "0"
                bank0(I).reconlock0 = "0"
                bank0(I).bankspare0 = " "
                bank0(I).Expiry0 = " "
                bank0(I).cardname0 = " "
                FilePut(1, bank0(I), I)
            Next I
            FileClose(1)
            Exit Sub
        End If
        If typ = 4 Then
            ' An empty user file gets 50 blank users, but endi stays 0 so the read loop is skipped
            ' and User0 holds the blanks. Any other user file is read as exactly 50 records.
            If endi = 0 Then
                For I = 1 To 50
                    User0(I).userNum0 = Format$(I, "00")
                    User0(I).username0 = Space(14)
                    User0(I).userEmail0 = Space(50)
                    User0(I).userpin0 = Space(4)
                    FilePut(1, User0(I), I)
                Next I ' set up dummy user records
            Else
                endi = 50
            End If
        End If
        For I = 1 To endi
            If typ = 2 Then
                FileGet(1, cat0(I), I)
            End If
            If typ = 4 Then
                FileGet(1, User0(I), I)
            End If
            If typ = 7 Then
                FileGet(1, deposit0(I), I)
            End If
            If typ = 8 Then
                FileGet(1, bank0(I), I)
            End If
        Next I
        FileClose(1)
        Exit Sub
hell:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then cnt = 0 : Resume
            Else
                Resume
            End If
        End If
        FileClose(1)
        ' The message shows the loop counter at the failure, which tells which record could not be
        ' read.
        MsgBox(openname & Str(I) & " Record could not be loaded " & Str(Err.Number) & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Finds or makes a customer slot, writes a "NEW NAME" record there and returns its number in
    ''' rcnum.
    ''' </summary>
    Public Sub Savenewcust(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal ln As Integer)
        Dim cnt As Integer
        Dim custno As Integer

        cnt = 0
        On Error GoTo hell

        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)

        endi = Format((LOF(1) / ln), "0")   ' NUMBER OF RECORDS IN FILE
        rcnum = 0
        ' The search starts at record 2, so record 1 is never handed out.
        For custno = 2 To endi
            ' The slot must be blank in the cached custaray0 and on disk. The disk is only read
            ' when the cache shows blank, catching slots taken by another station since loading.
            If Trim$(custaray0(custno).name0) = "" Then
                FileGet(1, CHECKcust0, custno)
                If Trim$(CHECKcust0.name0) = "" Then
                    rcnum = custno
                    Exit For
                End If
            End If
        Next custno
        If rcnum = 0 Then   ' none found
            ' An empty file is treated as holding one record, so its first customer goes to record
            ' 2. A 5-record file with no blanks gets record 6.
            If endi = 0 Then
                endi = 1
            End If
            rcnum = endi + 1 ' put into next record number
            endi = endi + 1
            ' When the file is full the handle is closed and endi 0 signals failure. rcnum has
            ' already been set, so callers must check endi.
            If endi > 20000 Then
                MsgBox("Customer & Suppliers File is FULL 20000 only")
                FileClose(1)
                endi = 0
                Exit Sub
            End If
        End If
        ClearcustRecord()
        ' The number is padded to five digits, so slot 42 becomes "00042".
        custrec0.custnum0 = Trim$(Format$(rcnum, "00000"))
        custrec0.name0 = "NEW NAME"
        ' Writing to both the cache and the file keeps a later call from offering the same slot
        ' again.
        custaray0(rcnum) = custrec0
        FilePut(1, custrec0, rcnum)
        FileClose(1)
        Exit Sub
hell:
        If Err.Number = 70 Or Err.Number = 75 Then
            Thread.Sleep(1000)
            cnt += 1
            If cnt = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel Or MsgBoxStyle.SystemModal, "File locked") = MsgBoxResult.Retry Then cnt = 0 : Resume
            Else
                Resume
            End If
        End If
        ' After a non-lock error or a cancelled retry, endi is set to 0 so the caller sees that
        ' nothing was saved.
        FileClose(1)
        endi = 0
        MsgBox(openname & " Save New Cust Record could not be saved " & Str(Err.Number) & " - " & Err.Description)
    End Sub

End Module
