Option Strict Off
Option Explicit On

''' <summary>
''' The till's globals: record layouts, the records and lists they fill, record lengths and the
''' working values the screens share. Each record is written as fixed-length text; the readers
''' that take a record apart with Mid use the same offsets.
''' </summary>
Public Module PosGlobals

    ' 416 characters
    Public Structure PartRec
        ''' <summary>
        ''' Mid offsets, 1-based: recordNum0 1–5, groupNam0 6–20, partnum0 21–35, partname0 36–80
        ''' and catalogNum0 81–100.
        ''' </summary>
        <VBFixedString(5)> Public recordNum0 As String
        <VBFixedString(15)> Public groupNam0 As String
        <VBFixedString(15)> Public partnum0 As String
        <VBFixedString(45)> Public partname0 As String
        <VBFixedString(20)> Public catalogNum0 As String
        ''' <summary>
        ''' The link fields run 101–126. The eight one-character fields from minstk0 to AskCostAt0
        ''' take 127–134.
        ''' </summary>
        <VBFixedString(15)> Public LinkPartNum0 As String
        <VBFixedString(6)> Public LinkPartQut0 As String
        <VBFixedString(5)> Public LinkPartrecnum0 As String
        <VBFixedString(1)> Public minstk0 As String
        <VBFixedString(1)> Public Points0 As String
        <VBFixedString(1)> Public Musthave0 As String
        <VBFixedString(1)> Public Build0 As String
        <VBFixedString(1)> Public AskQut0 As String
        <VBFixedString(1)> Public AskPrice0 As String
        <VBFixedString(1)> Public AskDiscount0 As String
        <VBFixedString(1)> Public AskCostAt0 As String
        ''' <summary>
        ''' First price set: buy0 135–144, cost0 145–154, tax0 155–158, then wholeSale0, Bulk0,
        ''' Trade0 and Retail0 at ten each, ending with Retail0 at 189–198.
        ''' </summary>
        <VBFixedString(10)> Public buy0 As String
        <VBFixedString(10)> Public cost0 As String
        <VBFixedString(4)> Public tax0 As String
        <VBFixedString(10)> Public wholeSale0 As String
        <VBFixedString(10)> Public Bulk0 As String
        <VBFixedString(10)> Public Trade0 As String
        <VBFixedString(10)> Public Retail0 As String
        ''' <summary>
        ''' RollBackCode0 takes 199–201 and RBPoints0 takes 202. The second price set, buy20 to
        ''' Retail20, fills 203–262.
        ''' </summary>
        <VBFixedString(3)> Public RollBackCode0 As String
        <VBFixedString(1)> Public RBPoints0 As String
        <VBFixedString(10)> Public buy20 As String
        <VBFixedString(10)> Public cost20 As String
        <VBFixedString(10)> Public wholeSale20 As String
        <VBFixedString(10)> Public bulk20 As String
        <VBFixedString(10)> Public Trade20 As String
        <VBFixedString(10)> Public Retail20 As String
        ''' <summary>
        ''' The quantities take 6 characters each from 263, except Stock0 at 281–288, which has 8.
        ''' </summary>
        <VBFixedString(6)> Public PerPack0 As String
        <VBFixedString(6)> Public NormHeld0 As String
        <VBFixedString(6)> Public ReOrderAt0 As String
        <VBFixedString(8)> Public Stock0 As String
        <VBFixedString(6)> Public OnOrder0 As String
        <VBFixedString(5)> Public PartDate0 As String
        <VBFixedString(5)> Public SuppAct0 As String
        <VBFixedString(1)> Public AddValInStock0 As String
        <VBFixedString(1)> Public TaxBeforMarkup0 As String
        <VBFixedString(3)> Public categoryNum0 As String
        <VBFixedString(1)> Public TempTag0 As String
        <VBFixedString(1)> Public NoPrint0 As String
        <VBFixedString(1)> Public Documents0 As String
        ''' <summary>
        ''' partpict0 sits at 313–347, after categoryNum0 at 307–309 and the three one-character
        ''' tags at 310–312.
        ''' </summary>
        <VBFixedString(35)> Public partpict0 As String
        <VBFixedString(6)> Public bin0 As String
        <VBFixedString(1)> Public Hire0 As String
        <VBFixedString(6)> Public backord0 As String
        <VBFixedString(6)> Public oldStock0 As String
        ''' <summary>
        ''' bin0 348–353, Hire0 354, backord0 355–360 and oldStock0 361–366 come before this note,
        ''' which closes the record at 367–416.
        ''' </summary>
        <VBFixedString(50)> Public partnote0 As String

        ' The key ArraySort sorts the stock lists by: the list's column rwmod.SortIndex (0 record
        ' number, 1 part number, 2 description, 3 catalogue, 4 retail price).
        Public Overrides Function ToString() As String
            ' SortIndex is read unqualified as shared state, so the key follows whichever column
            ' was set last. Text keys come back untrimmed.
            If SortIndex = 1 Then Return partnum0
            If SortIndex = 2 Then Return partname0
            If SortIndex = 3 Then Return catalogNum0
            ' Zero-padding makes text order follow number order. A retail of 12.5 gives
            ' "0000000012.5000", which sorts before 120's "0000000120.0000".
            If SortIndex = 4 Then Return Format(Val(Retail0), "0000000000.0000")
            ' Any other index sorts by record number: "   42" gives "0000000042".
            Return Format(Val(recordNum0), "0000000000")
        End Function
    End Structure

    ' 463 characters
    Public Structure CustRec
        ''' <summary>
        ''' Mid offsets: custnum0 1–5, name0 6–45, first0 46–60, contact0 61–90, add0 91–130, city0
        ''' 131–160, post0 161–168.
        ''' </summary>
        <VBFixedString(5)> Public custnum0 As String
        <VBFixedString(40)> Public name0 As String
        <VBFixedString(15)> Public first0 As String
        <VBFixedString(30)> Public contact0 As String
        <VBFixedString(40)> Public add0 As String
        <VBFixedString(30)> Public city0 As String
        <VBFixedString(8)> Public post0 As String
        <VBFixedString(14)> Public ph0 As String
        <VBFixedString(14)> Public fax0 As String
        <VBFixedString(14)> Public MOB0 As String
        <VBFixedString(2)> Public term0 As String
        <VBFixedString(16)> Public spare10 As String
        <VBFixedString(16)> Public code0 As String
        ''' <summary>
        ''' pointYN0 is at 245 and pointBAL0 at 246–259. ClearcustRecord starts both at "0".
        ''' </summary>
        <VBFixedString(1)> Public pointYN0 As String
        <VBFixedString(14)> Public pointBAL0 As String
        <VBFixedString(6)> Public lastinv0 As String
        <VBFixedString(10)> Public lastdate0 As String
        <VBFixedString(1)> Public rate0 As String
        <VBFixedString(1)> Public md0 As String
        <VBFixedString(15)> Public credact0 As String
        <VBFixedString(14)> Public taxnum0 As String
        <VBFixedString(3)> Public serday0 As String
        ''' <summary>
        ''' email0 takes 310–357, the same 48 characters as MemoRec.email0.
        ''' </summary>
        <VBFixedString(48)> Public email0 As String
        <VBFixedString(5)> Public LINK0 As String
        <VBFixedString(1)> Public add2Tag0 As String
        ''' <summary>
        ''' The second address, Dadd0 to Dpost0, runs 364–441, after LINK0 at 358–362 and add2Tag0
        ''' at 363.
        ''' </summary>
        <VBFixedString(40)> Public Dadd0 As String
        <VBFixedString(30)> Public Dcity0 As String
        <VBFixedString(8)> Public Dpost0 As String
        <VBFixedString(1)> Public locktag0 As String
        <VBFixedString(1)> Public doc0 As String
        <VBFixedString(3)> Public ccat0 As String
        <VBFixedString(1)> Public ActToPay0 As String
        <VBFixedString(1)> Public ActType0 As String
        <VBFixedString(14)> Public spare0 As String
        <VBFixedString(1)> Public chTag0 As String
    End Structure

    ' 160 characters
    Public Structure PosLine
        ''' <summary>
        ''' Mid offsets: recordNum0 1–5, FileName0 6–13, Qty0 14–19, partnum0 20–34, partname0
        ''' 35–79, Points0 80, cost0 81–90, tax0 91–94.
        ''' </summary>
        <VBFixedString(5)> Public recordNum0 As String
        <VBFixedString(8)> Public FileName0 As String
        <VBFixedString(6)> Public Qty0 As String
        ''' <summary>
        ''' partnum0 and partname0 have the same widths as those of PartRec and BuildRec, 15 and 45.
        ''' </summary>
        <VBFixedString(15)> Public partnum0 As String
        <VBFixedString(45)> Public partname0 As String
        <VBFixedString(1)> Public Points0 As String
        <VBFixedString(10)> Public cost0 As String
        <VBFixedString(4)> Public tax0 As String
        ''' <summary>
        ''' Sell0 is at 95–104, then Retail0, Bulk0, Trade0 and Wholesale0 at ten each up to 144.
        ''' ArcForm prints Sell0 as the line's price.
        ''' </summary>
        <VBFixedString(10)> Public Sell0 As String
        <VBFixedString(10)> Public Retail0 As String
        <VBFixedString(10)> Public Bulk0 As String
        <VBFixedString(10)> Public Trade0 As String
        <VBFixedString(10)> Public Wholesale0 As String
        ''' <summary>
        ''' TaxBeforMarkup0 145, linkQty0 146–151, posInvRecnum0 152–158 and spare0 159–160 end the
        ''' line.
        ''' </summary>
        <VBFixedString(1)> Public TaxBeforMarkup0 As String
        <VBFixedString(6)> Public linkQty0 As String
        <VBFixedString(7)> Public posInvRecnum0 As String
        <VBFixedString(2)> Public spare0 As String
    End Structure

    ' 350 characters
    Public Structure PosTopRec
        ''' <summary>
        ''' Mid offsets: recordnum0 1–5, day0 6–7, month0 8–9, year0 10–13, invoiceNo0 14–21, Name0
        ''' 22–61. ArcForm prints day, month and year joined with "/".
        ''' </summary>
        <VBFixedString(5)> Public recordnum0 As String
        <VBFixedString(2)> Public day0 As String
        <VBFixedString(2)> Public month0 As String
        <VBFixedString(4)> Public year0 As String
        <VBFixedString(8)> Public invoiceNo0 As String
        <VBFixedString(40)> Public Name0 As String
        <VBFixedString(40)> Public add0 As String
        <VBFixedString(30)> Public city0 As String
        <VBFixedString(8)> Public post0 As String
        ''' <summary>
        ''' Staff0 at 140–141 has the 2 characters of UserRec.userNum0 and pinSetup0.user0, which
        ''' cleanpostop copies in.
        ''' </summary>
        <VBFixedString(2)> Public Staff0 As String
        <VBFixedString(1)> Public taxempt0 As String
        <VBFixedString(14)> Public ph0 As String
        <VBFixedString(5)> Public actnum0 As String
        <VBFixedString(1)> Public Stat0 As String
        ''' <summary>
        ''' Totals from 163: tottax0 163–171, total0 172–181, cashout0 182–191, partpaid0 192–201,
        ''' cost0 202–211.
        ''' </summary>
        <VBFixedString(9)> Public tottax0 As String
        <VBFixedString(10)> Public total0 As String
        <VBFixedString(10)> Public cashout0 As String
        <VBFixedString(10)> Public partpaid0 As String
        <VBFixedString(10)> Public cost0 As String
        ''' <summary>
        ''' Payments: cash0 212–221, Cheque0 222–231, card10 to card50 232–281, eftpos0 282–291 and
        ''' tended0 292–301. cleanpostop starts each at "0".
        ''' </summary>
        <VBFixedString(10)> Public cash0 As String
        <VBFixedString(10)> Public Cheque0 As String
        <VBFixedString(10)> Public card10 As String
        <VBFixedString(10)> Public card20 As String
        <VBFixedString(10)> Public card30 As String
        <VBFixedString(10)> Public card40 As String
        <VBFixedString(10)> Public card50 As String
        <VBFixedString(10)> Public eftpos0 As String
        <VBFixedString(10)> Public tended0 As String
        ''' <summary>
        ''' rate0 302, orderNo0 303–317, chequeNo0 318–327, points0 328–337, loadedInv0 338 and
        ''' spare0 339–350.
        ''' </summary>
        <VBFixedString(1)> Public rate0 As String
        <VBFixedString(15)> Public orderNo0 As String
        <VBFixedString(10)> Public chequeNo0 As String
        <VBFixedString(10)> Public points0 As String
        <VBFixedString(1)> Public loadedInv0 As String
        <VBFixedString(12)> Public spare0 As String
    End Structure

    ' 190 characters
    Public Structure DayTakeRec
        ''' <summary>
        ''' Only the day of the date is kept. The shared fields keep PosTopRec's widths (invoiceNo0
        ''' 8, Name0 40, Stat0 1, tottax0 9, ten for money). Offsets: day0 1–2, invoiceNo0 3–10,
        ''' Name0 11–50, Stat0 51, tottax0 52–60.
        ''' </summary>
        <VBFixedString(2)> Public day0 As String
        <VBFixedString(8)> Public invoiceNo0 As String
        <VBFixedString(40)> Public Name0 As String
        <VBFixedString(1)> Public Stat0 As String
        <VBFixedString(9)> Public tottax0 As String
        <VBFixedString(10)> Public total0 As String
        <VBFixedString(10)> Public cashout0 As String
        <VBFixedString(10)> Public cash0 As String
        <VBFixedString(10)> Public Cheque0 As String
        <VBFixedString(10)> Public card10 As String
        <VBFixedString(10)> Public card20 As String
        <VBFixedString(10)> Public card30 As String
        <VBFixedString(10)> Public card40 As String
        <VBFixedString(10)> Public card50 As String
        <VBFixedString(10)> Public eftpos0 As String
        ''' <summary>
        ''' cost0 at 161–170 and onAccount0 at 171–180 follow eftpos0 at 151–160. chequeNo0 closes
        ''' the record at 181–190.
        ''' </summary>
        <VBFixedString(10)> Public cost0 As String
        <VBFixedString(10)> Public onAccount0 As String
        <VBFixedString(10)> Public chequeNo0 As String
    End Structure

    ' 512 characters
    Public Structure InvTop
        ''' <summary>
        ''' recordnum0 here is 4 characters, one fewer than PosTopRec's. Offsets: IPre0 5–6, Stat0
        ''' 7, printStat0 8, PageLen0 9–10, Page2recnum0 11–15, Actnum0 16–20, LinkedActnum0 21–25,
        ''' name0 26–65.
        ''' </summary>
        <VBFixedString(4)> Public recordnum0 As String
        <VBFixedString(2)> Public IPre0 As String
        <VBFixedString(1)> Public Stat0 As String
        <VBFixedString(1)> Public printStat0 As String
        <VBFixedString(2)> Public PageLen0 As String
        <VBFixedString(5)> Public Page2recnum0 As String
        <VBFixedString(5)> Public Actnum0 As String
        <VBFixedString(5)> Public LinkedActnum0 As String
        <VBFixedString(40)> Public name0 As String
        <VBFixedString(15)> Public first0 As String
        <VBFixedString(30)> Public contact0 As String
        <VBFixedString(40)> Public add0 As String
        <VBFixedString(30)> Public city0 As String
        <VBFixedString(8)> Public post0 As String
        ''' <summary>
        ''' The second address runs 189–266 (Dadd0 189–228, Dcity0 229–258, Dpost0 259–266), with
        ''' CustRec's widths but at other offsets.
        ''' </summary>
        <VBFixedString(40)> Public Dadd0 As String
        <VBFixedString(30)> Public Dcity0 As String
        <VBFixedString(8)> Public Dpost0 As String
        <VBFixedString(1)> Public add2tag0 As String
        <VBFixedString(1)> Public sentEmail0 As String
        <VBFixedString(14)> Public ph0 As String
        <VBFixedString(14)> Public fax0 As String
        <VBFixedString(14)> Public MOB0 As String
        <VBFixedString(2)> Public term0 As String
        <VBFixedString(1)> Public rate0 As String
        <VBFixedString(1)> Public md0 As String
        ''' <summary>
        ''' The invoice date: IDay0 315–316, IMonth0 317–318, IYear0 319–322.
        ''' </summary>
        <VBFixedString(2)> Public IDay0 As String
        <VBFixedString(2)> Public IMonth0 As String
        <VBFixedString(4)> Public IYear0 As String
        <VBFixedString(16)> Public order0 As String
        <VBFixedString(16)> Public spare10 As String
        <VBFixedString(16)> Public code0 As String
        <VBFixedString(16)> Public job0 As String
        <VBFixedString(14)> Public taxnum0 As String
        <VBFixedString(8)> Public crdate0 As String
        ''' <summary>
        ''' invTotal0 at 409–419 is 11 wide, one more than the money fields after it, which take 10
        ''' each from 420 to 459.
        ''' </summary>
        <VBFixedString(11)> Public invTotal0 As String
        <VBFixedString(10)> Public PartPaid0 As String
        <VBFixedString(10)> Public LabourTot0 As String
        <VBFixedString(10)> Public invtaxtot0 As String
        <VBFixedString(10)> Public ProfitXTaxTot0 As String
        <VBFixedString(14)> Public pointBAL0 As String
        ''' <summary>
        ''' Staff0 here takes 3 characters, at 474–476, where PosTopRec and UserRec use 2.
        ''' </summary>
        <VBFixedString(3)> Public Staff0 As String
        <VBFixedString(10)> Public PaymentType0 As String
        <VBFixedString(1)> Public locktag0 As String
        <VBFixedString(1)> Public doctag0 As String
        <VBFixedString(1)> Public hiretag0 As String
        <VBFixedString(5)> Public spare20 As String
        ''' <summary>
        ''' time0 takes 495–499. notUsed0 fills 505–512 to reach the 512 of IvTopLn.
        ''' </summary>
        <VBFixedString(5)> Public time0 As String
        <VBFixedString(5)> Public pda0 As String
        <VBFixedString(8)> Public notUsed0 As String
    End Structure

    ' 45 characters
    Public Structure CatRec
        ''' <summary>
        ''' catrec0 is 3 characters, the width of PartRec.categoryNum0, CustRec.ccat0, LedRec.cat0
        ''' and the cat fields of AllSetupRec.
        ''' </summary>
        <VBFixedString(3)> Public catrec0 As String
        <VBFixedString(25)> Public catnam0 As String
        <VBFixedString(1)> Public catgroup0 As String
        <VBFixedString(3)> Public catper0 As String
        <VBFixedString(3)> Public Field10 As String
        <VBFixedString(3)> Public Field20 As String
        <VBFixedString(3)> Public Field30 As String
        <VBFixedString(3)> Public Field40 As String
        <VBFixedString(1)> Public tag0 As String
    End Structure

    ' 70 characters
    Public Structure UserRec
        ''' <summary>
        ''' userNum0 is 2 characters, like PosTopRec.Staff0. ArcForm shows each user as userNum0, "
        ''' - " and username0.
        ''' </summary>
        <VBFixedString(2)> Public userNum0 As String
        <VBFixedString(14)> Public username0 As String
        <VBFixedString(50)> Public userEmail0 As String
        ''' <summary>
        ''' userpin0 has the 4-character width of the pin fields in PinSetupRec.
        ''' </summary>
        <VBFixedString(4)> Public userpin0 As String
    End Structure

    ' 91 characters
    Public Structure BankRec
        ''' <summary>
        ''' bank0 and deposit0 both hold these entries. bankname0 has the 25 characters of
        ''' LedRec.bankname0.
        ''' </summary>
        <VBFixedString(25)> Public bankname0 As String
        <VBFixedString(10)> Public banklastchq0 As String
        <VBFixedString(20)> Public bankactnum0 As String
        <VBFixedString(1)> Public reconlock0 As String
        <VBFixedString(10)> Public bankspare0 As String
        <VBFixedString(5)> Public Expiry0 As String
        <VBFixedString(20)> Public cardname0 As String
    End Structure

    ' 70 characters
    Public Structure HeadRec
        ''' <summary>
        ''' One letterhead line of up to 60 characters. LOADHEAD blanks all three fields before
        ''' reading each record.
        ''' </summary>
        <VBFixedString(60)> Public textdata0 As String
        <VBFixedString(5)> Public width0 As String
        <VBFixedString(5)> Public height0 As String
    End Structure

    ' 305 characters
    Public Structure LedRec
        ''' <summary>
        ''' Mid offsets: recnum0 1–5, cat0 6–8, mon0 9–10, inv0 11–18, order0 19–34, dis0 35–74,
        ''' nam0 75–114.
        ''' </summary>
        <VBFixedString(5)> Public recnum0 As String
        <VBFixedString(3)> Public cat0 As String
        <VBFixedString(2)> Public mon0 As String
        <VBFixedString(8)> Public inv0 As String
        <VBFixedString(16)> Public order0 As String
        <VBFixedString(40)> Public dis0 As String
        <VBFixedString(40)> Public nam0 As String
        ''' <summary>
        ''' day0 takes 115–116. BANK0 at 117–118 is 2 characters, like AllSetupRec's bank fields.
        ''' </summary>
        <VBFixedString(2)> Public day0 As String
        <VBFixedString(2)> Public BANK0 As String
        <VBFixedString(10)> Public chk0 As String
        ''' <summary>
        ''' RecTot0 and RecPer0 are 12 wide (129–140 and 141–152). tax0, remit0 and deposit0 are 10
        ''' each, at 153–182.
        ''' </summary>
        <VBFixedString(12)> Public RecTot0 As String
        <VBFixedString(12)> Public RecPer0 As String
        <VBFixedString(10)> Public tax0 As String
        <VBFixedString(10)> Public remit0 As String
        <VBFixedString(10)> Public deposit0 As String
        <VBFixedString(1)> Public bkrec0 As String
        <VBFixedString(6)> Public crdate0 As String
        <VBFixedString(4)> Public year0 As String
        <VBFixedString(25)> Public bankname0 As String
        <VBFixedString(28)> Public branchdep0 As String
        <VBFixedString(28)> Public accountdep0 As String
        <VBFixedString(5)> Public araynum0 As String
        <VBFixedString(1)> Public locktag0 As String
        <VBFixedString(10)> Public reconDate0 As String
        <VBFixedString(5)> Public AcctSuppNum0 As String
        <VBFixedString(10)> Public spare0 As String
    End Structure

    ' 69 characters
    Public Structure HotKeyRec
        ''' <summary>
        ''' caption0 is 20 characters and finddata0 is 30. The five findpart flags have the names
        ''' and one-character width of PosCompSetupRec's findpart flags.
        ''' </summary>
        <VBFixedString(20)> Public caption0 As String
        <VBFixedString(1)> Public hotmode0 As String
        <VBFixedString(1)> Public color0 As String
        <VBFixedString(30)> Public finddata0 As String
        <VBFixedString(1)> Public findpartnum0 As String
        <VBFixedString(1)> Public findpartdes0 As String
        <VBFixedString(1)> Public findpartcatalog0 As String
        <VBFixedString(1)> Public findpartgroup0 As String
        <VBFixedString(1)> Public findpartnote0 As String
        <VBFixedString(1)> Public fullList0 As String
        <VBFixedString(1)> Public exstend0 As String
        <VBFixedString(1)> Public Precode0 As String
        ''' <summary>
        ''' discount0 at 61–66 is the only field after finddata0 wider than one character. The three
        ''' Ask flags end the record at 67–69.
        ''' </summary>
        <VBFixedString(6)> Public discount0 As String
        <VBFixedString(1)> Public AskQut0 As String
        <VBFixedString(1)> Public AskPrice0 As String
        <VBFixedString(1)> Public AskDis0 As String
    End Structure

    ' 725 characters
    Public Structure UtilRec
        ''' <summary>
        ''' ComputerNum0 1–2, CompanyNum0 3, memoCompanyNum0 4, serialNum0 5–24 and windowsXP0 25
        ''' take the first 25 characters. Five name and path pairs of 40 and 100 make up the other
        ''' 700.
        ''' </summary>
        <VBFixedString(2)> Public ComputerNum0 As String
        <VBFixedString(1)> Public CompanyNum0 As String
        <VBFixedString(1)> Public memoCompanyNum0 As String
        <VBFixedString(20)> Public serialNum0 As String
        <VBFixedString(1)> Public windowsXP0 As String
        <VBFixedString(40)> Public Bname10 As String
        <VBFixedString(100)> Public Bpath10 As String
        <VBFixedString(40)> Public Bname20 As String
        <VBFixedString(100)> Public Bpath20 As String
        <VBFixedString(40)> Public Bname30 As String
        <VBFixedString(100)> Public Bpath30 As String
        <VBFixedString(40)> Public Bname40 As String
        <VBFixedString(100)> Public Bpath40 As String
        <VBFixedString(40)> Public Bname50 As String
        <VBFixedString(100)> Public Bpath50 As String
    End Structure

    ' 22 characters
    Public Structure PupRec
        ''' <summary>
        ''' PUP writes firstDay0 and lastDay0 as yyyyMMdd, which fills their 8 characters, and
        ''' writes starts0 as the count of starts.
        ''' </summary>
        <VBFixedString(8)> Public firstDay0 As String
        <VBFixedString(8)> Public lastDay0 As String
        <VBFixedString(6)> Public starts0 As String
    End Structure

    ' 138 characters
    Public Structure AllSetupRec
        ''' <summary>
        ''' taxdefault0 to eftposcat0 take the first 38 characters. Each card's name, bank and
        ''' category then take 15, 2 and 3, so the five cards fill 39 to 138.
        ''' </summary>
        <VBFixedString(6)> Public taxdefault0 As String
        <VBFixedString(1)> Public TaxBeforMarkup0 As String
        <VBFixedString(6)> Public InvPerBook0 As String
        <VBFixedString(10)> Public PointsPerDoll0 As String
        <VBFixedString(2)> Public cashbank0 As String
        <VBFixedString(3)> Public cashcat0 As String
        <VBFixedString(2)> Public chequebank0 As String
        <VBFixedString(3)> Public chequecat0 As String
        <VBFixedString(2)> Public eftposbank0 As String
        <VBFixedString(3)> Public eftposcat0 As String
        ''' <summary>
        ''' ArcForm lists these names, trimmed, as payment choices 1 to 5, or as "Card n" when
        ''' blank.
        ''' </summary>
        <VBFixedString(15)> Public card1name0 As String
        <VBFixedString(2)> Public card1bank0 As String
        <VBFixedString(3)> Public card1cat0 As String
        <VBFixedString(15)> Public card2name0 As String
        <VBFixedString(2)> Public card2bank0 As String
        <VBFixedString(3)> Public card2cat0 As String
        <VBFixedString(15)> Public card3name0 As String
        <VBFixedString(2)> Public card3bank0 As String
        <VBFixedString(3)> Public card3cat0 As String
        <VBFixedString(15)> Public card4name0 As String
        <VBFixedString(2)> Public card4bank0 As String
        <VBFixedString(3)> Public card4cat0 As String
        <VBFixedString(15)> Public card5name0 As String
        <VBFixedString(2)> Public card5bank0 As String
        <VBFixedString(3)> Public card5cat0 As String
    End Structure

    ' 106 characters, as posSetup's, so that either reads the other's file
    Public Structure IvCompSetupRec
        <VBFixedString(1)> Public ivprefix0 As String
        <VBFixedString(20)> Public ivprelist0 As String
        <VBFixedString(85)> Public spare0 As String
    End Structure

    ' 106 characters
    Public Structure PosCompSetupRec
        ''' <summary>
        ''' PartFileName0 has the 8 characters of PosLine.FileName0. ivprefix0 is at 9, InvLayout0
        ''' at 10, IusePrinterOpt0 at 11 and ScrNo0 at 12–13.
        ''' </summary>
        <VBFixedString(8)> Public PartFileName0 As String
        <VBFixedString(1)> Public ivprefix0 As String
        <VBFixedString(1)> Public InvLayout0 As String
        <VBFixedString(1)> Public IusePrinterOpt0 As String
        <VBFixedString(2)> Public ScrNo0 As String
        <VBFixedString(1)> Public IxTwo0 As String
        <VBFixedString(1)> Public IDockPrint0 As String
        <VBFixedString(1)> Public IDrawPrint0 As String
        <VBFixedString(1)> Public Alwaysprint0 As String
        <VBFixedString(1)> Public AlwaysPrintAccount0 As String
        <VBFixedString(1)> Public PrintAccountx20 As String
        <VBFixedString(1)> Public Printlaybyx20 As String
        <VBFixedString(1)> Public round0 As String
        <VBFixedString(1)> Public autotax0 As String
        <VBFixedString(1)> Public datenew0 As String
        <VBFixedString(1)> Public KeepArchives0 As String
        <VBFixedString(1)> Public KeepDaysTakings0 As String
        <VBFixedString(1)> Public logByInv0 As String
        <VBFixedString(1)> Public poleOn0 As String
        ''' <summary>
        ''' poleMess0 at 28–67 is the widest field. Apart from PartFileName0 and ScrNo0, every other
        ''' field here is one character.
        ''' </summary>
        <VBFixedString(40)> Public poleMess0 As String
        <VBFixedString(1)> Public itemsOnPole0 As String
        <VBFixedString(1)> Public IAskQut0 As String
        <VBFixedString(1)> Public IAskPrice0 As String
        <VBFixedString(1)> Public IAskDis0 As String
        <VBFixedString(1)> Public buildAskQty0 As String
        <VBFixedString(1)> Public findpartnum0 As String
        <VBFixedString(1)> Public findpartdes0 As String
        <VBFixedString(1)> Public findpartcatalog0 As String
        <VBFixedString(1)> Public findpartgroup0 As String
        <VBFixedString(1)> Public findpartnote0 As String
        <VBFixedString(1)> Public findreturn0 As String
        <VBFixedString(1)> Public DontCollate0 As String
        <VBFixedString(1)> Public CustomerAsk0 As String
        <VBFixedString(1)> Public Customerlistshow0 As String
        <VBFixedString(1)> Public dontShowOutStanding0 As String
        <VBFixedString(1)> Public StaffAsk0 As String
        <VBFixedString(1)> Public StaffLocked0 As String
        <VBFixedString(1)> Public usertypeIn0 As String
        <VBFixedString(1)> Public AskOrderNo0 As String
        <VBFixedString(1)> Public AskchequeNo0 As String
        <VBFixedString(1)> Public QCashCk0 As String
        <VBFixedString(1)> Public chkbutOpt0 As String
        <VBFixedString(1)> Public CashOutCk0 As String
        <VBFixedString(1)> Public hidelayby0 As String
        <VBFixedString(1)> Public StopDrawCards0 As String
        <VBFixedString(1)> Public AllToInvoicing0 As String
        <VBFixedString(1)> Public showcost0 As String
        <VBFixedString(1)> Public LineDiscountShow0 As String
        <VBFixedString(1)> Public MustHave8days0 As String
        <VBFixedString(1)> Public OrderOnlyUnpaid0 As String
        <VBFixedString(1)> Public Isoundoff0 As String
        <VBFixedString(1)> Public mailReadReceipt0 As String
        <VBFixedString(1)> Public copyemail0 As String
        ''' <summary>
        ''' The six PinLock flags end the record at 101–106.
        ''' </summary>
        <VBFixedString(1)> Public ArchPinLock0 As String
        <VBFixedString(1)> Public dissPinLock0 As String
        <VBFixedString(1)> Public editPinLock0 As String
        <VBFixedString(1)> Public hotPinLock0 As String
        <VBFixedString(1)> Public pricePinLock0 As String
        <VBFixedString(1)> Public totPinLock0 As String
    End Structure

    ' 217 characters
    Public Structure PinSetupRec
        ''' <summary>
        ''' Four 4-character pins take 1–16. user0 at 17–18 is copied into each new sale's Staff0.
        ''' </summary>
        <VBFixedString(4)> Public pinPoint0 As String
        <VBFixedString(4)> Public pinChangePos0 As String
        <VBFixedString(4)> Public pinArchive0 As String
        <VBFixedString(4)> Public pinPosSetup0 As String
        <VBFixedString(2)> Public user0 As String
        <VBFixedString(5)> Public port0 As String
        <VBFixedString(2)> Public PhComPort0 As String
        <VBFixedString(6)> Public PhBaudRate0 As String
        <VBFixedString(1)> Public keysOn0 As String
        <VBFixedString(1)> Public autoKeys0 As String
        <VBFixedString(1)> Public Maxheight0 As String
        <VBFixedString(1)> Public MaxList0 As String
        <VBFixedString(1)> Public GetContacts0 As String
        <VBFixedString(1)> Public SSL0 As String
        ''' <summary>
        ''' The four mail fields take the last 180 characters, 38–217, after the one-character flags
        ''' at 32–37.
        ''' </summary>
        <VBFixedString(50)> Public EmailAdd0 As String
        <VBFixedString(50)> Public EmailSMTP0 As String
        <VBFixedString(50)> Public smtpUser0 As String
        <VBFixedString(30)> Public smtpPassword0 As String
    End Structure

    ' 257 characters
    Public Structure MemoRec
        ''' <summary>
        ''' Recnum0 1–5 and Account0 6–10. The date follows as day0, Month0 and year0 of 2, 2 and 4
        ''' characters at 11–18, as in PosTopRec.
        ''' </summary>
        <VBFixedString(5)> Public Recnum0 As String
        <VBFixedString(5)> Public Account0 As String
        <VBFixedString(2)> Public day0 As String
        <VBFixedString(2)> Public Month0 As String
        <VBFixedString(4)> Public year0 As String
        <VBFixedString(1)> Public memotag0 As String
        <VBFixedString(1)> Public memotype0 As String
        <VBFixedString(2)> Public From0 As String
        <VBFixedString(1)> Public read0 As String
        <VBFixedString(1)> Public urgent0 As String
        <VBFixedString(5)> Public time0 As String
        <VBFixedString(48)> Public email0 As String
        ''' <summary>
        ''' description0 at 78–257 holds 180 characters, after email0 at 30–77.
        ''' </summary>
        <VBFixedString(180)> Public description0 As String
    End Structure

    ' 144 characters
    Public Structure ContactLine
        ''' <summary>
        ''' One contact of 144 characters. ContactRec keeps five of them, 720 characters in all.
        ''' </summary>
        <VBFixedString(30)> Public contactname0 As String
        <VBFixedString(20)> Public cposition0 As String
        <VBFixedString(14)> Public cph0 As String
        <VBFixedString(14)> Public cfax0 As String
        <VBFixedString(14)> Public cMOB0 As String
        <VBFixedString(50)> Public cemail0 As String
        <VBFixedString(1)> Public ctype0 As String
        <VBFixedString(1)> Public ctag0 As String
    End Structure

    ' 96 characters
    Public Structure BuildRec
        ''' <summary>
        ''' partnum0, catalogNum0 and partname0 keep PartRec's widths of 15, 20 and 45.
        ''' </summary>
        <VBFixedString(5)> Public recBnum0 As String
        <VBFixedString(15)> Public partnum0 As String
        <VBFixedString(20)> Public catalogNum0 As String
        <VBFixedString(45)> Public partname0 As String
        <VBFixedString(6)> Public PartQty0 As String
        <VBFixedString(5)> Public Partfilenum0 As String
    End Structure
    ' An invoice book's list entry: the header fields as LOADInvListFile takes them apart, and
    ' its place in the list.
    Public Structure InvListRec
        ''' <summary>
        ''' Unlike InvTop, these are plain Strings with no fixed width, so entries hold whatever
        ''' text is put in them. ArayRecNum0 has no InvTop counterpart.
        ''' </summary>
        Public recordnum0 As String, IPre0 As String, Stat0 As String, printStat0 As String
        Public PageLen0 As String, Page2recnum0 As String, Actnum0 As String
        Public LinkedActnum0 As String, name0 As String, first0 As String, contact0 As String
        Public add0 As String, city0 As String, post0 As String, Dadd0 As String, Dcity0 As String
        Public Dpost0 As String, add2tag0 As String, sentEmail0 As String, ph0 As String
        Public fax0 As String, MOB0 As String, term0 As String, rate0 As String, md0 As String
        Public IDay0 As String, IMonth0 As String, IYear0 As String, order0 As String
        Public spare10 As String, code0 As String, job0 As String, taxnum0 As String
        Public crdate0 As String, invTotal0 As String, PartPaid0 As String, LabourTot0 As String
        Public invtaxtot0 As String, ProfitXTaxTot0 As String, pointBAL0 As String
        Public Staff0 As String, PaymentType0 As String, locktag0 As String, doctag0 As String
        Public hiretag0 As String, spare20 As String, time0 As String, pda0 As String
        Public notUsed0 As String, ArayRecNum0 As String
    End Structure

    ' An invoice or sale holds 80 lines; a book invoice keeps 20 on its first page and 60 more
    ' on its second.
    Public Structure PosBot
        ''' <summary>
        ''' posItem0 is declared without a size, so it must be sized before use. ArcForm blanks and
        ''' reads indexes 0 to 79, the 80 lines that posbotln's 12,800 characters hold.
        ''' </summary>
        Public posItem0() As PosLine
    End Structure

    Public Structure IvBot
        ''' <summary>
        ''' Also declared without a size. IvBot10 and IvBot20 below are the two pages.
        ''' </summary>
        Public line0() As PosLine
    End Structure

    Public Structure StrIvBot1
        ''' <summary>
        ''' 3200 characters is 20 lines of 160: a first page as a single string, the length IvbotLn
        ''' gives.
        ''' </summary>
        <VBFixedString(3200)> Public str0 As String
    End Structure

    Public Structure StrIvBot2
        ''' <summary>
        ''' 9600 characters is 60 lines of 160: the second page, matching Ivbot2Ln.
        ''' </summary>
        <VBFixedString(9600)> Public str20 As String
    End Structure

    Public Structure MemoText
        ''' <summary>
        ''' MemoText and NotesText each hold 256 characters of free text, more than
        ''' MemoRec.description0's 180.
        ''' </summary>
        <VBFixedString(256)> Public TextMemo0 As String
    End Structure

    Public Structure NotesText
        <VBFixedString(256)> Public TextNotes0 As String
    End Structure

    Public Structure LastInvNo
        ''' <summary>
        ''' Held as an Integer rather than as text, unlike the other records.
        ''' </summary>
        Public Number0 As Integer
    End Structure

    Public Structure SaleMonth
        ''' <summary>
        ''' One month: quantity in 10 characters and value in 12, 22 in all.
        ''' </summary>
        <VBFixedString(10)> Public qty0 As String
        <VBFixedString(12)> Public value0 As String
    End Structure

    ' A part's sales, one entry a month, kept beside the stock file.
    Public Structure SaleFileRec
        ''' <summary>
        ''' VBFixedArray(11) gives 12 entries, 0 to 11, so a part's record is 12 × 22 = 264
        ''' characters.
        ''' </summary>
        <VBFixedArray(11)> Public salesmonth0() As SaleMonth
    End Structure

    Public Structure ContactRec
        ''' <summary>
        ''' VBFixedArray(4) gives five lines, 0 to 4.
        ''' </summary>
        <VBFixedArray(4)> Public cLine0() As ContactLine
    End Structure

    ' Record lengths, each the size of its record as written.
    Public Const poslineLn As Integer = 160
    ''' <summary>
    ''' 80 lines × 160 = 12,800, the whole till sale, which ArcForm reads back on closing.
    ''' </summary>
    Public Const posbotln As Integer = 12800
    Public Const postopln As Integer = 350
    Public Const DayTakeLn As Integer = 190
    Public Const IvTopLn As Integer = 512
    ''' <summary>
    ''' IvbotLn and Ivbot2Ln are 20 and 60 lines of 160.
    ''' </summary>
    Public Const IvbotLn As Integer = 3200
    Public Const Ivbot2Ln As Integer = 9600
    Public Const custln As Integer = 463
    Public Const catln As Integer = 45
    Public Const Userln As Integer = 70
    Public Const utln As Integer = 725
    Public Const hotln As Integer = 69
    Public Const RCln As Integer = 305
    Public Const memoLn As Integer = 257
    Public Const pinsetupln As Integer = 217
    Public Const posCompSetupln As Integer = 106
    Public Const compsetupln As Integer = 106
    Public Const pupln As Integer = 22
    Public Const buildln As Integer = 96
    Public Const headln As Integer = 70
    ' Days a trial runs from its first start.
    Public Const trialDays As Integer = 30

    ' Records
    Public Utilfile0 As UtilRec
    Public pupfile0 As PupRec
    Public AllSetup0 As AllSetupRec
    Public ivCompSetup0 As IvCompSetupRec
    Public posCompSetup0 As PosCompSetupRec
    Public pinSetup0 As PinSetupRec
    ''' <summary>
    ''' part0, parttemp0, custaray0, custtemparay0, toparay0, DayTakeAy0 and PartBuild0 are declared
    ''' without a size and must be ReDim'd before use.
    ''' </summary>
    Public part0() As PartRec
    Public parttemp0() As PartRec
    Public partrec0 As PartRec
    Public linkpartrec0 As PartRec
    Public custrec0 As CustRec
    Public CHECKcust0 As CustRec
    Public custaray0() As CustRec
    Public custtemparay0() As CustRec
    Public posBot0 As PosBot
    Public lastposline0 As PosLine
    ''' <summary>
    ''' ivlist0 and parch0 start with 81 entries, 0 to 80. ArcForm's sales list ReDims parch0 to the
    ''' bot file's line count.
    ''' </summary>
    Public ivlist0(80) As PosLine
    Public parch0(80) As PosLine
    Public PosTop0 As PosTopRec
    Public PosTopArch0 As PosTopRec
    ''' <summary>
    ''' ArcForm shows entries 1 to count after a load. Entry 0 is not listed.
    ''' </summary>
    Public toparay0() As PosTopRec
    Public DaysTake0 As DayTakeRec
    Public DayTakeAy0() As DayTakeRec
    Public TRXrec0 As String
    Public IvTopRec0 As InvTop
    Public IvToptemp0 As InvTop
    ''' <summary>
    ''' Entries 0 to 50001, the same range as ivtaged.
    ''' </summary>
    Public IvAray0(50001) As InvListRec
    Public IvBot10 As IvBot
    Public IvBot20 As IvBot
    Public strivbot10 As StrIvBot1
    Public strivbot20 As StrIvBot2
    ''' <summary>
    ''' Fixed arrays run from 0 to the number given: cat0 has 151 entries, User0 51, bank0 and
    ''' deposit0 21 each, HEAD0 11 and hotkey0 165.
    ''' </summary>
    Public cat0(150) As CatRec
    Public CATREC0 As CatRec
    ''' <summary>
    ''' ArcForm lists User0 1 to 50 and LOADHEAD fills HEAD0 1 to 10, so entry 0 of each is not used
    ''' there.
    ''' </summary>
    Public User0(50) As UserRec
    Public bank0(20) As BankRec
    Public deposit0(20) As BankRec
    Public HEAD0(10) As HeadRec
    Public LEDrec0 As LedRec
    Public hotkey0(164) As HotKeyRec
    Public memo0 As MemoText
    Public notes0 As NotesText
    Public memorec0 As MemoRec
    Public mtemprec0 As MemoRec
    Public contactaray0 As ContactRec
    Public lastinvNo0 As LastInvNo
    Public salefileRec0 As SaleFileRec
    Public Buildrec0 As BuildRec
    Public PartBuild0() As BuildRec

    ' Company, till and files
    Public NetPath As String = ""
    Public memoPath As String = ""
    Public bizName As String = ""
    ''' <summary>
    ''' The till number as text, put into file names: Curbot1.pos and MM-yy-bot1.arc for till 1.
    ''' </summary>
    Public computer As String = "1"
    Public tagCompany As Integer
    Public FILENAME As String = ""
    Public restart As Integer
    Public loadtest As Integer

    ' Dates: day, month and year as two, two and four digits, tomorrow as dd/MM/yyyy, and
    ' todaynumber on the 360-day scale the invoice lists use.
    Public dateday0 As String
    Public datemonth0 As String
    Public dateyear0 As String
    Public tomorrow0 As Date
    Public todaynumber As Double
    Public newdate As Integer

    ' Sale totals
    Public subtot As Decimal
    Public taxtot As Decimal
    Public costTot As Decimal
    Public PointsTot As Decimal
    Public ivTotAmt As Decimal
    Public ivTotTax As Decimal
    Public ivPartPaid As Decimal
    Public ivPointsTot As Decimal
    Public ivcashout As Decimal
    Public cashout As Decimal
    Public temptot As Decimal
    Public tendedtot As Decimal
    Public paidamt As Decimal
    Public changeamount As String
    Public Round As Decimal
    Public tot As Decimal
    Public tot1 As Decimal
    Public sell As Decimal
    Public tax As Decimal
    Public TaxPer As Decimal
    Public qty As Decimal
    ''' <summary>
    ''' ArcForm prints this label before the archived tax total.
    ''' </summary>
    Public taxL As String = "GST"
    Public taxontype(8) As Decimal
    Public taxontypeTill(8) As Decimal
    Public DayTaketop As Integer

    ' Invoice books, archives and lists
    Public Pre As String = ""
    Public InvNumber As Integer
    Public doctype As Integer
    Public copys As Integer
    Public ledrecnum As Integer
    Public listtot As Decimal
    Public listpaid As Decimal
    Public listNPaid As Decimal
    Public listreturn As Integer
    Public overDue(1) As Decimal
    Public Due(1) As Decimal
    ''' <summary>
    ''' ArcForm ReDims this and tags each listed sale at its record number before loading the sales
    ''' list.
    ''' </summary>
    Public ivtaged(50001) As String
    ''' <summary>
    ''' The archive totals: ArcForm zeroes them before a load and prints them after it, and the
    ''' loading routines add into them.
    ''' </summary>
    Public arctot As Decimal
    Public archpaid As Decimal
    Public archNPaid As Decimal
    Public archTax As Decimal
    Public archcost As Decimal
    Public archCashout As Decimal
    Public archCash As Decimal
    Public archChq As Decimal
    Public archEftpos As Decimal
    Public archCards As Decimal

    ' Parts and customers
    Public partarayENDI As Integer
    Public temparayENDI As Integer
    Public custendi As Integer
    Public custrecnum As Integer
    Public custeditTag As Integer
    Public holdgetnameTag As Integer
    Public holdlistindex As Integer
    Public subfind As Integer
    Public keysfind As String = ""

    ' Screens
    Public Rub As String = ""
    Public payChoice As Integer
    Public pinAsked As Integer
    Public cashoutTag As Integer
    Public SkipPayWizzTag As Integer
    Public editBox As Object
    Public scrollbut As Integer
    Public hotmenu As Integer
    Public hotkeynum As Integer
    Public conpos As Integer

    ' Shared counters and scratch values
    Public A As String
    Public CF As String
    Public CY As String
    Public D As Integer
    Public CNT As Integer
    Public H As Integer
    Public I As Integer
    Public J As Integer
    Public K As Integer

    ''' <summary>
    ''' Today's date into dateday0, datemonth0 and dateyear0, tomorrow into tomorrow0, and today on the
    ''' 360-day scale (year * 360 + month * 30 + day) into todaynumber.
    ''' </summary>
    Public Sub loaddate()
        Dim today As Date = DateTime.Today
        dateday0 = Format(today.Day, "00")
        datemonth0 = Format(today.Month, "00")
        dateyear0 = Format(today.Year, "0000")
        ' Today has no time of day, so tomorrow0 is the next midnight.
        tomorrow0 = today.AddDays(1)
        ' Twelve months of 30 days make 360 a year: month 3, day 15 adds 90 + 15 = 105 to the year
        ' × 360.
        todaynumber = today.Year * 360 + today.Month * 30 + today.Day
    End Sub

    ''' <summary>
    ''' The letterhead lines (HEAD0 1 to 10) from LetterHead.fil in the company folder; with no file
    ''' the first line is the company name.
    ''' </summary>
    Public Sub LOADHEAD()
        Dim endi As Integer
        ' Reads up to ten lines, blanking each before its read. The loop stops at the first rc
        ' above the record count endi that loadone hands back.
        For rc As Integer = 1 To 10
            HEAD0(rc).textdata0 = ""
            HEAD0(rc).width0 = ""
            HEAD0(rc).height0 = ""
            loadone("LetterHead.fil", endi, rc, 5, headln)
            If endi < rc Then Exit For
        Next
        ' This fallback also covers a file whose first line is blank.
        If Trim(HEAD0(1).textdata0) = "" Then HEAD0(1).textdata0 = bizName
    End Sub

    ''' <summary>
    ''' The trial check, run at every start with the first letters of the serial. The till holds no
    ''' key check, so every serial runs as a trial: record prog of pup.fil in the till's folder keeps
    ''' the first and the last day the program started. days returns the days used; past the trial's
    ''' days, or with the clock set back before the last start, the program ends.
    ''' </summary>
    Public Sub PUP(ByVal serial As String, ByRef days As Integer, ByVal prog As Integer)
        Dim endi As Integer
        Dim today As Date = DateTime.Today
        Dim first, last As Date
        ' The fields are blanked before loadNoPath, so a record the file lacks parses as no date.
        pupfile0.firstDay0 = ""
        pupfile0.lastDay0 = ""
        pupfile0.starts0 = ""
        loadNoPath("pup.fil", endi, prog, 30, pupln)
        ' A missing record (endi below prog) or an unreadable first day starts the trial today.
        If endi < prog Or Not Date.TryParseExact(Trim(pupfile0.firstDay0), "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, first) Then
            first = today
            pupfile0.firstDay0 = Format(today, "yyyyMMdd")
        End If
        ' Without a readable last day, last equals first, so the clock check compares against the
        ' first day.
        If Not Date.TryParseExact(Trim(pupfile0.lastDay0), "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, last) Then last = first
        ' Whole days since the first start: a first start 12 days ago gives 12, and a run on the
        ' first day gives 0.
        days = CInt((today - first).TotalDays)
        ' today before last catches a clock set back. With trialDays at 30, days = 30 still runs
        ' and 31 ends.
        If today < last Or days > trialDays Then
            ' SystemModal keeps the message above other windows. End then stops the program before
            ' anything is saved, so pup.fil keeps its previous record.
            MsgBox(Trim(serial) & " - The trial period of " & trialDays & " days has ended.", MsgBoxStyle.Critical Or MsgBoxStyle.SystemModal, "Trial")
            End
        End If
        ' Only a start that passes records today as the last day and adds one to starts0. Val of a
        ' blank count is 0, so the first start stores "1".
        pupfile0.lastDay0 = Format(today, "yyyyMMdd")
        pupfile0.starts0 = (Val(pupfile0.starts0) + 1).ToString
        saveNoPath("pup.fil", endi, prog, 30, pupln)
    End Sub

    ''' <summary>Blanks a sale line (blanks are written as a space, as the till's other records are).</summary>
    Public Sub cleanposbot(ByRef line As PosLine)
        ' Every field becomes a single space. ArcForm treats a line whose part number and
        ' description trim to empty as blank and does not list it.
        line.recordNum0 = " "
        line.FileName0 = " "
        line.Qty0 = " "
        line.partnum0 = " "
        line.partname0 = " "
        line.Points0 = " "
        line.cost0 = " "
        line.tax0 = " "
        line.Sell0 = " "
        line.Retail0 = " "
        line.Bulk0 = " "
        line.Trade0 = " "
        line.Wholesale0 = " "
        line.TaxBeforMarkup0 = " "
        line.linkQty0 = " "
        line.posInvRecnum0 = " "
        line.spare0 = " "
    End Sub

    ''' <summary>Starts a new sale header: the cash sale customer at retail rate, nothing paid.</summary>
    Public Sub cleanpostop()
        ' New PosTopRec first sets every field to Nothing. The assignments below then give each of
        ' the record's fields a value.
        PosTop0 = New PosTopRec
        With PosTop0
            .recordnum0 = " "
            .invoiceNo0 = " "
            .Name0 = "** Cash Sale **"
            .add0 = " "
            .city0 = " "
            .post0 = " "
            .ph0 = " "
            ' Account number 1, right-aligned in the 5 characters of actnum0.
            .actnum0 = "    1"
            ' The staff number comes from pinSetup0.user0; both are 2 characters.
            .Staff0 = pinSetup0.user0
            .taxempt0 = "0"
            .Stat0 = " "
            .rate0 = "R"
            .orderNo0 = " "
            .chequeNo0 = " "
            .loadedInv0 = "0"
            ' The date strings that loaddate fills.
            .day0 = dateday0
            .month0 = datemonth0
            .year0 = dateyear0
            .tottax0 = "0"
            .total0 = "0"
            .cashout0 = "0"
            .partpaid0 = "0"
            .cost0 = "0"
            .cash0 = "0"
            .Cheque0 = "0"
            .card10 = "0"
            .card20 = "0"
            .card30 = "0"
            .card40 = "0"
            .card50 = "0"
            .eftpos0 = "0"
            .tended0 = "0"
            .points0 = "0"
            .spare0 = " "
        End With
    End Sub

    ''' <summary>Blanks the customer record custrec0.</summary>
    Public Sub ClearcustRecord()
        ' As with the sale header, the record is replaced and then every field is set. pointYN0,
        ' add2Tag0 and locktag0 start at "0" and rate0 at "R", as in cleanpostop.
        custrec0 = New CustRec
        With custrec0
            .custnum0 = " " : .name0 = " " : .first0 = " " : .contact0 = " " : .add0 = " " : .city0 = " "
            .post0 = " " : .ph0 = " " : .fax0 = " " : .MOB0 = " " : .term0 = " " : .spare10 = " " : .code0 = " "
            .pointYN0 = "0" : .pointBAL0 = "0" : .lastinv0 = " " : .lastdate0 = " " : .rate0 = "R" : .md0 = " "
            .credact0 = " " : .taxnum0 = " " : .serday0 = " " : .email0 = " " : .LINK0 = " " : .add2Tag0 = "0"
            .Dadd0 = " " : .Dcity0 = " " : .Dpost0 = " " : .locktag0 = "0" : .doc0 = " " : .ccat0 = " "
            .ActToPay0 = " " : .ActType0 = " " : .spare0 = " " : .chTag0 = " "
        End With
    End Sub

    ''' <summary>Capitalises the first letter of each word: "big nails" gives "Big Nails".</summary>
    Public Function BCaseF(ByVal text As String) As String
        ' Nothing gives an empty string.
        If text Is Nothing Then Return ""
        Dim chars() As Char = text.ToCharArray()
        For n As Integer = 0 To chars.Length - 1
            ' Only letters after a space are raised, and the rest are left as they are: "big
            ' NAILS" gives "Big NAILS", and "half-inch" gives "Half-inch".
            If n = 0 OrElse chars(n - 1) = " "c Then chars(n) = Char.ToUpper(chars(n))
        Next
        Return New String(chars)
    End Function

    ''' <summary>
    ''' The tax share of a part payment: amount paid of a total that carries totaltax. 57.50 paid of
    ''' 115.00 with 15.00 tax gives 7.50.
    ''' </summary>
    Public Function GettaxonsubF(ByVal amount As Decimal, ByVal total As Decimal, ByVal totaltax As Decimal) As Decimal
        ' A zero total returns 0 instead of dividing by zero.
        If total = 0 Then Return 0
        ' Multiplies before dividing: 57.50 × 15.00 = 862.50, then / 115.00 = 7.50.
        Return amount * totaltax / total
    End Function

    ''' <summary>
    ''' The on-screen keys' insert: text with ins put in at position pos (0 based) of a text ln long;
    ''' pos moves on past ins, where the keys put the caret back.
    ''' </summary>
    Public Function edittext(ByVal text As String, ByVal ins As String, ByRef pos As Integer, ByVal ln As Integer) As String
        ' pos is clamped to 0 to ln. With text "ABCD", ins "X", pos 2 and ln 4, the result is
        ' "ABXCD" and pos becomes 3.
        If pos < 0 Then pos = 0
        If pos > ln Then pos = ln
        Dim at As Integer = pos
        ' at keeps the insert point while pos moves past the inserted text.
        pos = pos + Len(ins)
        Return text.Substring(0, at) & ins & text.Substring(at)
    End Function

    ''' <summary>
    ''' The till's colours: RGB gives a Color, as the screens assign it to colour properties.
    ''' </summary>
    Public Function RGB(ByVal red As Integer, ByVal green As Integer, ByVal blue As Integer) As Color
        ' Alpha is 255. A part outside 0 to 255 makes Color.FromArgb throw ArgumentException.
        Return Color.FromArgb(red, green, blue)
    End Function

End Module
