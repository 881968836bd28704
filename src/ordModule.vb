Module ordModule
    'this module is the data for all sales and quotes
    Public checkstop As Integer = 0
    Public tagCompany As Integer
    Public caseShowMsg As Integer
    Public A As String
    Public B As String
    Public C As String
    Public D As String
    Public Rub As String
    Public I As Integer
    Public H As Integer
    Public J As Integer
    Public K As Integer
    Public P As Integer
    Public Q As Integer
    Public CNT As Integer
    Public copys As Integer
    Public cat As Integer
    Public nogst As Integer
    ''' <summary>
    ''' Takes the text of a currency-formatted zero up to its first "0", so with a format like
    ''' "$0.00" this holds "$". It is worked out once from the culture in force when the module
    ''' loads. Where the currency symbol follows the number, the result is empty.
    ''' </summary>
    Public CY As String = Microsoft.VisualBasic.Left(Microsoft.VisualBasic.Format(0, "c"), Microsoft.VisualBasic.Format(0, "c").IndexOf("0"))
    Public CF As String = "0.00"
    Public temprub As Decimal
    Public taxtot As Decimal
    Public taxxper As Decimal
    Public temptot As Decimal
    Public subtot As Decimal
    Public tot1 As Decimal
    Public tot2 As Decimal
    Public tot As Decimal
    Public Gtot As Decimal
    Public cost As Decimal
    Public TaxPer As Decimal
    Public tax As Decimal
    Public CurrQtyRec As Decimal
    Public qty As Decimal
    Public sell As Decimal
    Public totsell As Decimal
    Public subtax As Decimal
    Public totcost As Decimal
    Public totTax As Decimal
    Public totlabour As Decimal
    Public labourcost As Decimal
    Public totparts As Decimal
    Public Partscost As Decimal
    Public PointsTot As Decimal
    Public PartPaid As Decimal
    Public ProfitXTaxTot As Decimal
    Public keysfind As String         ' holds key data from key borad to find name
    Public PricesDialogshow As Integer = 0  ' no user access  0=no Access  1= access granted 2 = toobar visible
    Public Row As Integer                   ' holds row location for diferent uses in practice
    Public lastrow As Integer
    Public partpay As Integer
    Public lastrecin As String
    Public catnum As Integer
    Public catexit As Integer
    Public NetPath As String
    Public computer As String
    Public pin As String
    Public bizName As String
    Public custlisttype As Integer
    Public password As Integer
    Public loadtest As Integer
    Public pageNum As Integer = 1
    Public newpage As Integer = 0
    Public current() As Decimal
    Public Due() As Decimal
    Public overDue() As Decimal
    Public FILENAME As String
    Public DocManType As Integer
    Public pinUnlocked As Integer
    Public payoptPrn As Integer
    Public printToT As Integer
    Public emailType As Integer
    Public TaxTotal As Decimal
    Public PointsTotal As Decimal
    Public ivlin As Integer
    Public emailCleantag As Integer
    Public defPrinter As String
    Public exportboxs As Integer
    Public banknum As Integer
    Public banklistindex As Integer

    Public firstmonth As Integer
    Public lastmonth As Integer
    Public taxyear As String
    Public todaynumber As Double
    ''' <summary>
    ''' Declared without a type, so it is an Object. loaddate stores a string in it.
    ''' </summary>
    Public todayDate0
    Public datemonth0 As String
    Public datedash0 As String
    Public dateyear0 As String
    Public dateday0 As String
    <VBFixedString(7)> Public filedate0 As String

    Public listtype As Decimal
    Public listreturn As Integer
    Public invreturn As Integer
    Public finddata As String
    Public toptext As String
    Public listtot As Decimal
    Public sublisttot As Decimal
    Public listpaid As Decimal
    Public sublistpaid As Decimal
    Public listNPaid As Decimal
    Public sublistNPaid As Decimal
    Public listallnum As Integer
    Public listallindex As Integer
    Public viewtype As Integer
    Public doctype As Integer
    Public nopt As Integer

    Public SlistTot As Decimal
    Public subSlistTot As Decimal
    Public SlistProf As Decimal
    Public subSlistProf As Decimal
    Public SlistGP As Decimal
    Public subSlistGP As Decimal
    Public Slistnum As Integer
    Public Slistindex As Integer

    Public LogoImage As Bitmap
    Public payImage1 As Bitmap
    Public payImage2 As Bitmap
    Public payImage3 As Bitmap
    Public payImage4 As Bitmap

    Public hotkey0() As hotkey ' setting for hot key

    'invoice
    Public AllSetup0 As AllSetup
    Public IvTopRec0 As InvTop
    Public IvAray0() As InvTop
    ''' <summary>
    ''' Record length of AllSetup. Its field widths add to exactly 1024 characters, so a new field
    ''' must take the same number of characters out of spare0 or this length no longer matches the
    ''' structure.
    ''' </summary>
    Public SUln As Integer = 1024 '(1) AllSetup line nums
    Public IvArayEndi As Integer
    Public IvArayRecNum As Integer
    Public Paycount As Integer
    Public InvEndi As Integer
    Public InvNumber As Integer '(1) no temp rec on invopen to but number  invoice number
    Public Pre As String '(1)holds the name of inv pre I or O as temp var until copy
    Public newinvtag As Integer '(1)know a new inv is being entered to by-pass cat date 0
    Public statName As String '(1)
    ''' <summary>
    ''' Record length of InvTop. Its field widths add to exactly 512 characters, and notUsed0 is the
    ''' last padding field.
    ''' </summary>
    Public IvTopLn As Integer = 512
    ''' <summary>
    ''' One InvLine is 128 characters wide, so 2560 holds 20 lines (ivbot1).
    ''' </summary>
    Public IvbotLn As Integer = 2560
    ''' <summary>
    ''' 7680 is 60 InvLine records of 128 characters. With the 20 lines of ivbot1 that makes 80
    ''' lines, matching the top index of ivlist0 and IvListOrig0.
    ''' </summary>
    Public Ivbot2Ln As Integer = 7680
    Public plist0() As InvLine
    ''' <summary>
    ''' Upper bound 80 gives 81 slots, 0 to 80.
    ''' </summary>
    Public ivlist0(80) As InvLine
    Public IvListOrig0(80) As InvLine
    Public saleslistendi As Integer
    Public temp0() As InvLine
    Public tempENDI As Integer
    Public IvBot10 As ivbot1
    Public IvBot20 As ivbot2

    'credit note
    Public CredNew As Integer = 0
    ''' <summary>
    ''' Matches reccord, whose field widths add to 256 characters.
    ''' </summary>
    Public cRCln As Integer = 256
    Public recENDI As Integer
    Public temprec0 As reccord
    Public UNDELETE0 As reccord
    Public CHECK0 As reccord
    Public rec0() As reccord
    Public custln As Integer = 464
    Public csort As Integer = 1
    ''' <summary>
    ''' 624 is 13 salerec entries of 48 characters each, the width given to salesmonth0.
    ''' </summary>
    Public saleLn As Integer = 624
    Public paynum() As Integer
    Public payendi As Integer
    Public BSBnum As String
    Public chequetype As String 'f select bank
    Public recnum As Integer
    Public delnum As Integer
    Public chknum As String     'new check number
    Public memo0 As memo
    Public custbank0 As cbank
    Public notes0 As notes

    'custform
    Public CUSTNEW As Integer
    Public CUSTfindList As Integer  '== to view customers
    Public custlistnum As Integer
    Public custlistindex As Integer
    Public FindText As String
    Public FindLett As String
    Public subfind As Integer
    Public findaray0() As cust
    Public custrec0 As cust
    Public CHECKcust0 As cust
    Public custDEL0 As cust
    Public custdelnum As Integer
    Public custaray0() As cust
    Public custendi As Integer
    Public custrecnum As Integer
    Public custtemparay0() As cust
    Public custtempendi As Integer
    Public CustServAray0() As cust
    Public custservendi As Integer
    Public servListnum As Integer
    Public servListindex As Integer

    'part form
    Public partrec0 As Partrec
    Public linkpartrec0 As Partrec
    Public part0() As Partrec
    Public parttemp0() As Partrec
    Public Buildrec0 As Partrec
    Public partarayENDI As Integer
    Public temparayENDI As Integer
    ''' <summary>
    ''' 256 is also the summed width of LedReccord.
    ''' </summary>
    Public lRCln As Integer = 256
    ''' <summary>
    ''' Matches Partrec, whose field widths add to 416 characters.
    ''' </summary>
    Public Const partln As Integer = 416

    Public fileNote0 As fileNote
    Public salefileRec0 As salefile

    Public LEDrec0 As LedReccord
    Public ledrecnum As Integer
    Public remitNum As String      'remittence number for banking
    ''' <summary>
    ''' Matches depositnumfile: 8 + 10 + 12 + 2 = 32.
    ''' </summary>
    Public depln As Integer = 32
    ''' <summary>
    ''' Upper bound 500 gives 501 slots.
    ''' </summary>
    Public deposit0(500) As depositnumfile
    Public deposENDI As Integer    'passes cash/cheque number to ledger file
    Public deposrec As Integer
    Public age0() As agearray
    Public agetemp0() As agearray
    Public ageEndi As Integer
    Public agelistnum As Integer
    Public agelistindex As Integer
    Public asort As Integer
    Public agebooks As String

    Public bank0(20) As bank
    ''' <summary>
    ''' Matches bank: 20 + 10 + 20 + 1 + 5 + 27 + 13 = 96.
    ''' </summary>
    Public bkln As Integer = 96

    Public User0(50) As User
    ''' <summary>
    ''' Matches User: 2 + 14 = 16.
    ''' </summary>
    Public Userln As Integer = 16

    Public CATREC0 As catarray
    ''' <summary>
    ''' Upper bound 155 gives 156 slots.
    ''' </summary>
    Public cat0(155) As catarray
    ''' <summary>
    ''' Matches catarray, whose field widths add to 64 characters.
    ''' </summary>
    Public catln As Integer = 64
    Public group0(5) As String

    Public CompSetup0 As CompSetup
    Public compsetupln As Integer = 2048

    Public Utilfile0 As Utilfil
    Public utln As Integer = 704

    Public pinSetup0 As pinSetup
    ''' <summary>
    ''' Matches pinSetup, whose field widths add to 250 characters.
    ''' </summary>
    Public pinsetupln As Integer = 250

    Public PartBuild0() As PartBuild
    Public buildendi As Integer
    Public buildFileNum As Integer
    ''' <summary>
    ''' Matches PartBuild: 5 + 15 + 20 + 45 + 6 + 5 = 96.
    ''' </summary>
    Public buildln As Integer = 96
    Public buildtag As Integer
    Public buildpart As String
    Public BUILDamt As Decimal
    Public bldfile As String

    Public hotmenu As Integer       'fast keys
    ''' <summary>
    ''' Matches hotkey, whose field widths add to 80 characters.
    ''' </summary>
    Public hotln As Integer = 80

    ''' <summary>
    ''' Slots 1 to 18 are filled by LOADHEAD; slot 0 is not used by it.
    ''' </summary>
    Public HEAD0(18) As head        'comp head

    ''' <summary>
    ''' Fills every field with text of exactly its fixed width, so a cleaned header keeps the
    ''' 512-character layout. recordnum0 is not touched and keeps its value.
    ''' </summary>
    Public Sub cleanInvTop(ByRef invtopclean0 As InvTop)
        invtopclean0.IPre0 = Space(1)
        invtopclean0.Stat0 = Space(1)
        invtopclean0.printStat0 = "0"
        invtopclean0.PageLen0 = " 0"
        invtopclean0.Page2recnum0 = Space(5)
        invtopclean0.Actnum0 = Space(5)
        invtopclean0.LinkedActnum0 = Space(5)
        invtopclean0.name0 = Space(40)
        invtopclean0.first0 = Space(15)
        invtopclean0.contact0 = Space(30)
        invtopclean0.add0 = Space(40)
        invtopclean0.city0 = Space(30)
        invtopclean0.post0 = Space(8)
        invtopclean0.Dadd0 = Space(40)
        invtopclean0.Dcity0 = Space(30)
        invtopclean0.Dpost0 = Space(8)
        invtopclean0.add2tag0 = "0"
        invtopclean0.sentEmail0 = "0"
        invtopclean0.ph0 = Space(14)
        invtopclean0.fax0 = Space(14)
        invtopclean0.MOB0 = Space(14)
        ' "07" with md0 "D" gives default terms of 7 by day.
        invtopclean0.term0 = "07"
        invtopclean0.rate0 = "R"
        invtopclean0.md0 = "D"
        ' These dates come from loaddate. Until it has run they are Nothing.
        invtopclean0.IDay0 = dateday0
        invtopclean0.IMonth0 = datemonth0
        invtopclean0.IYear0 = dateyear0
        invtopclean0.order0 = Space(16)
        invtopclean0.spare10 = Space(16)
        invtopclean0.code0 = Space(16)
        invtopclean0.job0 = Space(16)
        invtopclean0.taxnum0 = Space(14)
        ' Stored as yyyymmdd, 8 characters.
        invtopclean0.crdate0 = dateyear0 & datemonth0 & dateday0
        invtopclean0.invTotal0 = Space(11)
        invtopclean0.PartPaid0 = Space(10)
        invtopclean0.LabourTot0 = Space(10)
        invtopclean0.invtaxtot0 = Space(10)
        invtopclean0.ProfitXTaxTot0 = Space(10)
        invtopclean0.pointBAL0 = Space(14)
        invtopclean0.Staff0 = Space(3)
        invtopclean0.PaymentType0 = Space(10)
        invtopclean0.locktag0 = "0"
        invtopclean0.doctag0 = "0"
        invtopclean0.hiretag0 = "0"
        invtopclean0.ArayRecNum0 = Space(5)
        invtopclean0.time0 = Space(5)
        invtopclean0.pda0 = Space(5)
        invtopclean0.notUsed0 = Space(8)
    End Sub
    ''' <summary>
    ''' Needs AllSetup0 loaded, because the points and tax flags are copied from it.
    ''' </summary>
    Public Sub cleanInvline(ByRef invLineClean0 As InvLine)
        invLineClean0.recordNum0 = Space(5)
        invLineClean0.FileName0 = Space(8)
        invLineClean0.Qty0 = Space(6)
        invLineClean0.partnum0 = Space(15)
        invLineClean0.partname0 = Space(45)
        invLineClean0.Points0 = Trim(AllSetup0.PointsPerDoll0)
        invLineClean0.cost0 = Space(10)
        invLineClean0.tax0 = Space(4)
        invLineClean0.CurrQtyRecv0 = Space(10)
        ' "0" plus 9 spaces fills the 10-character width.
        invLineClean0.TotQtyRecv0 = "0" & Space(9)
        ' Val of a blank setting is 0, so the flag is never left empty.
        invLineClean0.TaxBeforMarkup0 = Val(AllSetup0.TaxBeforMarkup0).ToString
        invLineClean0.bin0 = Space(6)
        invLineClean0.linkQty0 = Space(6)
        invLineClean0.spare0 = " "
    End Sub
    ''' <summary>
    ''' custnum0 is not reset here. term0 "7" with md0 "D" mirrors the invoice defaults.
    ''' </summary>
    Public Sub ClearcustRecord()
        custrec0.name0 = " "
        custrec0.first0 = " "
        custrec0.contact0 = " "
        custrec0.add0 = "  "
        custrec0.city0 = " "
        custrec0.post0 = " "
        custrec0.ph0 = " "
        custrec0.fax0 = " "
        custrec0.MOB0 = " "
        custrec0.term0 = "7"
        custrec0.spare10 = " "
        custrec0.code0 = " "
        custrec0.pointYN0 = "0"
        custrec0.pointBAL0 = "0"
        custrec0.lastinv0 = " "
        custrec0.lastdate0 = " "
        custrec0.rate0 = "R"
        custrec0.md0 = "D"
        custrec0.credact0 = " "
        custrec0.taxnum0 = " "
        custrec0.serday0 = " "
        custrec0.email0 = " "
        custrec0.LINK0 = " "
        custrec0.add2Tag0 = "0"
        custrec0.Dadd0 = " "
        custrec0.Dcity0 = " "
        custrec0.Dpost0 = " "
        custrec0.locktag0 = "0"
        custrec0.doc0 = "0"
        custrec0.ccat0 = "0"
        custrec0.ActToPay0 = "0"
        custrec0.ActType0 = "0"
        custrec0.spare0 = Space(15)
    End Sub
    Private Function GetFontFromRecordf(ByVal rcnum As Integer) As Font
        If RTrim(LTrim(HEAD0(rcnum).fontname0)).Equals("") Then
            HEAD0(rcnum).fontname0 = RTrim(LTrim("Times New Roman"))
        End If
        ' Size is always 22 here; sizenum0 of the record is not read. A blank font name is
        ' replaced by Times New Roman and written back into HEAD0.
        Dim fnt As New System.Drawing.Font(RTrim(LTrim(HEAD0(rcnum).fontname0)), 22, FontStyle.Regular)
        If HEAD0(rcnum).boldtype0.Equals("1") Then
            ' Each flag ORs into the style of the font built so far, so bold, italic and underline
            ' can combine.
            fnt = New Font(fnt, fnt.Style Or FontStyle.Bold)
        End If
        If HEAD0(rcnum).ittype0.Equals("1") Then
            fnt = New Font(fnt, fnt.Style Or FontStyle.Italic)
        End If
        If HEAD0(rcnum).underline0.Equals("1") Then
            fnt = New Font(fnt, fnt.Style Or FontStyle.Underline)
        End If
        GetFontFromRecordf = fnt
    End Function
    ''' <summary>
    ''' Must run after NetPath is set, since the image paths are relative to it.
    ''' </summary>
    Sub LOADHEAD()
        Dim t As String
        Dim w As Integer

        For I = 1 To 18
            t = "lhead1.fil"
            w = 18
            ' 192 equals the summed field widths of the head structure. Records 1 to 18 go into
            ' HEAD0, and index 0 is never filled.
            loadone(t, w, I, 5, 192)
        Next I
        ' From here on any failing statement is skipped. For example, an unreadable image file
        ' leaves that bitmap as it was and moves to the next entry.
        On Error Resume Next
        ordform.biznamelabel.Font = GetFontFromRecordf(1)
        ordform.biznamelabel.Text = RTrim(LTrim(HEAD0(1).textdata0))
        ' Entries 17 and 13 to 16 hold file names relative to NetPath. A missing file clears the
        ' name and substitutes the white resource bitmap, so these bitmaps are never left Nothing
        ' by this branch.
        If System.IO.File.Exists(NetPath & Trim$(LTrim$(HEAD0(17).textdata0))) Then
            SetHeadImage(LogoImage, LoadHeadBitmap(NetPath & RTrim(LTrim(HEAD0(17).textdata0))))
        Else
            HEAD0(17).textdata0 = ""
            SetHeadImage(LogoImage, New Bitmap(My.Resources.white))
        End If
        If System.IO.File.Exists(NetPath & Trim$(LTrim$(HEAD0(13).textdata0))) Then
            SetHeadImage(payImage1, LoadHeadBitmap(NetPath & RTrim(LTrim(HEAD0(13).textdata0))))
        Else
            HEAD0(13).textdata0 = ""
            SetHeadImage(payImage1, New Bitmap(My.Resources.white))
        End If
        If System.IO.File.Exists(NetPath & Trim$(LTrim$(HEAD0(14).textdata0))) Then
            SetHeadImage(payImage2, LoadHeadBitmap(NetPath & RTrim(LTrim(HEAD0(14).textdata0))))
        Else
            HEAD0(14).textdata0 = ""
            SetHeadImage(payImage2, New Bitmap(My.Resources.white))
        End If
        If System.IO.File.Exists(NetPath & Trim$(LTrim$(HEAD0(15).textdata0))) Then
            SetHeadImage(payImage3, LoadHeadBitmap(NetPath & RTrim(LTrim(HEAD0(15).textdata0))))
        Else
            HEAD0(15).textdata0 = ""
            SetHeadImage(payImage3, New Bitmap(My.Resources.white))
        End If
        If System.IO.File.Exists(NetPath & Trim$(LTrim$(HEAD0(16).textdata0))) Then
            SetHeadImage(payImage4, LoadHeadBitmap(NetPath & RTrim(LTrim(HEAD0(16).textdata0))))
        Else
            HEAD0(16).textdata0 = ""
            SetHeadImage(payImage4, New Bitmap(My.Resources.white))
        End If
    End Sub
    Private Function LoadHeadBitmap(ByVal path As String) As Bitmap
        Using img As Image = Image.FromFile(path)
            Return New Bitmap(img)
        End Using
    End Function
    Private Sub SetHeadImage(ByRef target As Bitmap, ByVal newImage As Bitmap)
        If target IsNot Nothing Then target.Dispose()
        target = newImage
    End Sub
    Sub loaddate()
        ' Str puts a leading space before positive numbers, hence the LTrim and Mid(..., 2, 4).
        ' This gives "MM-YYYY", for example "03-2024".
        todayDate0 = Right("0" & LTrim(Str(Month(Now))), 2) & "-" & Mid(Str(Year(Now)), 2, 4)
        dateday0 = Right("0" & LTrim(Str(Microsoft.VisualBasic.DateAndTime.Day(Now))), 2)
        datemonth0 = Right("0" & LTrim(Str(Microsoft.VisualBasic.DateAndTime.Month(Now))), 2)
        datedash0 = "-"
        dateyear0 = Mid(Str(Microsoft.VisualBasic.DateAndTime.Year(Now)), 2, 4)
        ' This is a day count that treats every month as 30 days and every year as 360 days.
        ' Example: 15 March 2024 gives 2024*360 + 3*30 + 15 = 728745. Differences between two such
        ' numbers only approximate calendar days.
        todaynumber = (Val(dateyear0) * 360) + (Val(datemonth0) * 30) + Val(dateday0)
        ' Must come after the date fields above, because TaxYearSet reads datemonth0 and
        ' dateyear0.
        TaxYearSet()
    End Sub
    ''' <summary>
    ''' Needs AllSetup0 loaded and loaddate run first. It sets firstmonth and lastmonth, which
    ''' taxYearF and YearF depend on.
    ''' </summary>
    Sub TaxYearSet()
        firstmonth = (Val(AllSetup0.startmonth0))
        ' A blank or out-of-range start month falls back to 7.
        If firstmonth < 1 Or firstmonth > 12 Then firstmonth = 7
        lastmonth = (firstmonth - 1)
        If lastmonth = 0 Then lastmonth = 12
        ' Months after the last month of the tax year belong to the next tax year. Example: with
        ' start 7, lastmonth is 6, so August 2024 gives "2025" and March 2024 gives "2024". With
        ' start 1, lastmonth is 12 and the tax year always equals the calendar year.
        If (Val(datemonth0)) > lastmonth Then
            taxyear = Trim(Str((Val(dateyear0) + 1)))
        Else
            taxyear = Trim(dateyear0)
        End If
    End Sub
    ''' <summary>
    ''' Finds the tax share of a part price in the same ratio that fullTaxamt bears to FullPrice. A
    ''' zero subPrice or fullTaxamt returns 0 before any division.
    ''' </summary>
    Function GettaxonsubF(ByVal subPrice As Decimal, ByVal FullPrice As Decimal, ByVal fullTaxamt As Decimal) As Decimal
        If subPrice = 0 Or fullTaxamt = 0 Then
            Return 0
        Else
            ' The share is subPrice * fullTaxamt / FullPrice, rounded to 2 decimals.
            ' Example: with 110 and 10, a subPrice of 55 gives 5.00. At 15%, with 115 and 15, a
            ' subPrice of 115 gives 15.00. If FullPrice is 0 while fullTaxamt is not, the
            ' division throws DivideByZeroException.
            Dim shareTax As Decimal = subPrice * fullTaxamt / FullPrice
            Return Val(Format(shareTax, "0.00"))
        End If
    End Function
    ''' <summary>
    ''' With nogst = 0, FullPrice already includes tax and the tax is taken out of it. Any other
    ''' nogst value charges tax on costPrice instead.
    ''' </summary>
    Function GetTaxF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal TaxPer As Decimal, ByVal nogst As Decimal) As Decimal
        ' A zero cost with nogst = 1 leaves the function with its default value of 0.
        If costPrice = 0 And nogst = 1 Then Exit Function
        If nogst = 0 Then
            ' Example: 110 at 10% gives 110 / 110 * 10 = 10.
            Return (FullPrice / (100 + TaxPer)) * TaxPer
        Else
            ' Example: a cost of 100 at 10% gives 10.
            Return costPrice * (TaxPer / 100)
        End If
    End Function
    ''' <summary>
    ''' Gives the markup percent on cost once the tax is removed from FullPrice. The tax is worked
    ''' the same way as in GetTaxF, so the two stay consistent.
    ''' </summary>
    Function GetMarkupF(ByVal costPrice As Decimal, ByVal FullPrice As Decimal, ByVal Taxper As Decimal, ByVal nogst As Decimal) As Decimal
        Dim cali As Decimal
        Dim cal As Decimal
        ' A zero cost returns 0 here, which also keeps the division by costPrice below from being
        ' reached.
        If costPrice = 0 Then Exit Function
        If nogst = 0 Then
            cali = (FullPrice / (100 + Taxper)) * Taxper
            ' Example with tax included: full 110, tax 10%, cost 50 gives a tax of 10, then (110 -
            ' 10 - 50) / 50 = 1, returned as 100.
            cal = ((FullPrice - cali) - costPrice) / costPrice
            Return cal * 100
        Else
            cali = costPrice * (Taxper / 100)
            ' Example with tax on cost: full 105, tax 10%, cost 50 gives a tax of 5, then (105 - 5
            ' - 50) / 50 = 1, returned as 100.
            cal = ((FullPrice - cali) - costPrice) / costPrice
            Return cal * 100
        End If
    End Function
    ''' <summary>
    ''' The inverse of GetMarkupF for the same nogst value. Each branch rebuilds the FullPrice that
    ''' GetMarkupF takes apart.
    ''' </summary>
    Function GetSellF(ByVal costPrice As Decimal, ByVal markup As Decimal, ByVal Taxper As Decimal, ByVal nogst As Decimal) As Decimal
        Dim amtNotax As Decimal
        If nogst = 0 Then
            ' Here tax is charged on the marked-up price. Example: cost 50, markup 100, tax 10
            ' gives 100, then 110.
            amtNotax = costPrice + (costPrice * (markup / 100))
            Return amtNotax + ((amtNotax * Taxper) / 100)
        Else
            ' Here tax is on cost only and markup is added after it. Example: cost 50, tax 10
            ' gives 55, plus a markup of 50 gives 105.
            amtNotax = costPrice + (costPrice * (Taxper / 100))
            Return amtNotax + (costPrice * (markup / 100))
        End If
    End Function
    ''' <summary>
    ''' Maps a calendar month and year to its tax year using the firstmonth left by TaxYearSet. It
    ''' also overwrites the module-level lastmonth.
    ''' </summary>
    Function taxYearF(ByVal monthin As Integer, ByVal yearin As Integer) As Integer
        lastmonth = (firstmonth - 1)
        If lastmonth = 0 Then lastmonth = 12
        If monthin > lastmonth Then
            Return yearin + 1
        Else
            Return yearin
        End If
    End Function
    ''' <summary>
    ''' The reverse of taxYearF. Example: with start 7, tax year 2025 and month 9 gives 2024, while
    ''' month 3 gives 2025.
    ''' </summary>
    Function YearF(ByVal monthin As Integer, ByVal taxyearin As Integer) As Integer
        lastmonth = (firstmonth - 1)
        If lastmonth = 0 Then lastmonth = 12
        ' A tax year of 0 means the current taxyear set by TaxYearSet.
        If taxyearin = 0 Then taxyearin = Val(taxyear)
        If monthin > lastmonth Then
            Return taxyearin - 1
        Else
            Return taxyearin
        End If
    End Function
    ''' <summary>
    ''' Same name as the Visual Basic RGB but returns a System.Drawing.Color. CByte throws
    ''' OverflowException for values outside 0 to 255.
    ''' </summary>
    Function RGB(ByVal redn As Integer, ByVal greenn As Integer, ByVal bluen As Integer) As Color
        Return System.Drawing.Color.FromArgb(CByte(redn), CByte(greenn), CByte(bluen))
    End Function
    Function CapsLock() As Boolean
        Dim c As Boolean
        c = My.Computer.Keyboard.CapsLock
        Return c
    End Function
    ''' <summary>
    ''' Text shorter than 2 characters once trimmed comes back unchanged. The string is passed
    ''' ByVal, so the caller's copy is not altered.
    ''' </summary>
    Function BCaseF(ByVal textdata As String) As String
        Dim New0 As String
        Dim next0 As Integer
        If Trim(textdata).Length < 2 Then
            New0 = UCase(textdata & " ")
            Return textdata
        End If
        Mid(textdata, 1, 1) = UCase(Mid(textdata, 1, 1))
        For next0 = 2 To Len(textdata)
            ' Upper-cases any character after a space, period or comma; other letters keep their
            ' case. Example: "john smith,ltd" gives "John Smith,Ltd", and "JOHN" stays "JOHN".
            If Mid(textdata, next0 - 1, 1) = " " Or Mid(textdata, next0 - 1, 1) = "." Or Mid(textdata, next0 - 1, 1) = "," Then Mid(textdata, next0, 1) = UCase(Mid(textdata, next0, 1))
        Next next0
        Return textdata
    End Function
    Sub panborder(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs, ByVal redn As Integer, ByVal Greenn As Integer, ByVal Bluen As Integer)
        Using p As New System.Drawing.Pen(RGB(redn, Greenn, Bluen))
            ' sender is late-bound, so it must be a control exposing DisplayRectangle.
            Dim R As System.Drawing.Rectangle = sender.DisplayRectangle
            ' DrawRectangle covers width + 1 by height + 1 pixels, so shrinking by 1 keeps the right
            ' and bottom edges inside the control.
            R.Height -= 1 : R.Width -= 1
            e.Graphics.DrawRectangle(p, R)
        End Using
    End Sub
    Sub DialComPort(ByVal Portnum As String, ByVal BaudRate As String, ByVal number As String)
        On Error GoTo L0
        ' Val reads only leading numeric text, so a number that begins with a bracket or a letter
        ' counts as 0 and is refused.
        If Val(number) = 0 Then
            MsgBox("No Phone Number was found", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' The port name must start with upper-case "COM", and the baud rate must read as a nonzero
        ' number.
        If Mid(Portnum, 1, 3) <> "COM" Or Val(BaudRate) = 0 Then
            MsgBox("No Phone Dialing Setups found" & vbLf & "Check Setups in Phone Book", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' 8 data bits, no parity, one stop bit.
        Dim port = New System.IO.Ports.SerialPort(Portnum, Val(BaudRate), System.IO.Ports.Parity.None, 8, System.IO.Ports.StopBits.One)
        port.NewLine = Environment.NewLine
        port.DiscardNull = False
        port.Handshake = System.IO.Ports.Handshake.XOnXOff
        port.Open()
        ' &C1 and &D2 are set before the D command, T selects tone dialing, and the trailing ";"
        ' keeps the modem in command mode after dialing so the handset can carry the call.
        port.WriteLine("AT&C1&D2Dt " & number & ";" & vbCrLf)
        ' The message box blocks until OK is pressed, and only then is ATH sent to hang up the
        ' modem side.
        MsgBox("Dialing " & number & " Please Pick Up Hand set and click Ok" & vbLf & "OR Press OK to Hang Up", MsgBoxStyle.Information)
        port.WriteLine("ATH" & vbCrLf)
' The normal path falls through to this label as well, so the port is closed after hanging up.
' Errors raised after On Error GoTo also land here.
L0:     If Err.Number <> 0 Then MsgBox("Phone Dialing Failed" & vbLf & Err.Description, MsgBoxStyle.Critical)
        port.Close()
    End Sub
    Sub loadhelp(ByVal helpfile As String)
        ' CurDir is the process working directory at the time of the call, which is not
        ' necessarily the program folder. Rub is module-level so the failure message can show the
        ' path that was tried.
        Rub = CurDir() & "\help\" & helpfile
        On Error GoTo L0
        Dim p As New Process
        p.StartInfo.FileName = Rub
        p.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
        ' Opening by file name hands a document to its associated program. Dispose releases only
        ' the Process object; the started program keeps running.
        p.Start()
        p.Dispose()
        Exit Sub
' Resume Next here stops an error in the message box from raising again inside the handler.
L0:     On Error Resume Next
        MsgBox("HELP FILES COULD NOT LOAD " & Rub)
    End Sub
    Sub loadprogram(ByVal program As String)
        ' The program path is likewise taken relative to the current working directory.
        Rub = CurDir() & "\" & program
        On Error GoTo L0
        Dim p As New Process
        p.StartInfo.FileName = Rub
        p.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        p.Start()
        p.Dispose()
        Exit Sub
L0:     On Error Resume Next
        MsgBox("PROGRAM FILE COULD NOT LOAD " & Rub)
    End Sub
    ''' <summary>
    ''' Header record for one document. Its widths must stay in step with IvTopLn (512), and each
    ''' clean value below is sized to its field width.
    ''' </summary>
    Public Structure InvTop
        ''' <summary>
        ''' Dim inside a Structure declares a public field, the same as Public.
        ''' </summary>
        <VBFixedString(5)> Dim recordnum0 As String
        <VBFixedString(1)> Public IPre0 As String                            ' identifys it as an I=invoice or O=quote or N=dockt
        <VBFixedString(1)> Public Stat0 As String                            '  unpaid -- 1 = printed   D= paid completed
        <VBFixedString(1)> Public printStat0 As String                       ' printed == 1, not printed == 0
        <VBFixedString(2)> Public PageLen0 As String                         '  all pages lenght except start this record always = 0
        <VBFixedString(5)> Public Page2recnum0 As String                     'record num if next page  0 = no next page
        <VBFixedString(5)> Public Actnum0 As String                          '  customer account  number
        <VBFixedString(5)> Public LinkedActnum0 As String                    'linked customer account  number 0 = no link chache goes to main account value =v accnum or c cache number
        <VBFixedString(40)> Public name0 As String                       '  customer account  trading name
        <VBFixedString(15)> Public first0 As String                      '(4)  customer account  first name
        <VBFixedString(30)> Public contact0 As String                    '(5)  customer account contact name
        <VBFixedString(40)> Public add0 As String                        '(6)  customer account  address
        <VBFixedString(30)> Public city0 As String                       '(7)  customer account  city
        <VBFixedString(8)> Public post0 As String                        '(8)  customer account  post code
        <VBFixedString(40)> Public Dadd0 As String                       '(6)  delivery account  address
        <VBFixedString(30)> Public Dcity0 As String                      '(7)  delivery account  city
        <VBFixedString(8)> Public Dpost0 As String                       '(8)  delivery account  post code
        <VBFixedString(1)> Public add2tag0 As String                     '1= use delivery address
        <VBFixedString(1)> Public sentEmail0 As String                   '1=sent via email 0=not sent
        <VBFixedString(14)> Public ph0 As String                         '(9)  customer account  phone number
        <VBFixedString(14)> Public fax0 As String                        '(10)  customer account  fax number
        <VBFixedString(14)> Public MOB0 As String                        '  customer account  Mobile number
        <VBFixedString(2)> Public term0 As String                        '(11)  customer account terms
        <VBFixedString(1)> Public rate0 As String                        '(12)  customer account cash or retail  rate C =cash R= retail
        <VBFixedString(1)> Public md0 As String                          '(13)  customer account terms by Month or Day M or D
        <VBFixedString(2)> Public IDay0 As String                        '( ) customer account  Invoice day
        <VBFixedString(2)> Public IMonth0 As String                      '( )  customer account  invoice month
        <VBFixedString(4)> Public IYear0 As String                       '( )  customer account  invoice year
        <VBFixedString(16)> Public order0 As String                      '(20) customer account job number
        <VBFixedString(16)> Public spare10 As String                     '(21) customer account  spare
        <VBFixedString(16)> Public code0 As String                       '(22) customer account  code number
        <VBFixedString(16)> Public job0 As String                        '(23) customer account  job  number
        <VBFixedString(14)> Public taxnum0 As String                     '(24)  customer account  tax number
        <VBFixedString(8)> Public crdate0 As String                      '( )  order credit note date if invoiced
        <VBFixedString(11)> Public invTotal0 As String                   '(39) total of inv
        <VBFixedString(10)> Public PartPaid0 As String                   '(36) parts paid amount
        <VBFixedString(10)> Public LabourTot0 As String                  '(37) total labour charge
        <VBFixedString(10)> Public invtaxtot0 As String                      '(38) total tax charged
        <VBFixedString(10)> Public ProfitXTaxTot0 As String
        <VBFixedString(14)> Public pointBAL0 As String                   '(25)  customer account  points balance
        <VBFixedString(3)> Public Staff0 As String                       '00=working 01=serviced  02=paint 03== finish
        <VBFixedString(10)> Public PaymentType0 As String                '(27) last Payment method  on sale 0 = not taken
        <VBFixedString(1)> Public locktag0 As String                     '(30)  customer account locked on eomth marked deleted
        <VBFixedString(1)> Public doctag0 As String                      '1=test doc 2=live doc 0=no doc  eomth open /copy no 1/2
        <VBFixedString(1)> Public hiretag0 As String                 '0= sale order 1 = hire or store order    (48)
        <VBFixedString(5)> Public ArayRecNum0 As String                   ' otherwise they will save N in the array
        '           note 1(4)  note2(16)   note3(16)   note4(16)
        <VBFixedString(5)> Public time0 As String                        ' Time recorded at save
        <VBFixedString(5)> Public pda0 As String                         ' pda   usew1 2  3  4  for number data 1 to 13 to eomth
        <VBFixedString(8)> Public notUsed0 As String                     ' notUsed
        Public Overrides Function ToString() As String
            ' SortIndex picks the sort key. IPre0 & ArayRecNum0 is appended to most keys so equal
            ' keys still order by document.
            If SortIndex > 0 And SortIndex < 13 Then
                If SortIndex = 1 Then
                    Return IPre0 & ArayRecNum0
                ElseIf SortIndex = 2 Then
                    Return Actnum0 & IPre0 & ArayRecNum0
                ElseIf SortIndex = 3 Then
                    Return name0 & IPre0 & ArayRecNum0
                ElseIf SortIndex = 4 Then
                    Return Stat0 & IPre0 & ArayRecNum0
                ElseIf SortIndex = 5 Then
                    Return IYear0 & IMonth0 & IDay0 & md0 & term0
                ElseIf SortIndex = 6 Then
                    Return crdate0 & time0 & IPre0 & ArayRecNum0
                ElseIf SortIndex = 7 Then
                    Return IYear0 & IMonth0 & IDay0 & ArayRecNum0
                ElseIf SortIndex = 8 Then
                    ' Printed plus emailed gives 0, 1 or 2 ahead of the record number.
                    Dim s As Double = Val(printStat0) + Val(sentEmail0)
                    Return s.ToString & ArayRecNum0
                ElseIf SortIndex = 9 Then
                    Return invTotal0
                ElseIf SortIndex = 10 Then
                    Return job0
                ElseIf SortIndex = 11 Then
                    Return order0
                ElseIf SortIndex = 12 Then
                    Return contact0
                End If
            Else
                ' SortIndex outside 1 to 12 sorts by record number.
                Return ArayRecNum0
            End If
        End Function
    End Structure

    ''' <summary>
    ''' One invoice line record. Its field widths add to 128 characters, the unit that IvbotLn and
    ''' Ivbot2Ln are multiples of.
    ''' </summary>
    Public Structure InvLine
        '                                           1   word length
        <VBFixedString(5)> Dim recordNum0 As String                          '(5)  inv record number custnum
        <VBFixedString(8)> Dim FileName0 As String                           '(6)  inv recordfilename
        '                                   sell qty  costprice sell   tax    labour points
        '                                    parts    cost    amt   amt    parts  subcon
        <VBFixedString(6)> Dim Qty0 As String                         '(28)
        <VBFixedString(15)> Dim partnum0 As String                    '(16)  inv  part  number
        <VBFixedString(45)> Dim partname0 As String                   '(29)  inv  part  name
        <VBFixedString(1)> Dim Points0 As String                      '(30)  inv   =1 points 2=shop
        <VBFixedString(10)> Dim cost0 As String                       '(40)  inv   parts cost
        <VBFixedString(4)> Dim tax0 As String                         '(41)   pack size of qty
        <VBFixedString(10)> Dim CurrQtyRecv0 As String                     '(42)   tot qty
        <VBFixedString(10)> Dim TotQtyRecv0 As String                     '(42)
        <VBFixedString(1)> Dim TaxBeforMarkup0 As String                      '(43)
        <VBFixedString(6)> Dim bin0 As String                      '(1)  bin1  cross dock number for invoicing and  back orders for suplier 2
        <VBFixedString(6)> Dim linkQty0 As String                      '(43)   parts number
        <VBFixedString(1)> Dim spare0 As String                      '(43)
        Public Overrides Function ToString() As String
            ' Numeric fields are zero-padded to a fixed width, so a text sort follows numeric
            ' order for values that are not negative.
            If SortIndex > 0 And SortIndex < 8 Then
                If SortIndex = 1 Then
                    Return partnum0
                ElseIf SortIndex = 2 Then
                    Return partname0
                ElseIf SortIndex = 3 Then
                    Return Format(Val(cost0) * (1 + Val(tax0) / 100), "0000000.00")
                ElseIf SortIndex = 4 Then
                    Return Format((Val(Qty0)), "00000.00")
                ElseIf SortIndex = 5 Then
                    ' The keys of 3 and 5 are the unit cost with its tax and that × Qty0, as the
                    ' purchase history shows them.
                    Return Format(Val(cost0) * (1 + Val(tax0) / 100) * Val(Qty0), "0000000.00")
                ElseIf SortIndex = 6 Then
                    Return spare0 & linkQty0 & bin0
                ElseIf SortIndex = 7 Then
                    Return Trim(TotQtyRecv0) & bin0
                End If
            Else
                ' Outside 1 to 7 the key is the same as SortIndex 6.
                Return spare0 & linkQty0 & bin0
            End If
        End Function
    End Structure

    ''' <summary>
    ''' One customer record. ClearcustRecord resets everything except custnum0.
    ''' </summary>
    Public Structure cust
        '                                             1   word length
        <VBFixedString(5)> Public custnum0 As String                         '  customer number
        <VBFixedString(40)> Public name0 As String                       '  customer account  trading name
        <VBFixedString(15)> Public first0 As String                      '(4)  customer account  first name
        <VBFixedString(30)> Public contact0 As String                    '(5)  customer account contact name
        <VBFixedString(40)> Public add0 As String                        '(6)  customer account  address
        <VBFixedString(30)> Public city0 As String                       '(7)  customer account  city
        <VBFixedString(8)> Public post0 As String                        '(8)  customer account  post code
        <VBFixedString(14)> Public ph0 As String                         '(9)  customer account  phone number
        <VBFixedString(14)> Public fax0 As String                        '(10)  customer account  fax number
        <VBFixedString(14)> Public MOB0 As String                        '   customer account  mobile number
        <VBFixedString(2)> Public term0 As String                        '(11)  customer account terms
        <VBFixedString(16)> Public spare10 As String                     '(21) customer account  CODE number
        <VBFixedString(16)> Public code0 As String                       '(22) customer account  job  number
        <VBFixedString(1)> Public pointYN0 As String                     '(23)  y use mem point
        <VBFixedString(14)> Public pointBAL0 As String                   '(25)  customer account  points balance
        <VBFixedString(6)> Public lastinv0 As String                     '(6863)  customer account last invoice num
        <VBFixedString(10)> Public lastdate0 As String                   '(68)  customer account last invoice date in yyyy-mm-dd
        <VBFixedString(1)> Public rate0 As String                        '(12)  customer account cash or retail  rate C =cash R= retail
        <VBFixedString(1)> Public md0 As String                          '(13)  customer account terms by Month or Day M or D
        <VBFixedString(15)> Public credact0 As String                    '(70) customer that owes money people owed
        <VBFixedString(14)> Public taxnum0 As String                     '(24)  customer account  tax number
        <VBFixedString(3)> Public serday0 As String                      '(7476)  customer account  service day
        <VBFixedString(48)> Public email0 As String                      '(75) account email address
        <VBFixedString(5)> Public LINK0 As String                        '(76) link number from record to base record
        <VBFixedString(1)> Public add2Tag0 As String                     '1= use delivery address                                                         '(14) order account infomation from here on accum que on row count
        <VBFixedString(40)> Public Dadd0 As String                       '(6)  delivery account  address
        <VBFixedString(30)> Public Dcity0 As String                      '(7)  delivery account  city
        <VBFixedString(8)> Public Dpost0 As String                       '(8)  delivery account  post code
        '                                           '(14) end order account infomation
        <VBFixedString(1)> Public locktag0 As String                     '(30)  customer account locked on eomth marked deleted
        <VBFixedString(1)> Public doc0 As String                         '(31)  customer account doc 0= invoice 1= doc
        <VBFixedString(3)> Public ccat0 As String                        '(32) credit note catagory number default account
        <VBFixedString(1)> Public ActToPay0 As String                    '(47)  =1 is supplier  = 2 is inactive  9=Ignore
        <VBFixedString(1)> Public ActType0 As String                     '(9091)  account type  0= customer 1= supplier 2 inactive 9 other ignore
        <VBFixedString(15)> Public spare0 As String                      '(47)      spare  CODE   ignore
        Public Overrides Function ToString() As String
            ' Unlisted SortIndex values fall back to the customer number.
            If SortIndex = 0 Then
                Return custnum0
            ElseIf SortIndex = 1 Then
                Return name0 & first0
            ElseIf SortIndex = 2 Then
                Return contact0 & name0
            ElseIf SortIndex = 3 Then
                Return add0 & name0
            ElseIf SortIndex = 4 Then
                Return Dadd0 & name0
            ElseIf SortIndex = 5 Then
                Return email0
            ElseIf SortIndex = 6 Then
                Return Format((Val(pointBAL0)), "0000000000.00")
            ElseIf SortIndex = 7 Then
                Return custnum0
            ElseIf SortIndex = 10 Then
                ' Subtracting from 20000 makes larger spare0 values sort first in an ascending
                ' text sort. Example: 150 gives "19850".
                Return Format((20000 - Val(spare0)), "00000")
            ElseIf SortIndex = 11 Then
                Return serday0
            ElseIf SortIndex = 12 Then
                Return custnum0
            ElseIf SortIndex = 13 Then
                Return name0 & first0
            ElseIf SortIndex = 14 Then
                Return ph0
            ElseIf SortIndex = 15 Then
                Return MOB0
            ElseIf SortIndex = 16 Then
                ' Reorders characters 7 to 10, 4 to 5 and 1 to 2, so the text is read as
                ' dd?mm?yyyy and sorts as yyyymmdd. Example: "25-12-2023" gives "20231225".
                Return Mid(lastdate0, 7, 4) & Mid(lastdate0, 4, 2) & Mid(lastdate0, 1, 2)
            ElseIf SortIndex = 17 Then
                ' credact0 is cut up by the same positions as lastdate0.
                Return Mid(credact0, 7, 4) & Mid(credact0, 4, 2) & Mid(credact0, 1, 2)
            ElseIf SortIndex = 18 Then
                Return contact0
            ElseIf SortIndex = 19 Then
                Return add0
            Else
                Return custnum0
            End If
        End Function
    End Structure

    ''' <summary>
    ''' One part record. Its widths must stay in step with partln (416).
    ''' </summary>
    Public Structure Partrec
        '                                         1   word length
        <VBFixedString(5)> Public recordNum0 As String                       '(1)  part record num    (partled checkpart find part   ) (partplace, partmove, partbuild, partbuy)
        <VBFixedString(15)> Public groupNam0 As String                       '(2)  part group name
        <VBFixedString(15)> Public partnum0 As String                        '(3)  part number
        <VBFixedString(45)> Public partname0 As String                       '(4)  part name
        <VBFixedString(20)> Public catalogNum0 As String                     '(5)  catalog number or vin number
        <VBFixedString(15)> Public LinkPartNum0 As String                    '(6)  LinkPartNum
        <VBFixedString(6)> Public LinkPartQut0 As String                     '(7)  Part Qut
        <VBFixedString(5)> Public LinkPartrecnum0 As String                  '(8)  other recnum
        <VBFixedString(1)> Public minstk0 As String                          '(1) (partorder) if stock tag goes down on part order see if this should be on order
        <VBFixedString(1)> Public Points0 As String                          '(pointcuror) end of row 1=point  else dis
        <VBFixedString(1)> Public Musthave0 As String                        '(parteommit)
        <VBFixedString(1)> Public Build0 As String                           '(9) 0= not build 1= is this part is to build
        <VBFixedString(1)> Public AskQut0 As String                          '(invoicecursor)
        <VBFixedString(1)> Public AskPrice0 As String                        '(invoicecursor)
        <VBFixedString(1)> Public AskDiscount0 As String                     '(invoicecursor)
        <VBFixedString(1)> Public AskCostAt0 As String                       '(invoicecursor)
        <VBFixedString(10)> Public buy0 As String                       '(10) Buy price without includeding  tax             (partslistcursor) (part$ ) buy cost or labour charge
        <VBFixedString(10)> Public cost0 As String                       '(22) price we buy it for  before tax and markup
        <VBFixedString(4)> Public tax0 As String                         '(23) The tax we pay on it      marginal = this amount
        <VBFixedString(10)> Public wholeSale0 As String                  '(11) amount of profit charged on cost ( sell price before tax)
        <VBFixedString(10)> Public Bulk0 As String                       '(10) Retial price including tax
        <VBFixedString(10)> Public Trade0 As String                  '(12) Profit:tax devided number if gst price ex  gst free retial exept tax base price and qty number for sell
        <VBFixedString(10)> Public Retail0 As String                     '(13) price / if gst turn to nogst tax based retial
        <VBFixedString(3)> Public RollBackCode0 As String                'rollbac code
        <VBFixedString(1)> Public RBPoints0 As String                'rollbac points
        <VBFixedString(10)> Public buy20 As String                         ' previous buy
        <VBFixedString(10)> Public cost20 As String                          '(15) last tax without includeding tax
        <VBFixedString(10)> Public wholeSale20 As String                     '(16) retail price before tax and markup might be same as no gst retial
        <VBFixedString(10)> Public bulk20 As String                        '(17) previous tax amount Sells tax free amount calc at sell or invoice
        <VBFixedString(10)> Public Trade20 As String                  '(18) hold the previous markup to revert on invoice
        <VBFixedString(10)> Public Retail20 As String                '  ***** this was = qty numder */  to realign
        <VBFixedString(6)> Public PerPack0 As String                         '(19) hold the nonused text for part notes
        <VBFixedString(6)> Public NormHeld0 As String                        '(95) on hand now
        <VBFixedString(6)> Public ReOrderAt0 As String                       '(20)  This is displayed to retail as ['part or pack]
        <VBFixedString(8)> Public Stock0 As String                         '(22) used for labour book or time keeping on job 'unkown
        <VBFixedString(6)> Public OnOrder0 As String                           '(95) old stock level
        <VBFixedString(5)> Public PartDate0 As String                          '(23) serrial break down list
        <VBFixedString(5)> Public SuppAct0 As String                '(24)  supplier account number
        <VBFixedString(1)> Public AddValInStock0 As String               ' note for part     if empty we work it out that way
        <VBFixedString(1)> Public TaxBeforMarkup0 As String    ' note for part     if empty we work it out that way
        <VBFixedString(3)> Public categoryNum0 As String                     '(25) catagory number no recors
        <VBFixedString(1)> Public TempTag0 As String                         '(50) set on exit = recorded amount if so       temp tag on exit
        <VBFixedString(1)> Public NoPrint0 As String                         '(34) yes or no  group job description on invoice or order
        <VBFixedString(1)> Public Documents0 As String                       '(36) yes or no   Document inside
        <VBFixedString(35)> Public partpict0 As String                       '(85) 35 letters part picture name
        <VBFixedString(6)> Public bin0 As String                       '(26)  cross dock number for invoicing and  back orders for suplier 2
        <VBFixedString(1)> Public Hire0 As String                                       'for hire
        <VBFixedString(6)> Public backord0 As String                       '(26)  cross dock number for invoicing and  back orders for suplier 2
        <VBFixedString(6)> Public oldStock0 As String                                    'hold last stock level on reorder point
        <VBFixedString(50)> Public partnote0 As String

        Public Overrides Function ToString() As String
            ' The buy price is padded to 11 characters ahead of the part number, so equal prices
            ' order by part number.
            If SortIndex >= 0 And SortIndex < 11 Then
                If SortIndex = 0 Then
                    Return Format((Val(recordNum0)), "00000")
                ElseIf SortIndex = 1 Then
                    Return partnum0 & catalogNum0
                ElseIf SortIndex = 2 Then
                    Return partname0 & partnum0
                ElseIf SortIndex = 3 Then
                    Return catalogNum0 & partnum0
                ElseIf SortIndex = 4 Then
                    Return Format((Val(buy0)), "00000000.00") & partnum0
                End If
            Else
                Return partnum0 & catalogNum0
            End If
        End Function
    End Structure


    Public Structure agearray
        <VBFixedString(40)> Public actnam0 As String
        <VBFixedString(5)> Public actrecnum0 As String
        <VBFixedString(14)> Public phone0 As String
        <VBFixedString(14)> Public mob0 As String
        <VBFixedString(1)> Public md0 As String
        <VBFixedString(1)> Public email0 As String

        Public currAge As Decimal   ' current age of this old act
        Public dueAge As Decimal   ' current age of th
        Public OdueAge As Decimal   ' current age of th
        Public totAge As Decimal   ' current age of th
        Public daysAge As Decimal   ' current age of this old act
        Public terms As Decimal   ' current age of this old act
        Public Overrides Function ToString() As String
            ' Amounts are zero-padded to 13 characters so text order follows amount order for
            ' values that are not negative.
            If SortIndex > 0 And SortIndex < 11 Then
                If SortIndex = 0 Then
                    Return actnam0
                ElseIf SortIndex = 1 Then
                    Return Format((daysAge), "00000")
                ElseIf SortIndex = 2 Then
                    Return Format((currAge), "0000000000.00")
                ElseIf SortIndex = 3 Then
                    Return Format((dueAge), "0000000000.00")
                ElseIf SortIndex = 4 Then
                    Return Format((OdueAge), "0000000000.00")
                ElseIf SortIndex = 5 Then
                    Return Format((totAge), "0000000000.00")
                ElseIf SortIndex = 6 Then
                    Return Format((terms), "00000") & md0
                ElseIf SortIndex = 7 Then
                    Return phone0
                ElseIf SortIndex = 8 Then
                    Return mob0
                ElseIf SortIndex = 9 Then
                    Return email0
                ElseIf SortIndex = 10 Then
                    Return Format((actrecnum0), "00000")
                End If
            Else
                Return actnam0
            End If
        End Function
    End Structure
    Public Structure catarray

        <VBFixedString(3)> Public catrec0 As String                          ' category number
        <VBFixedString(25)> Public catnam0 As String                         '(115) category name 19
        <VBFixedString(3)> Public catper0 As String                          ' category percentage
        <VBFixedString(1)> Public catgroup0 As String                        '(48)  A= assets C= creditors D= descrips L= liabilities
        <VBFixedString(4)> Public Field10 As String                          '(1)  field 1 goes onto basic <4
        <VBFixedString(4)> Public Field20 As String                          '(2)  field 2 goes onto basic <5
        <VBFixedString(4)> Public Field30 As String                      ' as above on 162   <7 download
        <VBFixedString(4)> Public Field40 As String                      ' as above on 162   <0
        <VBFixedString(1)> Public tag0 As String                             '(2) reset tag      inact=I    use for pin discription
        <VBFixedString(15)> Public sparecat0 As String                       '(8) number filt for software
        Public Overrides Function ToString() As String
            ' SortIndex 0 pads the category number to 3 digits, for example " 7" to "007". Any
            ' other value sorts by name.
            If SortIndex = 0 Then
                Return Right("000" & Trim(catrec0), 3)
            Else
                Return catnam0
            End If
        End Function
    End Structure
    ''' <summary>
    ''' Settings record whose fixed widths add to SUln (1024). spare0 absorbs the unused length.
    ''' </summary>
    Public Structure AllSetup
        <VBFixedString(6)> Public notUSED0 As String
        <VBFixedString(12)> Public spare10 As String
        <VBFixedString(4)> Public taxdefault0 As String
        <VBFixedString(1)> Public TaxBeforMarkup0 As String
        <VBFixedString(1)> Public gstaccrual0 As String
        <VBFixedString(2)> Public startmonth0 As String '(812) end of month 0= nether
        <VBFixedString(1)> Public DeposCashCk0 As String '(838) end of month 0= nether
        <VBFixedString(1)> Public DeposChqCk0 As String '(854) end of month 0= nether
        <VBFixedString(1)> Public DeposOtherCk0 As String '(855) end of month 0= nether
        <VBFixedString(3)> Public remitNumber0 As String '(880) end of month 0= nether
        <VBFixedString(15)> Public noNum0 As String                'no
        <VBFixedString(15)> Public InvCodeName0 As String               '  name of invCODE eg make model car     spare1
        <VBFixedString(15)> Public InvSpareName0 As String               '  name of invspare eg wheel plate        spare10
        <VBFixedString(15)> Public InvOrderName0 As String              '(56)  ('7) customer account  Job      SPARE
        <VBFixedString(15)> Public InvjobName0 As String                 '  name of invjob eg time reg line rego   job
        <VBFixedString(4)> Public InvPerBook0 As String               ' labour book ratie per
        <VBFixedString(1)> Public PointsPerDoll0 As String '(20)
        <VBFixedString(15)> Public OrdCodeName0 As String               '  name of invCODE eg make model car     spare1
        <VBFixedString(15)> Public OrdSpareName0 As String               '  name of invspare eg wheel plate        spare10
        <VBFixedString(4)> Public OrdPerBook0 As String                ' labour book ratie per
        <VBFixedString(14)> Public MySTaxNum0 As String
        <VBFixedString(3)> Public deletedays0 As String   ' day inteval to auto del
        <VBFixedString(2)> Public interval0 As String   ' saletimer  select doubleding
        <VBFixedString(1)> Public soundAlarm0 As String   ' saletimer  select double ding
        <VBFixedString(8)> Public card1name0 As String
        <VBFixedString(8)> Public card2name0 As String
        <VBFixedString(8)> Public card3name0 As String
        <VBFixedString(8)> Public card4name0 As String
        <VBFixedString(8)> Public card5name0 As String
        <VBFixedString(3)> Public card1cat0 As String
        <VBFixedString(3)> Public card2cat0 As String
        <VBFixedString(3)> Public card3cat0 As String
        <VBFixedString(3)> Public card4cat0 As String
        <VBFixedString(3)> Public card5cat0 As String
        <VBFixedString(3)> Public chequecat0 As String
        <VBFixedString(3)> Public eftposcat0 As String
        <VBFixedString(3)> Public cashcat0 As String
        <VBFixedString(2)> Public card1bank0 As String
        <VBFixedString(2)> Public card2bank0 As String
        <VBFixedString(2)> Public card3bank0 As String
        <VBFixedString(2)> Public card4bank0 As String
        <VBFixedString(2)> Public card5bank0 As String
        <VBFixedString(2)> Public chequebank0 As String
        <VBFixedString(2)> Public eftposbank0 As String
        <VBFixedString(2)> Public cashbank0 As String
        <VBFixedString(4)> Public custCardPre0 As String
        <VBFixedString(774)> Public spare0 As String
    End Structure

    Public Structure CompSetup
        <VBFixedString(3)> Public TOPaline0 As String
        <VBFixedString(3)> Public LEFTaline0 As String
        <VBFixedString(1)> Public ordprefix0 As String
        <VBFixedString(26)> Public ordprelist0 As String
        <VBFixedString(1)> Public ShowOwedTotals0 As String
        <VBFixedString(1)> Public OGST0 As String
        <VBFixedString(1)> Public Oautotax0 As String
        <VBFixedString(1)> Public Oround0 As String
        <VBFixedString(1)> Public OCalc4Dec0 As String
        <VBFixedString(1)> Public OPrintSpare0 As String
        <VBFixedString(1)> Public OPrintCode0 As String
        <VBFixedString(60)> Public ordnote10 As String
        <VBFixedString(60)> Public ordnote20 As String
        <VBFixedString(60)> Public notfillNote0 As String
        <VBFixedString(60)> Public FilledNote0 As String
        <VBFixedString(60)> Public OrdOverDueNote0 As String
        <VBFixedString(3)> Public ordcat0 As String  ' look up account cat noget4 screen prompt
        <VBFixedString(2)> Public ordbank0 As String ' look up account bank  ordform info bar
        <VBFixedString(1)> Public OprintLhead0 As String
        <VBFixedString(1)> Public OprintBox0 As String
        <VBFixedString(1)> Public OblueBox0 As String
        <VBFixedString(1)> Public OprintExTax0 As String
        <VBFixedString(1)> Public OprintNoPart0 As String
        <VBFixedString(1)> Public OColumnPart0 As String
        <VBFixedString(1)> Public OAskAmounts0 As String
        <VBFixedString(1)> Public ordLayout0 As String
        <VBFixedString(1)> Public OxTwo0 As String
        <VBFixedString(1)> Public Osoundoff0 As String
        <VBFixedString(1)> Public OAskQut0 As String
        <VBFixedString(1)> Public OAskPrice0 As String
        <VBFixedString(6)> Public LastEditOrdNum0 As String
        <VBFixedString(1)> Public OPrintTaxPrice0 As String
        <VBFixedString(1)> Public OstockListFull0 As String
        <VBFixedString(8)> Public PartFileName0 As String
        <VBFixedString(1)> Public findName0 As String
        <VBFixedString(1)> Public findFirstName0 As String
        <VBFixedString(1)> Public findAddress0 As String
        <VBFixedString(1)> Public findCity0 As String
        <VBFixedString(1)> Public findPostCode0 As String
        <VBFixedString(1)> Public findPhone0 As String
        <VBFixedString(1)> Public findContact0 As String
        <VBFixedString(1)> Public findSpare0 As String
        <VBFixedString(1)> Public findCode0 As String
        <VBFixedString(1)> Public findmob0 As String
        <VBFixedString(1)> Public findemail0 As String
        <VBFixedString(1)> Public findpartnum0 As String
        <VBFixedString(1)> Public findpartdes0 As String
        <VBFixedString(1)> Public findpartcatalog0 As String
        <VBFixedString(1)> Public findpartgroup0 As String
        <VBFixedString(1)> Public findpartnote0 As String
        <VBFixedString(1)> Public ReselectScan0 As String
        <VBFixedString(1)> Public wordRAP0 As String
        <VBFixedString(1)> Public ExportShow0 As String
        <VBFixedString(1)> Public ExportView0 As String
        <VBFixedString(1)> Public DontCollate0 As String
        <VBFixedString(522)> Public spare0 As String
    End Structure
    ''' <summary>
    ''' 2560 characters is 20 InvLine records.
    ''' </summary>
    Public Structure ivbot1
        <VBFixedString(2560)> Public line0() As InvLine
    End Structure
    ''' <summary>
    ''' 7680 characters is 60 InvLine records.
    ''' </summary>
    Public Structure ivbot2
        <VBFixedString(7680)> Public line0() As InvLine
    End Structure
    ''' <summary>
    ''' Ledger record of 256 characters, sharing its first 169 characters of layout with reccord.
    ''' </summary>
    Public Structure LedReccord
        <VBFixedString(5)> Public recnum0 As String
        <VBFixedString(3)> Public cat0 As String
        <VBFixedString(2)> Public mon0 As String
        <VBFixedString(4)> Public year0 As String
        <VBFixedString(2)> Public day0 As String
        <VBFixedString(30)> Public nam0 As String
        <VBFixedString(30)> Public dis0 As String
        <VBFixedString(12)> Public inv0 As String
        <VBFixedString(10)> Public chk0 As String
        <VBFixedString(2)> Public BANK0 As String
        <VBFixedString(1)> Public bkrec0 As String
        <VBFixedString(12)> Public RecTot0 As String
        <VBFixedString(12)> Public RecPer0 As String
        <VBFixedString(12)> Public order0 As String
        <VBFixedString(8)> Public remit0 As String
        <VBFixedString(8)> Public deposit0 As String
        <VBFixedString(10)> Public tax0 As String
        <VBFixedString(6)> Public crdate0 As String
        <VBFixedString(25)> Public bankname0 As String
        <VBFixedString(28)> Public branchdep0 As String
        <VBFixedString(28)> Public accountdep0 As String
        <VBFixedString(1)> Public locktag0 As String
        <VBFixedString(5)> Public araynum0 As String
    End Structure

    Public Structure PartBuild
        <VBFixedString(5)> Public recBnum0 As String
        <VBFixedString(15)> Public partnum0 As String
        <VBFixedString(20)> Public catalogNum0 As String
        <VBFixedString(45)> Public partname0 As String
        <VBFixedString(6)> Public PartQty0 As String
        <VBFixedString(5)> Public Partfilenum0 As String
    End Structure
    Public Structure User
        <VBFixedString(2)> Public userNum0 As String
        <VBFixedString(14)> Public username0 As String
    End Structure
    Public Structure Utilfil
        <VBFixedString(1)> Public EmgNum0 As String
        <VBFixedString(15)> Public serialNum0 As String
        <VBFixedString(2)> Public ComputerNum0 As String
        <VBFixedString(1)> Public CompanyNum0 As String
        <VBFixedString(1)> Public windowsXP0 As String
        <VBFixedString(25)> Public Bname10 As String
        <VBFixedString(100)> Public Bpath10 As String
        <VBFixedString(25)> Public Bname20 As String
        <VBFixedString(100)> Public Bpath20 As String
        <VBFixedString(25)> Public Bname30 As String
        <VBFixedString(100)> Public Bpath30 As String
        <VBFixedString(25)> Public Bname40 As String
        <VBFixedString(100)> Public Bpath40 As String
        <VBFixedString(25)> Public Bname50 As String
        <VBFixedString(100)> Public Bpath50 As String
    End Structure
    Public Structure bank
        <VBFixedString(20)> Public bankname0 As String
        <VBFixedString(10)> Public banklastchq0 As String
        <VBFixedString(20)> Public bankactnum0 As String
        <VBFixedString(1)> Public reconlock0 As String
        <VBFixedString(5)> Public Expiry0 As String
        <VBFixedString(27)> Public cardname0 As String
        <VBFixedString(13)> Public bankspare0 As String
    End Structure
    Public Structure cbank
        <VBFixedString(25)> Public CustBankName0 As String
        <VBFixedString(28)> Public CustBankBranch0 As String
        <VBFixedString(28)> Public CustBankActName0 As String
        <VBFixedString(30)> Public description0 As String
        <VBFixedString(17)> Public BsbCard0 As String
    End Structure
    Public Structure depositnumfile
        <VBFixedString(8)> Public deposnum0 As String
        <VBFixedString(10)> Public deposdate0 As String
        <VBFixedString(12)> Public totaldep0 As String
        <VBFixedString(2)> Public sparedep0 As String
    End Structure
    Public Structure fileNote
        <VBFixedString(40)> Public Note0 As String
    End Structure
    ''' <summary>
    ''' Letterhead entry of 192 characters, the record length LOADHEAD passes when loading.
    ''' </summary>
    Public Structure head
        <VBFixedString(100)> Public textdata0 As String
        <VBFixedString(40)> Public fontname0 As String
        <VBFixedString(20)> Public colorname0 As String
        <VBFixedString(2)> Public sizenum0 As String
        <VBFixedString(1)> Public boldtype0 As String
        <VBFixedString(1)> Public ittype0 As String
        <VBFixedString(1)> Public underline0 As String
        <VBFixedString(6)> Public toppos0 As String
        <VBFixedString(6)> Public leftpos0 As String
        <VBFixedString(3)> Public width0 As String
        <VBFixedString(3)> Public height0 As String
        <VBFixedString(9)> Public spare0 As String
    End Structure
    Public Structure hotkey
        <VBFixedString(1)> Public AskQut0 As String
        <VBFixedString(1)> Public AskPrice0 As String
        <VBFixedString(1)> Public AskDis0 As String
        <VBFixedString(1)> Public findpartnum0 As String
        <VBFixedString(1)> Public findpartdes0 As String
        <VBFixedString(1)> Public findpartcatalog0 As String
        <VBFixedString(1)> Public findpartgroup0 As String
        <VBFixedString(1)> Public findpartnote0 As String
        <VBFixedString(30)> Public finddata0 As String
        <VBFixedString(30)> Public caption0 As String
        <VBFixedString(1)> Public color0 As String
        <VBFixedString(1)> Public hotmode0 As String
        <VBFixedString(1)> Public fullList0 As String
        <VBFixedString(1)> Public exstend0 As String
        <VBFixedString(1)> Public Precode0 As String
        <VBFixedString(7)> Public hSpare0 As String
    End Structure
    Public Structure memo
        <VBFixedString(256)> Public TextMemo0 As String
    End Structure
    Public Structure notes
        <VBFixedString(2000)> Public TextNotes0 As String
    End Structure

    Public Structure pinSetup
        <VBFixedString(4)> Public pinMaster0 As String
        <VBFixedString(4)> Public pinBackup0 As String
        <VBFixedString(4)> Public pinUNins0 As String
        <VBFixedString(4)> Public pinPhone0 As String
        <VBFixedString(4)> Public pinDiary0 As String
        <VBFixedString(4)> Public pinPrice0 As String
        <VBFixedString(4)> Public pinOrder0 As String
        <VBFixedString(4)> Public pinCredit0 As String
        <VBFixedString(4)> Public pinPoint0 As String
        <VBFixedString(4)> Public pinLedger0 As String
        <VBFixedString(4)> Public pinInvoice0 As String
        <VBFixedString(4)> Public pinChange0 As String
        <VBFixedString(4)> Public pinRemote0 As String
        <VBFixedString(40)> Public EmailSMTP0 As String
        <VBFixedString(40)> Public EmailAdd0 As String
        <VBFixedString(1)> Public useOutlook0 As String
        <VBFixedString(2)> Public user0 As String
        <VBFixedString(1)> Public catsort0 As String
        <VBFixedString(4)> Public PhComPort0 As String
        <VBFixedString(6)> Public PhBaudRate0 As String
        <VBFixedString(20)> Public smtpUser0 As String
        <VBFixedString(10)> Public smtpPassword0 As String
        <VBFixedString(74)> Public spare0 As String
    End Structure
    ''' <summary>
    ''' Credit note and ledger entry record of 256 characters (cRCln). spare0 absorbs the unused
    ''' length.
    ''' </summary>
    Public Structure reccord
        '                                       '(1) word length
        <VBFixedString(5)> Public recnum0 As String             '(1) record or link account number      record  or link account number
        <VBFixedString(3)> Public cat0 As String                '(3) category number                    category number
        <VBFixedString(2)> Public mon0 As String                '(47)  month 0less (old credit note) record number link to bank
        <VBFixedString(4)> Public year0 As String               '(8) year                               year
        <VBFixedString(2)> Public day0 As String                '(6) day                                day
        <VBFixedString(30)> Public nam0 As String               '(4) customer account  trading name inv link                       name
        <VBFixedString(30)> Public dis0 As String               '(5) description                         description
        <VBFixedString(12)> Public inv0 As String               '(6) invoice number                      invoice number
        <VBFixedString(10)> Public chk0 As String               '(78) cheque number   or eft pay num
        <VBFixedString(2)> Public BANK0 As String               '1(25) bank used drop name          0 bank
        <VBFixedString(1)> Public SupPay0 As String             'if paying supplres  note 0 if act changes to cust
        <VBFixedString(12)> Public RecTot0 As String            '(95)  paid in $ fixed display source of total       tot  total for reccord
        <VBFixedString(12)> Public RecPer0 As String            '(99)  records for display
        <VBFixedString(12)> Public order0 As String            '(40) job number                        job
        <VBFixedString(8)> Public remit0 As String             '(122)remit bank note
        <VBFixedString(8)> Public deposit0 As String           '(7) 2nd plus deposit   file is ledgerfile
        <VBFixedString(10)> Public tax0 As String              '(31) category 001 is gst  type for gst %<7
        <VBFixedString(6)> Public crdate0 As String            '(32) rev date         201112
        <VBFixedString(1)> Public locktag0 As String             '(30)  customer account locked on eomth marked deleted
        <VBFixedString(3)> Public repeat0 As String             '(40) order repeat from credit note
        <VBFixedString(5)> Public supplier0 As String
        <VBFixedString(5)> Public supplink0 As String            '(106)  0=credit notes  1=dockets
        <VBFixedString(1)> Public AutoDDuct0 As String          '(120) grid line or value for auto Deduct or Add false table grid line
        <VBFixedString(10)> Public Age0 As String
        <VBFixedString(6)> Public ArayRecNum0 As String                '(orderwrite)        ************************orderwrite************orderwrite    (124) was 3 orderwrite-find
        <VBFixedString(56)> Public spare0 As String
    End Structure

    Public Structure salefile
        <VBFixedString(624)> Public salesmonth0() As salerec
    End Structure
    ''' <summary>
    ''' 4 fields of 12 characters make 48 per entry.
    ''' </summary>
    Public Structure salerec
        <VBFixedString(12)> Public partcost0 As String
        <VBFixedString(12)> Public partSoldEx0 As String
        <VBFixedString(12)> Public partsold0 As String
        <VBFixedString(12)> Public partsoldQut0 As String
    End Structure
End Module
