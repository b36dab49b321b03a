' Loads one day's fixed-width transaction file into the shared DayTakeAy0 array and builds running
' totals per tender type. Index 0 of the array holds totals over all records and index 1 holds
' totals for records with status "T". The taxontype and taxontypeTill arrays hold each tender's
' share of tax. saveinvToLedger does the reverse kind of work: it formats the current invoice
' (PosTop0) and one payment amount into a fixed-width ledger record in LEDrec0, then hands it to
' newLedRec to append to the month's ledger file.
Imports System.IO
Partial Module rwmod
    ''' <summary>
    ''' ln is the record length in characters. On return, endi holds the number of whole records the
    ''' file can hold, not the number actually loaded, because the loop can stop early. Loaded
    ''' records occupy indexes 2 to previnv.
    ''' </summary>
    Sub Loaddaytake(ByVal openname As String, ByRef endi As Integer, ByVal ln As Integer)
        Dim ij, previnv As Integer
        Dim count As Integer = 0
        Dim buffer1() As Char
        Dim objfilestreamR As FileStream
        Dim objstreamreaderR As StreamReader
        On Error GoTo errorHandler
        ' The legacy open is used only to measure the file length. If another process holds a
        ' lock, error 70 or 75 is raised, and the handler below retries.
        FileOpen(2, NetPath & openname, OpenMode.Random, OpenAccess.Default, OpenShare.LockReadWrite, ln)
        ' For example, a file length of 1900 with ln 190 gives 10 records.
        endi = Format(LOF(2) / ln, "0") ' Get the number of records 
        If endi = 0 Then
            FileClose(2)
            ' Only a file of zero length is removed. A file shorter than one record but not empty
            ' rounds to 0 records and is kept.
            If FileLen(NetPath & openname) = 0 Then ' empty file of suspected CORRUPTED month end file is deleted
                Kill(NetPath & openname)
            End If
            ' An empty day still gets an array with 101 slots, so callers can add entries to it.
            ReDim DayTakeAy0(endi + 100) ' Set the length of DayTakeAy
            DayTaketop = 0 'set the end flag
        Else
            FileClose(2)
            endi = 1
            ' The file is reopened with FileShare.ReadWrite so other tills can keep writing while
            ' this read runs.
            objfilestreamR = New FileStream(NetPath & openname, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, ln)
            ' Fix drops a partial trailing record. For example, 2000 / 190 = 10.52 becomes 10.
            endi = Fix(Val(objfilestreamR.Length()) / ln)  'Get the number of TRX records 
            objstreamreaderR = New StreamReader(objfilestreamR)
            ' The new array also clears the index 0 and index 1 totals left from any earlier load.
            ReDim DayTakeAy0(endi + 10)
            ' Tender slots are 1 to 5 for card1 to card5, 6 for cheque, 7 for eftpos and 8 for
            ' cash. taxontypeTill uses the same slots but counts only status "T" records.
            ReDim taxontype(8)
            ReDim taxontypeTill(8)
            ' Starting at 1 means the first record lands at index 2, which leaves indexes 0 and 1
            ' free for the totals.
            previnv = 1
            ReDim buffer1(ln) ' set the size of field

            For ij = 1 To endi
                ' Each read takes exactly ln characters, which keeps every record aligned to the
                ' fixed column offsets used below.
                objstreamreaderR.ReadBlock(buffer1, 0, ln)
                TRXrec0 = buffer1
                ' Val returns 0 for a blank or "00" day, so the first empty slot ends the load
                ' even if more records follow.
                If Val(Mid(TRXrec0, 1, 2)) = 0 Then Exit For 'date 0 field is the end of the record
                previnv = previnv + 1
                ' The columns are: day 1-2, invoice 3-10, name 11-50, status 51, tax 52-60, then
                ' ten-character money fields from column 61 to column 190.
                DayTakeAy0(previnv).day0 = Mid(TRXrec0, 1, 2)
                DayTakeAy0(previnv).invoiceNo0 = Mid(TRXrec0, 3, 8)
                DayTakeAy0(previnv).Name0 = Mid(TRXrec0, 11, 40)
                DayTakeAy0(previnv).Stat0 = Mid(TRXrec0, 51, 1)
                DayTakeAy0(previnv).tottax0 = Mid(TRXrec0, 52, 9)
                ' The totals are kept as strings, and Val turns them back into numbers on every
                ' addition.
                DayTakeAy0(0).tottax0 = Val(DayTakeAy0(0).tottax0) + Val(DayTakeAy0(previnv).tottax0)
                If DayTakeAy0(previnv).Stat0 = "T" Then DayTakeAy0(1).tottax0 = Val(DayTakeAy0(1).tottax0) + Val(DayTakeAy0(previnv).tottax0)
                DayTakeAy0(previnv).total0 = Mid(TRXrec0, 61, 10)
                DayTakeAy0(0).total0 = Val(DayTakeAy0(0).total0) + Val(DayTakeAy0(previnv).total0)
                If DayTakeAy0(previnv).Stat0 = "T" Then DayTakeAy0(1).total0 = Val(DayTakeAy0(1).total0) + Val(DayTakeAy0(previnv).total0)
                DayTakeAy0(previnv).cashout0 = Mid(TRXrec0, 71, 10)
                DayTakeAy0(0).cashout0 = Val(DayTakeAy0(0).cashout0) + Val(DayTakeAy0(previnv).cashout0)
                If DayTakeAy0(previnv).Stat0 = "T" Then DayTakeAy0(1).cashout0 = Val(DayTakeAy0(1).cashout0) + Val(DayTakeAy0(previnv).cashout0)
                ' Name0 at index 0 is reused as a numeric total. For invoice numbers containing
                ' "#", it adds total minus cash out, so a total of 80 with 20 cash out adds 60.
                If InStr(DayTakeAy0(previnv).invoiceNo0, "#") > 0 Then DayTakeAy0(0).Name0 = Val(DayTakeAy0(0).Name0) + (Val(DayTakeAy0(previnv).total0) - Val(DayTakeAy0(previnv).cashout0))
                DayTakeAy0(previnv).cash0 = Mid(TRXrec0, 81, 10)
                DayTakeAy0(0).cash0 = Val(DayTakeAy0(0).cash0) + Val(DayTakeAy0(previnv).cash0)
                ' The till figure counts only non-zero cash on status "T" records, while
                ' taxontype(8) below is fed by every record.
                If Val(DayTakeAy0(previnv).cash0) <> 0 And DayTakeAy0(previnv).Stat0 = "T" Then
                    DayTakeAy0(1).cash0 = Val(DayTakeAy0(1).cash0) + Val(DayTakeAy0(previnv).cash0)
                    taxontypeTill(8) += GettaxonsubF(Val(DayTakeAy0(previnv).cash0), Val(DayTakeAy0(previnv).total0), Val(DayTakeAy0(previnv).tottax0))

                End If
                ' GettaxonsubF receives the tender amount, the invoice total and the invoice tax,
                ' and its result is added to the cash slot.
                taxontype(8) += GettaxonsubF(Val(DayTakeAy0(previnv).cash0), Val(DayTakeAy0(previnv).total0), Val(DayTakeAy0(previnv).tottax0))

                DayTakeAy0(previnv).Cheque0 = Mid(TRXrec0, 91, 10)
                ' The cheque, card and eftpos totals change only for non-zero amounts. Cash, cost
                ' and on-account totals are added unconditionally.
                If Val(DayTakeAy0(previnv).Cheque0) <> 0 Then
                    DayTakeAy0(0).Cheque0 = Val(DayTakeAy0(0).Cheque0) + Val(DayTakeAy0(previnv).Cheque0)
                    If DayTakeAy0(previnv).Stat0 = "T" Then
                        DayTakeAy0(1).Cheque0 = Val(DayTakeAy0(1).Cheque0) + Val(DayTakeAy0(previnv).Cheque0)
                        taxontypeTill(6) += GettaxonsubF(Val(DayTakeAy0(previnv).Cheque0), Val(DayTakeAy0(previnv).total0), Val(DayTakeAy0(previnv).tottax0))

                    End If
                End If
                taxontype(6) += GettaxonsubF(Val(DayTakeAy0(previnv).Cheque0), Val(DayTakeAy0(previnv).total0), Val(DayTakeAy0(previnv).tottax0))

                DayTakeAy0(previnv).card10 = Mid(TRXrec0, 101, 10)
                If Val(DayTakeAy0(previnv).card10) <> 0 Then
                    DayTakeAy0(0).card10 = Val(DayTakeAy0(0).card10) + Val(DayTakeAy0(previnv).card10)
                    If DayTakeAy0(previnv).Stat0 = "T" Then
                        DayTakeAy0(1).card10 = Val(DayTakeAy0(1).card10) + Val(DayTakeAy0(previnv).card10)
                        taxontypeTill(1) += GettaxonsubF(Val(DayTakeAy0(previnv).card10), Val(DayTakeAy0(previnv).total0), Val(DayTakeAy0(previnv).tottax0))
                    End If
                End If
                taxontype(1) += GettaxonsubF(Val(DayTakeAy0(previnv).card10), Val(DayTakeAy0(previnv).total0), Val(DayTakeAy0(previnv).tottax0))
                DayTakeAy0(previnv).card20 = Mid(TRXrec0, 111, 10)
                If Val(DayTakeAy0(previnv).card20) <> 0 Then
                    DayTakeAy0(0).card20 = Val(DayTakeAy0(0).card20) + Val(DayTakeAy0(previnv).card20)
                    If DayTakeAy0(previnv).Stat0 = "T" Then
                        DayTakeAy0(1).card20 = Val(DayTakeAy0(1).card20) + Val(DayTakeAy0(previnv).card20)
                        taxontypeTill(2) += GettaxonsubF(Val(DayTakeAy0(previnv).card20), Val(DayTakeAy0(previnv).total0), Val(DayTakeAy0(previnv).tottax0))
                    End If
                End If
                taxontype(2) += GettaxonsubF(Val(DayTakeAy0(previnv).card20), Val(DayTakeAy0(previnv).total0), Val(DayTakeAy0(previnv).tottax0))
                DayTakeAy0(previnv).card30 = Mid(TRXrec0, 121, 10)
                If Val(DayTakeAy0(previnv).card30) <> 0 Then
                    DayTakeAy0(0).card30 = Val(DayTakeAy0(0).card30) + Val(DayTakeAy0(previnv).card30)
                    If DayTakeAy0(previnv).Stat0 = "T" Then
                        DayTakeAy0(1).card30 = Val(DayTakeAy0(1).card30) + Val(DayTakeAy0(previnv).card30)
                        taxontypeTill(3) += GettaxonsubF(Val(DayTakeAy0(previnv).card30), Val(DayTakeAy0(previnv).total0), Val(DayTakeAy0(previnv).tottax0))
                    End If
                End If
                taxontype(3) += GettaxonsubF(Val(DayTakeAy0(previnv).card30), Val(DayTakeAy0(previnv).total0), Val(DayTakeAy0(previnv).tottax0))
                DayTakeAy0(previnv).card40 = Mid(TRXrec0, 131, 10)
                If Val(DayTakeAy0(previnv).card40) <> 0 Then
                    DayTakeAy0(0).card40 = Val(DayTakeAy0(0).card40) + Val(DayTakeAy0(previnv).card40)
                    If DayTakeAy0(previnv).Stat0 = "T" Then
                        DayTakeAy0(1).card40 = Val(DayTakeAy0(1).card40) + Val(DayTakeAy0(previnv).card40)
                        taxontypeTill(4) += GettaxonsubF(Val(DayTakeAy0(previnv).card40), Val(DayTakeAy0(previnv).total0), Val(DayTakeAy0(previnv).tottax0))
                    End If
                End If
                taxontype(4) += GettaxonsubF(Val(DayTakeAy0(previnv).card40), Val(DayTakeAy0(previnv).total0), Val(DayTakeAy0(previnv).tottax0))
                DayTakeAy0(previnv).card50 = Mid(TRXrec0, 141, 10)
                If Val(DayTakeAy0(previnv).card50) <> 0 Then
                    DayTakeAy0(0).card50 = Val(DayTakeAy0(0).card50) + Val(DayTakeAy0(previnv).card50)
                    If DayTakeAy0(previnv).Stat0 = "T" Then
                        DayTakeAy0(1).card50 = Val(DayTakeAy0(1).card50) + Val(DayTakeAy0(previnv).card50)
                        taxontypeTill(5) += GettaxonsubF(Val(DayTakeAy0(previnv).card50), Val(DayTakeAy0(previnv).total0), Val(DayTakeAy0(previnv).tottax0))
                    End If
                End If
                taxontype(5) += GettaxonsubF(Val(DayTakeAy0(previnv).card50), Val(DayTakeAy0(previnv).total0), Val(DayTakeAy0(previnv).tottax0))
                DayTakeAy0(previnv).eftpos0 = Mid(TRXrec0, 151, 10)
                If Val(DayTakeAy0(previnv).eftpos0) <> 0 Then
                    DayTakeAy0(0).eftpos0 = Val(DayTakeAy0(0).eftpos0) + Val(DayTakeAy0(previnv).eftpos0)
                    If DayTakeAy0(previnv).Stat0 = "T" Then
                        DayTakeAy0(1).eftpos0 = Val(DayTakeAy0(1).eftpos0) + Val(DayTakeAy0(previnv).eftpos0)
                        taxontypeTill(7) += GettaxonsubF(Val(DayTakeAy0(previnv).eftpos0), Val(DayTakeAy0(previnv).total0), Val(DayTakeAy0(previnv).tottax0))
                    End If
                End If
                taxontype(7) += GettaxonsubF(Val(DayTakeAy0(previnv).eftpos0), Val(DayTakeAy0(previnv).total0), Val(DayTakeAy0(previnv).tottax0))
                ' Cost and on-account amounts are totalled but get no tax split.
                DayTakeAy0(previnv).cost0 = Mid(TRXrec0, 161, 10)
                DayTakeAy0(0).cost0 = Val(DayTakeAy0(0).cost0) + Val(DayTakeAy0(previnv).cost0)
                If DayTakeAy0(previnv).Stat0 = "T" Then DayTakeAy0(1).cost0 = Val(DayTakeAy0(1).cost0) + Val(DayTakeAy0(previnv).cost0)
                DayTakeAy0(previnv).onAccount0 = Mid(TRXrec0, 171, 10)
                DayTakeAy0(0).onAccount0 = Val(DayTakeAy0(0).onAccount0) + Val(DayTakeAy0(previnv).onAccount0)
                If DayTakeAy0(previnv).Stat0 = "T" Then DayTakeAy0(1).onAccount0 = Val(DayTakeAy0(1).onAccount0) + Val(DayTakeAy0(previnv).onAccount0)
                ' The cheque number is stored only, with no totalling.
                DayTakeAy0(previnv).chequeNo0 = Mid(TRXrec0, 181, 10)
            Next ij
            ' Dropping the reference here relies on closing the file stream on the next line to
            ' release the file.
            objstreamreaderR = Nothing 'closes the stream reader
            objfilestreamR.Close() ' closes the file stream
            ' Shows net cash in hand. For example, cash 150 with cash out 20 shows "130.00".
            If previnv Then setupform.TextBox15.Text = Format(Val(DayTakeAy0(0).cash0) - Val(DayTakeAy0(0).cashout0), "0.00")
        End If
        Exit Sub
errorHandler:
        ' Errors 70 (permission denied) and 75 (path/file access error) mean a sharing conflict.
        ' The code waits one second, and Resume retries the statement that failed.
        If Err.Number = 70 Or Err.Number = 75 Then
            System.Threading.Thread.Sleep(1000)
            count = count + 1
            ' After six failed waits the user is asked. Retry resets the counter, while Cancel
            ' falls through to the cleanup below.
            If count = 6 Then
                If (MsgBox(openname & " is " & Err.Description & " - " & Str(Err.Number), MsgBoxStyle.RetryCancel Or MsgBoxStyle.SystemModal, "File locked")) = MsgBoxResult.Retry Then count = 0 : Resume
            Else
                Resume
            End If
        End If
        ' Cleanup covers both the legacy handle and the stream, since the failure may come from
        ' either branch.
        objstreamreaderR = Nothing
        If Not objfilestreamR Is Nothing Then objfilestreamR.Close()
        FileClose(2)
        MsgBox(openname & Str(ij) & " Record could not be loaded in Loaddaytake " & Err.Description)
        ' An endi of 0 tells the caller nothing usable was loaded, even though DayTakeAy0 may hold
        ' part of the data.
        endi = 0
    End Sub
    ''' <summary>
    ''' Builds one ledger line for a single tender amount of the current invoice. The month comes
    ''' from the first two characters of filedate0 and the year from its last four. The file name is
    ''' filedate0 plus ".LG6".
    ''' </summary>
    Sub saveinvToLedger(ByVal filedate0 As String, ByVal cat As String, ByVal bank As String, ByVal amount As String, ByVal type As String)
        Dim amountTax As Decimal
        ' The tax share of this payment is taken in proportion to the invoice total and invoice
        ' tax held in PosTop0.
        amountTax = GettaxonsubF(Val(amount), Val(PosTop0.total0), Val(PosTop0.tottax0))
        custrecnum = Val(PosTop0.actnum0)
        ' A non-numeric or out-of-range category falls back to 101. For example, "160" becomes
        ' "101", while "105" stays "105".
        If Val(cat) > 150 Or Val(cat) < 101 Then cat = "101"
        LEDrec0.cat0 = Trim(Format(Val(cat), "000"))
        LEDrec0.mon0 = Left(filedate0, 2)
        LEDrec0.inv0 = PosTop0.invoiceNo0 & " "
        LEDrec0.order0 = Trim(PosTop0.orderNo0) & " "
        LEDrec0.dis0 = type & " INV Till " & computer
        LEDrec0.nam0 = BCaseF(LCase(Trim(PosTop0.Name0))) & " "

        LEDrec0.day0 = dateday0
        ' A bank number outside 1 to 20 becomes 1, which is stored as "01".
        If Val(bank) < 1 Or Val(bank) > 20 Then bank = "1"
        LEDrec0.BANK0 = Trim(Format(Val(bank), "00"))
        ' The cheque number is padded with spaces and then cut to exactly ten characters so the
        ' field width never changes.
        LEDrec0.chk0 = Mid(PosTop0.chequeNo0 & Space(10), 1, 10)
        ' For example, 12.5 becomes "00000012.50". RecPer is always written as zero.
        LEDrec0.RecTot0 = Trim(Format(Val(amount), "#00000000.00"))
        LEDrec0.RecPer0 = Trim(Format(0, "#00000000.00"))
        ' The tax field has six integer digits, so 1.14 becomes "000001.14".
        LEDrec0.tax0 = Trim(Format(amountTax, "#000000.00"))
        LEDrec0.remit0 = "  "
        LEDrec0.deposit0 = "  "
        LEDrec0.bkrec0 = "0"
        LEDrec0.crdate0 = PosTop0.year0 & PosTop0.month0
        LEDrec0.year0 = Right(filedate0, 4)
        ' Blank text fields are padded to fixed widths of 25, 28 and 28 characters to keep the
        ' record length constant.
        LEDrec0.bankname0 = " " & Space(24)
        LEDrec0.branchdep0 = " " & Space(27)
        LEDrec0.accountdep0 = " " & Space(27)
        LEDrec0.locktag0 = "0"
        LEDrec0.araynum0 = " "
        LEDrec0.reconDate0 = Space(10)
        ' The account number is stored as five digits, so 42 becomes "00042".
        LEDrec0.AcctSuppNum0 = Format(custrecnum, "00000")
        LEDrec0.spare0 = " "
        Dim filename As String
        filename = filedate0 & ".LG6"
        Dim endi As Integer = 0
        ' The record built in the shared LEDrec0 is passed to newLedRec with ledrecnum and the
        ' record length RCln.
        newLedRec(filename, endi, ledrecnum, RCln)
    End Sub
End Module
