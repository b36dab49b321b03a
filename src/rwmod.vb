' Reads and writes fixed-length records and whole text files, moving data between disk and shared
' record variables that the rest of the program uses. Each record routine opens file number 1 in
' random mode with the caller's record length, sets endi to the record count, and picks the shared
' variable to transfer by the integer typ. Every routine retries on errors 70 and 75 with a
' one-second pause, and after six tries asks the user to retry or cancel. Because the record
' routines all use file number 1, their calls must not overlap.
Option Strict Off
Option Explicit On

Imports RareFind.DigitalDocumentCreation

Module rwmod
	''' <summary>
	''' A five-character buffer that saveone writes when typ is 0.
	''' </summary>
	<VBFixedString(5)> Public reci0 As String
    ''' <summary>
    ''' ArraySort stores its insortindex argument here.
    ''' </summary>
    Public SortIndex As Integer
    ''' <summary>
    ''' Builds a string key for each element from 0 to last, then sorts arr from start to last in
    ''' step with those keys. Keys compare as text, so "10" sorts before "9". arr needs at least
    ''' last+1 elements.
    ''' </summary>
    Public Sub ArraySort(ByRef arr As Array, ByVal insortindex As Integer, _
                         ByVal start As Integer, ByVal last As Integer)
        SortIndex = insortindex
        Dim sortKeys(last) As String
        Dim I As Integer
        For I = 0 To last
            sortKeys(I) = arr.GetValue(I).ToString

        Next
        ' The length is last-start+1, so start 2 and last 5 sorts four elements.
        Array.Sort(sortKeys, arr, start, last - start + 1, Nothing)

    End Sub
    ''' <summary>
    ''' When rw is 0, reads the whole file under NetPath into textstr. Any other rw overwrites the
    ''' file with textstr.
    ''' </summary>
    Public Sub loadfiletext(ByVal openname As String, ByRef textstr As String, ByVal rw As Integer)

		Dim counter As Integer
		counter = 0
		On Error GoTo errorHandler
        If rw = 0 Then
            textstr = My.Computer.FileSystem.ReadAllText(NetPath & openname)
        Else
            My.Computer.FileSystem.WriteAllText(NetPath & openname, textstr, False)
        End If
        
        Exit Sub
        
errorHandler: 
        ' Errors 70 and 75 are treated as a lock held by someone else. The routine waits, then
        ' Resume runs the failing statement again.
        If Err.Number = 70 Or Err.Number = 75 Then
            Threading.Thread.Sleep(1000)
            counter = counter + 1
            ' On the sixth failure, about six seconds in, the user is asked. Retry restarts the
            ' count, while Cancel falls through to the error message.
            If counter = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.SystemModal Or MsgBoxStyle.RetryCancel, "File locked") = MsgBoxResult.Retry Then
                    counter = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' If a read fails, textstr keeps its earlier value.
        MsgBox(openname & " Record could not be loaded " & Str(Err.Number) & " - " & Err.Description)
    End Sub

	''' <summary>
	''' Uses openname as a full path, without NetPath. Only typ 2, 4 and 30 write anything.
	''' </summary>
	Public Sub saveNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
		
		Dim counter As Integer
		counter = 0
		On Error GoTo errorHandler
		FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
		' The record count is the file length divided by the record length, rounded by Format. For
		' example, 1000 bytes at 128 gives 7.8125, which becomes 8. The count is taken before the
		' write, so a newly appended record is not included.
		endi = Val(Format(LOF(1) / ln, "0"))
		If typ = 2 Then
			FilePut(1, Utilfile0, rcnum)
        End If

		If typ = 4 Then
			' The User0 element is indexed by the same number as the record position.
			FilePut(1, User0(rcnum), rcnum)
		End If
		If typ = 30 Then
			FilePut(1, pupfile0, rcnum)
        End If
        FileClose(1)
		Exit Sub
errorHandler: 
        If Err.Number = 70 Or Err.Number = 75 Then
            Threading.Thread.Sleep(1000)
            counter = counter + 1
            If counter = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.SystemModal Or MsgBoxStyle.RetryCancel, "File locked") = MsgBoxResult.Retry Then
                    counter = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        ' Closes file 1 if it is still open before reporting, and endi is reset so callers see no
        ' records.
        FileClose(1)
		endi = 0
		MsgBox(openname & " Record could not be saved " & Str(Err.Number) & " - " & Err.Description, MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal)
	End Sub
	
    ''' <summary>
    ''' A missing file sets endi to 0 and returns without a message or a read.
    ''' </summary>
    Public Sub loadNoPath(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)

		Dim counter As Integer
		counter = 0
		On Error GoTo errorHandler
        If System.IO.File.Exists(openname) = False Then


            endi = 0
            Exit Sub

        End If
        FileOpen(1, openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
		endi = Val(Format(LOF(1) / ln, "0"))
		
		If typ = 2 Then FileGet(1, Utilfile0, rcnum)

		
		If typ = 4 Then FileGet(1, User0(rcnum), rcnum)

		
		If typ = 30 Then FileGet(1, pupfile0, rcnum)

		
        FileClose(1)
        Exit Sub

errorHandler: 
		If Err.Number = 70 Or Err.Number = 75 Then
			Threading.Thread.Sleep(1000)
			counter = counter + 1
			If counter = 6 Then
				If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.SystemModal Or MsgBoxStyle.RetryCancel, "File locked") = MsgBoxResult.Retry Then
					counter = 0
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
	''' Reads record rcnum from the file under NetPath into the shared variable chosen by typ.
	''' </summary>
	Public Sub loadone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)

		Dim counter As Integer
		counter = 0
		On Error GoTo errorHandler
        If System.IO.File.Exists(NetPath & openname) = False Then
            endi = 0
            Exit Sub

        End If
        FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
		endi = Format(LOF(1) / ln, "0")
        ' With typ 0 nothing is read, and an empty file returns early. Otherwise typ 0 just
        ' reports the count.
        If endi = 0 And typ = 0 Then
            FileClose(1)
            Exit Sub
        End If
		If typ = 1 Then FileGet(1, partrec0, rcnum)
		If typ = 2 Then FileGet(1, cat0(rcnum), rcnum)
		If typ = 3 Then FileGet(1, CATREC0, rcnum)
		If typ = 5 Then FileGet(1, HEAD0(rcnum), rcnum)
		If typ = 6 Then FileGet(1, AllSetup0, rcnum)
		If typ = 7 Then FileGet(1, ivCompSetup0, rcnum)
		If typ = 9 Then FileGet(1, CHECKcust0, rcnum)
		If typ = 10 Then
			' For customer, memo and notes files, record 1 is never read. The variable is cleared
			' or blanked instead.
			If rcnum = 1 Then
				ClearcustRecord()
			Else
				FileGet(1, custrec0, rcnum)
			End If
		End If
		If typ = 11 Then
			If rcnum = 1 Then
				memo0.TextMemo0 = "  "
			Else
				FileGet(1, memo0, rcnum)
			End If
		End If
		If typ = 12 Then
			If rcnum = 1 Then
				notes0.TextNotes0 = "  "
			Else
				FileGet(1, notes0, rcnum)
			End If
		End If
        If typ = 17 Then FileGet(1, posCompSetup0, rcnum)
		If typ = 19 Then FileGet(1, IvToptemp0, rcnum)
		If typ = 20 Then FileGet(1, IvTopRec0, rcnum)
		If typ = 21 Then FileGet(1, IvBot10.line0, rcnum)
		If typ = 22 Then FileGet(1, IvBot20.line0, rcnum)
		If typ = 23 Then FileGet(1, linkpartrec0, rcnum)
		If typ = 24 Then FileGet(1, salefileRec0.salesmonth0, rcnum)
		If typ = 25 Then FileGet(1, Buildrec0, rcnum)
		If typ = 26 Then FileGet(1, pinSetup0, rcnum)
		If typ = 27 Then FileGet(1, posBot0.posItem0, rcnum)
		If typ = 28 Then FileGet(1, PosTop0, rcnum)
		' Typ 29 always reads record 1, whatever rcnum is.
		If typ = 29 Then FileGet(1, lastinvNo0.Number0, 1)

        FileClose(1)
		Exit Sub

errorHandler: 
		If Err.Number = 70 Or Err.Number = 75 Then
			Threading.Thread.Sleep(1000)
			counter = counter + 1
			If counter = 6 Then
				If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.SystemModal Or MsgBoxStyle.RetryCancel, "File locked") = MsgBoxResult.Retry Then
					counter = 0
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
    ''' Writes the shared variable chosen by typ to record rcnum of the file under NetPath. Writing
    ''' past the end extends the file.
    ''' </summary>
    Public Sub saveone(ByVal openname As String, ByRef endi As Integer, ByRef rcnum As Integer, ByVal typ As Integer, ByVal ln As Integer)
		

		Dim counter As Integer
		counter = 0
		On Error GoTo errorHandler
		FileOpen(1, NetPath & openname, OpenMode.Random, , OpenShare.LockReadWrite, ln)
		endi = Format(LOF(1) / ln, "0")
        ' The False argument writes reci0 without a length prefix.
        If typ = 0 Then FilePut(1, reci0, rcnum, False)
		If typ = 1 Then
			' The record number is stamped into the record before writing, so rcnum 42 becomes
			' "42".
			partrec0.recordNum0 = Format(rcnum, "####0")
			FilePut(1, partrec0, rcnum)
		End If
		If typ = 2 Then FilePut(1, cat0(rcnum), rcnum)
		If typ = 3 Then FilePut(1, CATREC0, rcnum)
		If typ = 5 Then FilePut(1, HEAD0(rcnum), rcnum)
		If typ = 6 Then FilePut(1, AllSetup0, rcnum)
		If typ = 7 Then FilePut(1, ivCompSetup0, rcnum)
		If typ = 8 Then FilePut(1, bank0(rcnum), rcnum)
		If typ = 10 Then
			' Here rcnum 42 is stored as "00042".
			custrec0.custnum0 = Trim(Format(rcnum, "00000"))
			FilePut(1, custrec0, rcnum)
		End If
		If typ = 11 Then FilePut(1, memo0, rcnum)
		If typ = 12 Then FilePut(1, notes0, rcnum)
        If typ = 14 Then
            FilePut(1, lastposline0, rcnum)

        End If
        If typ = 15 Then

            ' Typ 15 ignores rcnum and appends. With endi 7 it writes record 8, marked "8 ".
            LEDrec0.recnum0 = CStr(endi + 1) & " "
            FilePut(1, LEDrec0, endi + 1)
        End If
        If typ = 17 Then FilePut(1, posCompSetup0, rcnum)
        If typ = 18 Then FilePut(1, DaysTake0, rcnum)
		If typ = 20 Then
			' Here rcnum 42 is stored as "0042".
			IvTopRec0.recordnum0 = Trim(Format(rcnum, "0000"))
			FilePut(1, IvTopRec0, rcnum)
		End If
        If typ = 21 Then FilePut(1, IvBot10.line0, rcnum)
        If typ = 22 Then FilePut(1, IvBot20.line0, rcnum)
        ' Typ 23 appends IvBot20.line0 after the last record and returns the new position through
        ' rcnum.
        If typ = 23 Then FilePut(1, IvBot20.line0, endi + 1) : rcnum = endi + 1
        If typ = 24 Then FilePut(1, salefileRec0.salesmonth0, rcnum)
		If typ = 25 Then FilePut(1, hotkey0(rcnum), rcnum)
		If typ = 26 Then FilePut(1, pinSetup0, rcnum)
		If typ = 27 Then FilePut(1, posBot0.posItem0, rcnum)
		If typ = 28 Then FilePut(1, PosTop0, rcnum)
		If typ = 29 Then FilePut(1, lastinvNo0.Number0, 1)
		If typ = 30 Then FilePut(1, PosTopArch0, rcnum)
        FileClose(1)
		Exit Sub

errorHandler: 
        If Err.Number = 70 Or Err.Number = 75 Then
            Threading.Thread.Sleep(1000)
            counter = counter + 1
            If counter = 6 Then
                If MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.SystemModal Or MsgBoxStyle.RetryCancel, "File locked") = MsgBoxResult.Retry Then
                    counter = 0
                    Resume
                End If
            Else
                Resume
            End If
        End If
        FileClose(1)
		endi = 0
		' On failure endi is 0, so callers cannot tell the count from an empty file.
		MsgBox(openname & " Record could not be saved (saveone) " & Str(Err.Number) & " - " & Err.Description)
	End Sub
	
End Module
