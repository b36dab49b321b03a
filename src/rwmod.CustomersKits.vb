' Reads fixed-length customer and kit build-list records from files into global arrays, updates
' stock counts when kits are built, and sets the NetPath folder that every file name here is
' joined to. Loadcust and Loadbuild work the same way. Each first opens its file with FileOpen
' under a read/write lock to count records from the length, then closes it. Each then rereads the
' file through a shared FileStream and slices every record by character position. Both retry on
' lock errors with the same handler. Buildmore relies on Loadbuild filling PartBuild0 and on part0
' already holding the stock records.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO

Partial Module rwmod


    ''' <summary>
    ''' Fills custaray0 from a file of ln-character records and sets endi to the record count. The
    ''' array gets 500 spare slots past endi.
    ''' </summary>
    Public Sub Loadcust(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)

        Dim sr As System.IO.StreamReader
        Dim i As Integer
        Dim s As String
        Dim S2() As Char
        Dim X As Integer
        Dim fss As FileStream
        On Error GoTo errorHandler
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        ' LOF divided by ln, rounded to the nearest whole number by Format "0": 5000 bytes with ln
        ' 500 gives 10.
        endi = CInt(Format(LOF(2) / ln, "0"))
        ' Fewer than two records starts a customer list in memory only, with record 1 as the
        ' cash-sale entry. Nothing is written to disk here.
        If endi < 2 Then
            FileClose(2)
            ReDim custaray0(endi + 500)
            ReDim custtemparay0(endi + 500)
            ClearcustRecord()
            custrec0.custnum0 = "1"
            custrec0.name0 = "** Cash Sale **"
            custrec0.rate0 = "R"
            custaray0(1) = custrec0
            MsgBox("Starting a new customer file", MsgBoxStyle.Information + MsgBoxStyle.SystemModal, "Invoicing")
            endi = 1
            Exit Sub
        End If

        FileClose(2)
        endi = 1
        fss = New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        ' Integer division drops a trailing partial record: 5250 bytes with ln 500 still gives 10.
        endi = Val(fss.Length) \ ln
        sr = New StreamReader(fss)

        ReDim custaray0(endi + 500)
        ReDim custtemparay0(endi + 500)

        ReDim S2(ln)
        For i = 1 To endi
            ' Each pass reads the next ln characters, so record i is the i-th block in the file.
            sr.ReadBlock(S2, 0, ln)
            s = S2
            ' The customer number comes from the record's position, not from the file, whose first
            ' five characters are skipped: record 7 becomes "00007".
            custaray0(i).custnum0 = Trim(Format(i, "00000"))
            ' Offsets are 1-based and each field starts where the last one ended: the name takes
            ' characters 6 to 45, so first0 starts at 46.
            custaray0(i).name0 = Mid(s, 6, 40)
            custaray0(i).first0 = Mid(s, 46, 15)
            custaray0(i).contact0 = Mid(s, 61, 30)

            custaray0(i).add0 = Mid(s, 91, 40)
            custaray0(i).city0 = Mid(s, 131, 30)
            custaray0(i).post0 = Mid(s, 161, 8)
            custaray0(i).ph0 = Mid(s, 169, 14)
            custaray0(i).fax0 = Mid(s, 183, 14)
            custaray0(i).MOB0 = Mid(s, 197, 14)
            custaray0(i).term0 = Mid(s, 211, 2)
            custaray0(i).spare10 = Mid(s, 213, 16)
            custaray0(i).code0 = Mid(s, 229, 16)
            custaray0(i).pointYN0 = Mid(s, 245, 1)
            custaray0(i).pointBAL0 = Mid(s, 246, 14)
            custaray0(i).lastinv0 = Mid(s, 260, 6)
            custaray0(i).lastdate0 = Mid(s, 266, 10)
            custaray0(i).rate0 = Mid(s, 276, 1)
            custaray0(i).md0 = Mid(s, 277, 1)
            custaray0(i).credact0 = Mid(s, 278, 15)
            custaray0(i).taxnum0 = Mid(s, 293, 14)
            custaray0(i).serday0 = Mid(s, 307, 3)
            custaray0(i).email0 = Mid(s, 310, 48)
            custaray0(i).LINK0 = Mid(s, 358, 5)
            custaray0(i).add2Tag0 = Mid(s, 363, 1)
            custaray0(i).Dadd0 = Mid(s, 364, 40)
            custaray0(i).Dcity0 = Mid(s, 404, 30)
            custaray0(i).Dpost0 = Mid(s, 434, 8)
            custaray0(i).locktag0 = Mid(s, 442, 1)
            custaray0(i).doc0 = Mid(s, 443, 1)
            custaray0(i).ccat0 = Mid(s, 444, 3)
            custaray0(i).ActToPay0 = Mid(s, 447, 1)
            custaray0(i).ActType0 = Mid(s, 448, 1)
            custaray0(i).spare0 = Mid(s, 449, 15)


            ' chTag0 is not stored in the file, so every loaded record starts unmarked.
            custaray0(i).chTag0 = " "
        Next i

        ' Record 1 is replaced by the cash-sale entry whatever the file holds there.
        ClearcustRecord()
        custrec0.name0 = "** Cash Sale **"
        custrec0.rate0 = "R"
        custrec0.custnum0 = Trim(Format(1, "00000"))
        custaray0(1) = custrec0
        sr = Nothing
        fss.Close()

        Exit Sub

errorHandler:
        ' Errors 70 and 75 mean the file is locked; wait one second and Resume retries the failing
        ' statement. Every sixth failure asks the user, and the others retry silently.
        If Err.Number = 70 Or Err.Number = 75 Then
            Threading.Thread.Sleep(1000)
            X += 1
            If X = 6 Then
                ' Retry resets the count and retries the statement; Cancel falls through to the
                ' cleanup below.
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), vbSystemModal + vbRetryCancel, "File locked") = vbRetry Then X = 0 : Resume
            Else
                Resume
            End If
        End If

        ' Any other error, or Cancel, closes both handles, reports the index i reached and returns
        ' endi 0.
        sr = Nothing
        If Not fss Is Nothing Then fss.Close()

        FileClose(2)
        MsgBox(openname & Str(i) & " Record could not be loaded " & Err.Description)
        endi = 0
    End Sub

    ''' <summary>
    ''' Fills PartBuild0 from ln-character records, keeping only rows with a nonblank part number.
    ''' endi ends as the number of rows kept. A missing file gives endi 0 and 100 empty slots.
    ''' </summary>
    Sub Loadbuild(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)

        Dim sr As System.IO.StreamReader
        Dim i As Integer
        Dim S2() As Char
        Dim ii As Integer
        Dim X As Integer
        Dim fss As FileStream

        On Error GoTo errorHandler
        If Not File.Exists(NetPath & openname) Then
            endi = 0
            ReDim PartBuild0(endi + 100)
            Exit Sub
        End If
        FileOpen(2, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
        endi = CInt(Format(LOF(2) / ln, "0"))
        If endi = 0 Then
            FileClose(2)
            ' A zero-length file is deleted, so the next call takes the File.Exists branch
            ' instead.
            If FileLen(NetPath & openname) = 0 Then Kill(NetPath & openname)
            ReDim PartBuild0(endi + 100)
            Exit Sub
        End If

        FileClose(2)
        endi = 1
        fss = New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
        endi = Val(fss.Length) \ ln
        sr = New StreamReader(fss)
        ReDim PartBuild0(endi + 100)
        ii = 0
        ReDim S2(ln)
        For i = 1 To endi

            sr.ReadBlock(S2, 0, ln)
            ' ii advances only for kept rows, so PartBuild0 has no gaps. If record 3 is blank,
            ' record 4 lands in slot 3 while its recBnum0 stays "00004".
            If Trim(Mid(S2, 6, 15)) <> "" Then   'if catlogue item number then Else there is no data in part number field so dont add data to array
                ii += 1


                PartBuild0(ii).Partfilenum0 = Mid(S2, 92, 5)
                ' Characters 92 to 96 hold the stock record number, which indexes part0.
                J = Val(PartBuild0(ii).Partfilenum0)
                PartBuild0(ii).recBnum0 = Trim(Format(i, "00000"))
                PartBuild0(ii).partnum0 = Mid(S2, 6, 15)
                PartBuild0(ii).catalogNum0 = Mid(S2, 21, 20)
                PartBuild0(ii).partname0 = Mid(S2, 41, 45)
                PartBuild0(ii).PartQty0 = Mid(S2, 86, 6)

                ' The comparison trims and ignores case. On a mismatch the row is kept, with "*"
                ' prefixed to its name.
                If UCase(Trim(PartBuild0(ii).partnum0)) <> UCase(Trim(part0(J).partnum0)) Then
                    MsgBox(Trim(PartBuild0(ii).partnum0) & " has been changed or deleled in the main file" & Chr(13) & "See Build items shown in red.", vbExclamation, " BUILD ITEM MISSING ")
                    PartBuild0(ii).partname0 = "*" & PartBuild0(ii).partname0
                Else
                    ' On a match, number, catalog number and name are refreshed from part0. The
                    ' quantity stays as read from the build file.
                    PartBuild0(ii).partnum0 = part0(J).partnum0
                    PartBuild0(ii).catalogNum0 = part0(J).catalogNum0
                    PartBuild0(ii).partname0 = part0(J).partname0

                End If
            End If
        Next i

        sr = Nothing
        endi = ii
        fss.Close()

        Exit Sub
errorHandler:
        If Err.Number = 70 Or Err.Number = 75 Then 'Permission denied' File in use
            Threading.Thread.Sleep(1000)
            X += 1
            If X = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), vbSystemModal + vbRetryCancel, "File locked") = vbRetry Then X = 0 : Resume
            Else
                Resume
            End If
        End If


        sr = Nothing
        If Not fss Is Nothing Then fss.Close()
        FileClose(2)
        MsgBox(openname & Str(i) & " Record could not be loaded " & Err.Description)
        endi = 0

    End Sub

    ''' <summary>
    ''' Builds q more of the kit in partrec0, as its build list says (Loadbuild reads the list from
    ''' the stock file's name, the kit's record number and ".bld", "Stock5.bld" for record 5 of
    ''' Stock.Pbf): each build item's stock in the stock file drops by q times its quantity in the
    ''' list, and the kit's stock rises by q. An item Loadbuild marked with "*" no longer matches its
    ''' record and is left alone. partrec0 is the kit again afterwards.
    ''' </summary>
    Public Sub Buildmore(ByVal q As Decimal)
        ' A copy of the kit is kept because each loadone below overwrites partrec0.
        Dim kit As PartRec = partrec0
        Dim kitrec As Integer = Val(kit.recordNum0)
        Dim endi As Integer
        Dim stockEndi As Integer
        Dim rec As Integer
        Dim b As Integer

        Loadbuild(FILENAME & kitrec & ".bld", endi, buildln)
        For b = 1 To endi
            If Mid(PartBuild0(b).partname0, 1, 1) <> "*" Then
                rec = Val(PartBuild0(b).Partfilenum0)
                loadone(FILENAME & ".Pbf", stockEndi, rec, 1, 416)
                ' Stock is held as text and parsed with Val: stock 20, q 3 and quantity 2 give 20
                ' - 6 = 14.
                partrec0.Stock0 = (Val(partrec0.Stock0) - q * Val(PartBuild0(b).PartQty0)).ToString
                saveone(FILENAME & ".Pbf", stockEndi, rec, 1, 416)
                ' part0 is updated too, so the in-memory list matches the record just saved.
                part0(rec) = partrec0
            End If
        Next b
        ' The kit is reread from the file, so the increase applies to the stored stock value
        ' rather than the copy in kit.
        loadone(FILENAME & ".Pbf", stockEndi, kitrec, 1, 416)
        partrec0.Stock0 = (Val(partrec0.Stock0) + q).ToString
        saveone(FILENAME & ".Pbf", stockEndi, kitrec, 1, 416)
        ' Only Stock0 is carried back into the copy; the kit's other fields are restored as they
        ' were before the call.
        kit.Stock0 = partrec0.Stock0
        partrec0 = kit
    End Sub

    ''' <summary>
    ''' Accepts the folder only if catnames.fil exists in it. Otherwise NetPath is cleared and
    ''' control runs on into errorHandler, as if an error had been raised.
    ''' </summary>
    Sub LoadNetPath(ByVal pathnew As String)


        Dim FINDFIL As System.IO.FileInfo

        On Error GoTo errorHandler
        pathnew = Trim(pathnew)
        ' Add a trailing separator so file names can be appended; "S:\Data" becomes "S:\Data\".
        If Right(pathnew, 1) <> IO.Path.DirectorySeparatorChar Then pathnew = pathnew + IO.Path.DirectorySeparatorChar
        FINDFIL = New System.IO.FileInfo(pathnew & "catnames.fil")
        If Not FINDFIL.Exists = True Then
            NetPath = ""
        Else
            NetPath = pathnew
            If Trim(NetPath) = "" Then NetPath = CurDir() & IO.Path.DirectorySeparatorChar
            Exit Sub
        End If
errorHandler:
        ' Reset closes every file opened with FileOpen before the prompt.
        Reset()
        ' Answering No ends the whole program with End. Yes falls back to the current directory
        ' plus a separator.
        If MsgBox(NetPath & Chr(13) & "Files were not found or Network not found. " & Chr(13) & "Press YES to fix or change" & Chr(13) & "Press NO to exit", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.SystemModal, "Invalid Path or Network Path") <> MsgBoxResult.Yes Then End
        MsgBox("Network path has been set but not saved to the Bizz Wizz Folder " & Chr(13) & CurDir() & Chr(13) & "PLEASE Check Company Setups.", MsgBoxStyle.Critical + MsgBoxStyle.SystemModal)
        NetPath = CurDir() & IO.Path.DirectorySeparatorChar
        Exit Sub
    End Sub

End Module
