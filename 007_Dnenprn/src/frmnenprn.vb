''' <summary>
''' Prints year-end adjustment output for a range of employees picked by number. It produces one of
''' three layouts: a landscape list with one two-line row per employee and a totals row (nenflag 1),
''' two year-end adjustment calculation sheets per page (nenflag 2), or two next-year resident tax
''' sheets per page (nenflag 3). Giving Textex2 focus loads company data, derives keisannen, fills
''' ten name labels and creates the random-access file nentyousei.kyu if it does not exist; Left and
''' Right page that name list ten at a time. A print button sets nenflag and the range shano1 to
''' shano2, zeroes the shared running totals and starts CsmDocument1. Its PrintPage handler then
''' moves shainbangou through the range, one page per call, reading each employee's record from
''' nentyousei.kyu by kojindata.shano. List rows are added into module-level totals as they print,
''' so those totals must be zeroed before every run.
''' </summary>
Public Class frmnenprn
    ''' <summary>
    ''' Print mode set by the button that was pressed: 1 selects the list, 2 the year-end sheets and
    ''' 3 the resident tax sheets. With any other value, PrintPage draws no data, closes file 9 and
    ''' returns with HasMorePages at its default of False, so the job ends after one page.
    ''' </summary>
    Public nenflag As Integer


    ''' <summary>
    ''' Fills the ten name labels with consecutive entries of datateigi.namae, starting at entry
    ''' kaishino. Label n shows entry kaishino + n - 1, so the labels always show a block of ten
    ''' that starts where the caller's page position points.
    ''' </summary>
    Private Sub namaehyouji(ByVal kaishino As Integer)
        Dim i As Integer
        Dim namae As String

        For i = 1 To 10
            ' Entries past namaemax show as empty labels. For example, with kaishino 11 and
            ' namaemax 15, labels 1 to 5 show entries 11 to 15 and labels 6 to 10 are cleared.
            ' Clearing matters because otherwise names from the previous block would stay visible.
            If i + kaishino - 1 > namaemax Then
                namae = ""
            Else
                ' Str puts a leading space before a positive number, so entry 12 shows as " 12."
                ' followed by shanamae. The number shown is the table index, not a field of the
                ' record.
                namae = Str(i + kaishino - 1) & "." & datateigi.namae(i + kaishino - 1).shanamae
            End If
            ' Maps loop position 1 to 10 onto the fixed controls lblnamae1 to lblnamae10. Adding a
            ' label would need both a new Case here and a wider loop bound.
            Select Case i
                Case Is = 1
                    lblnamae1.Text = namae
                Case Is = 2
                    lblnamae2.Text = namae
                Case Is = 3
                    lblnamae3.Text = namae
                Case Is = 4
                    lblnamae4.Text = namae
                Case Is = 5
                    lblnamae5.Text = namae
                Case Is = 6
                    lblnamae6.Text = namae
                Case Is = 7
                    lblnamae7.Text = namae
                Case Is = 8
                    lblnamae8.Text = namae
                Case Is = 9
                    lblnamae9.Text = namae
                Case Is = 10
                    lblnamae10.Text = namae

            End Select
        Next
    End Sub


    Private Sub Textex2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textex2.Click

    End Sub

    ''' <summary>
    ''' Runs every time Textex2 gains focus, not only once. All of the loading, the year derivation,
    ''' the reset of namaeno to 1 and the file check repeat on each return to the box, so the name
    ''' list jumps back to its first block.
    ''' </summary>
    Private Sub Textex2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textex2.GotFocus
        Dim nenfilename As String
        Dim sdata As Integer
        ' drvkakunin and kaidatanyusen(1) run before kaidata.nen and kaidata.maxsha are read
        ' below, and those two values are used further down in this handler.
        datateigi.drvkakunin()

        datateigi.kaidatanyusen(1)
        ' A nen of 31 or more has 30 subtracted and is turned back into text. For example, "32"
        ' gives Str(2), which is " 2" with a leading space. A value below 31 is copied as read, so
        ' "05" stays "05". Later code adds keisannen straight into printed headings, so this
        ' spacing shows in the output.
        If Val(kaidata.nen) >= 31 Then
            keisannen = Str(Val(kaidata.nen) - 30)
        Else
            keisannen = kaidata.nen
        End If
        nyusen.datanyusen(6)
        ' namaeno is the first entry of the visible name block. The arrow-key handlers move it in
        ' steps of 10, and it starts at 1 here.
        namaeno = 1
        ' The year label is built from datateigi.keisannen, the same value that is printed in
        ' every page heading.
        Label7.Text = "令和" & datateigi.keisannen & "年"
        ' namaefile.namaenyusen(1) runs before the first namaehyouji call, which reads the
        ' datateigi.namae table.
        namaefile.namaenyusen(1)


        namaehyouji(datateigi.namaeno)

        ' The same path is built again in PrintPage. Both places must name the same file, because
        ' this handler creates it and PrintPage reads it by record number.
        nenfilename = datateigi.Fname & "\nentyousei.kyu"

        ' The file is created only when it is missing. An existing file is left as it is, so
        ' records already saved there are never reset by giving the box focus.
        If System.IO.File.Exists(nenfilename) = False Then
            ' Random mode with record length Len(datateigi.nentyoudata). PrintPage opens the file
            ' with the same length, so the layout of that structure and the file must stay in step
            ' or records would be read at the wrong offsets.
            FileOpen(1, nenfilename, OpenMode.Random, , , Len(datateigi.nentyoudata))
            ' Writes one record for each slot from 1 to kaidata.maxsha. This way a later FileGet
            ' by employee number finds a record of the right size for every employee up to maxsha.
            For sdata = 1 To datateigi.kaidata.maxsha

                ' datashoki(10) is called before each FilePut, so each written record holds
                ' whatever nentyoudata contains after that call.
                datateigi.datashoki(10)


                FilePut(1, datateigi.nentyoudata, sdata)
            Next
            ' File number 1 is fixed here. It is closed before the handler returns, so it is free
            ' again for other fixed-number uses.
            FileClose(1)
        End If

    End Sub

    ''' <summary>
    ''' Left and Right page the name list by ten. Right moves forward only while namaeno + 10 does
    ''' not pass kaidata.maxsha, and Left moves back only while the result stays at 0 or above;
    ''' otherwise the handler beeps. For example, with maxsha 25 the start moves 1, 11, 21, and then
    ''' Right beeps because 31 is past 25. Other keys fall through without paging.
    ''' </summary>
    Private Sub Textex2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textex2.KeyDown
        Select Case e.KeyCode
            Case Keys.Left, Keys.Right
                Select Case e.KeyCode
                    Case Keys.Right
                        ' The limit here is kaidata.maxsha, while namaehyouji blanks labels using
                        ' namaemax. The two bounds decide separately how far paging goes and what
                        ' each page shows.
                        If datateigi.namaeno + 10 <= datateigi.kaidata.maxsha Then
                            datateigi.namaeno = datateigi.namaeno + 10
                        Else
                            Beep()
                        End If

                    Case Keys.Left

                        If datateigi.namaeno - 10 >= 0 Then
                            datateigi.namaeno = datateigi.namaeno - 10
                        Else
                            Beep()
                        End If

                End Select
                ' The labels are redrawn only after Left or Right, so other keys never repaint
                ' them.
                Call namaehyouji(datateigi.namaeno)

        End Select

        ' Label2 is updated after every key, including keys that do not page. It shows
        ' Str(namaeno), with a leading space.
        Label2.Text = Str(datateigi.namaeno)

    End Sub

    ''' <summary>
    ''' Copies the start number into the end box when focus leaves Textex2. If the user leaves
    ''' Textex3 alone, the range is a single employee; typing into Textex3 afterwards replaces it.
    ''' </summary>
    Private Sub Textex2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex2.LostFocus
        Textex3.Text = Textex2.Text

    End Sub

    ''' <summary>
    ''' Draws one page per call. The print framework calls this again for as long as a call sets
    ''' e.HasMorePages to True. Progress between calls is kept only in datateigi.shainbangou, which
    ''' each call leaves pointing at the next employee to print. The drawing objects and file 9 are
    ''' created and released inside every call.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage

        Dim g As Graphics = e.Graphics
        Dim lm As Single
        Dim sdrawformat As New System.Drawing.StringFormat()
        Dim spen As Pen
        Dim sbrush As SolidBrush
        Dim sfont As Font
        Dim sfontsize As Integer
        ' Pen width used for all frame lines drawn on this page.
        Dim line As Single = 0.2
        Dim nenfilename As String

        spen = New Pen(Color.Black, line)
        sbrush = New SolidBrush(Color.Green)
        ' sfont is shared by every drawing helper below, and many of them call setfont on it. The
        ' size at any point therefore depends on which helper ran last.
        sfontsize = 8
        sfont = New System.Drawing.Font("ＭＳ Ｐ明朝", sfontsize, FontStyle.Regular)

        Dim tm As Single
        Dim bold As Integer
        Dim underline As Integer
        Dim italic As Integer

        Dim row As Single
        bold = 0
        italic = 0
        underline = 0
        ' kihonsettei is called with lm, tm and g before any drawing. Those same variables are
        ' then passed unchanged to every drawing call on the page.
        Call CsmDocument1.kihonsettei(lm, tm, g)
        Call CsmDocument1.setfont(sfont, sfontsize, bold, italic, underline)
        nenfilename = datateigi.Fname & "\nentyousei.kyu"
        ' File number 9 stays open for the whole page. genbonyusen runs while it is open and takes
        ' its own numbers from FreeFile, so it never uses 9.
        FileOpen(9, nenfilename, OpenMode.Random, , , Len(datateigi.nentyoudata))

        With CsmDocument1
            .DefaultPageSettings.Landscape = True

            ' One branch per print mode. Each branch runs its own loop over shainbangou and sets
            ' HasMorePages from where that loop stopped.
            Select Case nenflag
                Case Is = 1
                    ' The list starts at row 1 because itiranwaku takes the band above it. Each
                    ' row's position is 19 + row * 10, so row 1 begins where the header rectangle
                    ' ends.
                    row = 1
                    itiranwaku(row, lm, tm, sfont, sdrawformat, spen, sbrush, g)
                    Do
                        ' These three reset calls run at the start of every row, before the
                        ' employee's data is read. Whatever they leave is the base that the reads
                        ' and genbonyusen's sums build on.
                        datateigi.datashoki(7)
                        datateigi.datashoki(10)
                        gznyusen.gzdatashoki(5)

                        ' sentakushano is set from the namae table before namaenyusen(2) runs.
                        ' FileGet then uses kojindata.shano as the record number, so the lookup
                        ' depends on that order.
                        datateigi.sentakushano = datateigi.namae(datateigi.shainbangou).shano
                        namaefile.namaenyusen(2)
                        FileGet(9, datateigi.nentyoudata, datateigi.kojindata.shano)

                        ' Only employees whose record has nentyouku 1 show their saved adjustment
                        ' data. For any other value, genbonyusen rebuilds the pay, insurance and
                        ' withholding figures from the monthly pay and bonus files.
                        If datateigi.nentyoudata.nentyouku <> 1 Then
                            Call genbonyusen()
                        End If
                        Call prnnenntyouitirantoku(row, lm, tm, sfont, sdrawformat, spen, sbrush, g)
                        row = row + 1
                        'データが17人分超えた場合OR最終頁　の改頁処理　
                        If (datateigi.shainbangou - datateigi.shano1 + 1) Mod 17 = 0 Or datateigi.shainbangou >= datateigi.shano2 Then
                            ' Ends the page after 17 rows counted from shano1, or at the last
                            ' employee. For example, with shano1 = 3 the page ends after employee
                            ' 19, because 19 - 3 + 1 = 17, and the next call starts at 20. If
                            ' shano2 is below shano1, the first check already passes and only
                            ' shano1 is printed.
                            Exit Do
                        End If

                        datateigi.shainbangou = datateigi.shainbangou + 1
                    Loop
                    ' On the last page, the totals row goes on the row after the last employee.
                    ' shainbangou is then set back to shano1 so the range stays as entered for
                    ' another print.
                    If datateigi.shainbangou >= datateigi.shano2 Then
                        Call prnnenntyouitigoukei(row, lm, tm, sfont, sdrawformat, spen, sbrush, g)
                        datateigi.shainbangou = datateigi.shano1
                        e.HasMorePages = False
                    Else
                        ' Moves one past the last printed employee so the next PrintPage call
                        ' begins with a new one and no employee appears twice.
                        datateigi.shainbangou = datateigi.shainbangou + 1
                        e.HasMorePages = True
                    End If

                Case Is = 2
                    ' Sheet slots are row 0 and row 1. The drawing helpers move row 1 to the right
                    ' half with an x shift of 148, giving two sheets side by side.
                    row = 0
                    Do

                        datateigi.sentakushano = datateigi.namae(datateigi.shainbangou).shano
                        namaefile.namaenyusen(2)
                        FileGet(9, datateigi.nentyoudata, datateigi.kojindata.shano)

                        ' Only employees with nentyouku 1 get a sheet. Others are passed over
                        ' without using a slot, so the two slots on a page hold the next two
                        ' employees that qualify.
                        If datateigi.nentyoudata.nentyouku = 1 Then
                            Call wakuhyouji(row, lm, tm, sfont, sdrawformat, spen, sbrush, g)
                            Call prnnenntyoudata(row, lm, tm, sfont, sdrawformat, g)
                            row = row + 1
                        End If

                        'データが2人分超えた場合OR最終頁　の改頁処理　
                        If row = 2 Or datateigi.shainbangou >= datateigi.shano2 Then
                            ' Ends the page when both slots are used or the range is done. For
                            ' example, with employees 1 to 5 all qualifying, the pages hold 1 and
                            ' 2, then 3 and 4, then 5 alone on the left.
                            Exit Do
                        End If
                        datateigi.shainbangou = datateigi.shainbangou + 1
                    Loop


                    ' Unlike the list mode, shainbangou is not set back here. It stays at shano2
                    ' after the last page.
                    If datateigi.shainbangou >= datateigi.shano2 Then

                        e.HasMorePages = False
                    Else
                        datateigi.shainbangou = datateigi.shainbangou + 1
                        e.HasMorePages = True
                    End If


                Case Is = 3

                    row = 0
                    Do

                        datateigi.sentakushano = datateigi.namae(datateigi.shainbangou).shano
                        namaefile.namaenyusen(2)
                        FileGet(9, datateigi.nentyoudata, datateigi.kojindata.shano)

                        If datateigi.nentyoudata.nentyouku = 1 Then
                            ' jyu_keisan runs before prn_jyuumindata, which only reads the
                            ' jyukeisan result fields and does not do the calculation itself.
                            Call jyukeisan.jyu_keisan()
                            Call jyu_wakuhyouji(row, lm, tm, sfont, sdrawformat, spen, sbrush, g)
                            Call prn_jyuumindata(row, lm, tm, sfont, sdrawformat, g)
                            row = row + 1
                        End If

                        'データが2人分超えた場合OR最終頁　の改頁処理　
                        If row = 2 Or datateigi.shainbangou >= datateigi.shano2 Then
                            Exit Do
                        End If
                        datateigi.shainbangou = datateigi.shainbangou + 1
                    Loop


                    If datateigi.shainbangou >= datateigi.shano2 Then

                        e.HasMorePages = False
                    Else
                        datateigi.shainbangou = datateigi.shainbangou + 1
                        e.HasMorePages = True
                    End If

            End Select

        End With

        ' Releasing these objects at the end of every call matters because PrintPage builds new
        ' ones on each page.
        FileClose(9)
        sdrawformat.Dispose()
        spen.Dispose()
        sbrush.Dispose()
        sfont.Dispose()

    End Sub

    ''' <summary>
    ''' Builds list figures for an employee whose saved record is not marked nentyouku 1. It adds up
    ''' taxable pay, social insurance and withholding from twelve monthly pay files and four bonus
    ''' files, each read at record kojindata.shano, then copies the totals into the tax fields so
    ''' the row balances.
    ''' </summary>
    Sub genbonyusen()
        Dim Flname As String
        Dim Fl As Integer
        Dim Ln As Integer
        ' Mono's FileGet throws past the last record (Windows reads an empty record): such a read
        ' is skipped with the record cleared before it.
        On Error Resume Next

        ' The sums below are added onto whatever nentyoudata holds after this call, so it has to
        ' run before the first addition.
        datateigi.datashoki(10)

        Flname = ""

        ' Month files are named tukikyuyo.t1 to tukikyuyo.t12. LTrim removes the space that Str
        ' puts in front, so Str(3), which is " 3", becomes "t3".
        For i As Integer = 1 To 12
            Fl = FreeFile()
            Flname = datateigi.Fname & "\tukikyuyo.t" & LTrim(Str(i))
            ' Each month file is opened with its own record length Len(datateigi.kyuyo). It is
            ' closed again in the same pass, so only one pay file is open at a time.
            FileOpen(Fl, Flname, OpenMode.Random, , , Len(datateigi.kyuyo))
            datateigi.datashoki(1)
            FileGet(Fl, datateigi.kyuyo, datateigi.kojindata.shano)

            ' Months whose nyukakunin is not 1 add nothing. For example, if only months 1 to 6 are
            ' marked, kyuyo sums six kazei values.
            If datateigi.kyuyo.nyukakunin = 1 Then
                datateigi.nentyoudata.kyuyo = datateigi.nentyoudata.kyuyo + datateigi.kyuyo.kazei
                datateigi.nentyoudata.kyushaho = datateigi.nentyoudata.kyushaho + datateigi.kyuyo.shakei
                datateigi.nentyoudata.genkei = datateigi.nentyoudata.genkei + datateigi.kyuyo.gensen
            End If
            FileClose(Fl)

        Next i

        Dim tuki As Integer
        Ln = 13

        ' The four bonus files are each opened once per month, 48 opens in all. A bonus record
        ' counts in pass tuki only when Val of characters 3 and 4 of shikyuhi equals tuki; for
        ' example, "07" there counts it in pass 7. Because a record matches at most one month,
        ' each bonus is added at most once, and a record whose characters give no value from 1 to
        ' 12 is never added.
        For tuki = 1 To 12
            For i As Integer = 1 To 4
                Fl = FreeFile()
                ' Bonus files are named shouyo.k1 to shouyo.k4, with the same LTrim handling as
                ' the month files.
                Flname = datateigi.Fname & "\shouyo.k" & LTrim(Str(i))
                FileOpen(Fl, Flname, OpenMode.Random, , , Len(datateigi.shouyo))
                datateigi.datashoki(2)
                FileGet(Fl, datateigi.shouyo, datateigi.kojindata.shano)
                If datateigi.shouyo.nyukakunin = 1 And Val(Mid(datateigi.shouyo.shikyuhi, 3, 2)) = tuki Then
                    Ln = Ln + 1
                    datateigi.nentyoudata.shouyo = datateigi.nentyoudata.shouyo + datateigi.shouyo.sougaku
                    datateigi.nentyoudata.kyushaho = datateigi.nentyoudata.kyushaho + datateigi.shouyo.shakei
                    datateigi.nentyoudata.genkei = datateigi.nentyoudata.genkei + datateigi.shouyo.gensen
                End If
                FileClose(Fl)
            Next i
        Next tuki

        ' Setting both tax results to genkei makes the list's excess or shortfall, sasihikinenzei
        ' - genkei, come out as 0. For example, genkei 123,400 gives nenzei and sasihikinenzei of
        ' 123,400 and a difference of 0. koujokei is set to the insurance total only.
        datateigi.nentyoudata.nenzei = datateigi.nentyoudata.genkei
        datateigi.nentyoudata.sasihikinenzei = datateigi.nentyoudata.genkei
        datateigi.nentyoudata.koujokei = datateigi.nentyoudata.kyushaho

    End Sub
    ''' <summary>
    ''' Draws the list heading: the company name, the title with keisannen, and two label lines per
    ''' column. The x positions here must match the value columns in prnnenntyouitirantoku and
    ''' prnnenntyouitigoukei.
    ''' </summary>
    Sub itiranwaku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As System.Drawing.Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)
        Dim hyoumoji As Integer
        Dim hyoujibal As Integer
        Dim moji As String

        With CsmDocument1
            ' Heading band from y 17 to 29. Employee row rectangles start at 19 + row * 10, so row
            ' 1 begins at 29, right under this band.
            .hyouRectangle(15, 17, 290, 29, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            .setsuumoji(0, sdrawformat)
            ' setfont takes size, bold, italic and underline in that order, as the PrintPage call
            ' passes sfontsize, bold, italic and underline. Here the name is drawn at 9 bold and
            ' the title at 12 bold.
            .setfont(sfont, 9, 1, 0, 0)
            moji = "商号:" & Trim(datateigi.kaidata.shogo)
            .hyoujitext(20, 13, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 12, 1, 0, 0)
            .hyoujitext(120, 12, "  令和 " & datateigi.keisannen & "年分  年末調整一覧表  ", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 8, 0, 0, 0)
            ' Each column has an upper label at y 20 and a lower label at y 25. These pair with
            ' the two value lines that the row printers draw at 22 + row * 10 and 26 + row * 10.
            .hyoujitext(20, 23, "氏　名", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(45, 20, "給　料", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(45, 25, "賞　与", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(70, 20, "　合　　　計", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            ' Smaller sizes from here on let the longer deduction labels fit the 20-unit column
            ' width.
            .setfont(sfont, 6, 0, 0, 0)

            .hyoujitext(70, 25, "源泉所得税額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(95, 20, "給与所得控除後", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(95, 25, "調整控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 5, 0, 0, 0)
            .hyoujitext(115, 20, "給与所得控除後(調整後)", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(115, 25, "社会保険料控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)


            .hyoujitext(135, 20, "生命保険料控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(135, 25, "地震保険料控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(155, 20, "配偶者(特別)控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(155, 25, "その他控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(175, 20, "基礎控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(175, 25, "所得控除の合計額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(195, 20, "差引課税金額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(195, 25, "算出年税額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(215, 20, "住宅借入金等", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(215, 25, "年調所得税額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            ' The condition is constant, so these three labels are always drawn.
            If 6 = 6 Then
                .hyoujitext(235, 20, "年調減税額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(235, 25, "年調控除後", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(255, 20, "控除外額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            End If
            ' Drawn outside the constant block at the same x of 255 as the label above, forming
            ' the lower line of that column.
            .hyoujitext(255, 25, "年調年税額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(275, 20, "超過/不足額 ", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

        End With

    End Sub

    ''' <summary>
    ''' Draws the empty year-end adjustment sheet for one slot: outer box, name box, title, row grid
    ''' and all fixed labels. prnnenntyoudata then writes values into this frame, so the y positions
    ''' of the two routines go together.
    ''' </summary>
    Sub wakuhyouji(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As System.Drawing.Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)

        Dim idou As Single
        Dim hyoujibal As Integer
        Dim hyoumoji As Integer
        Dim i As Integer

        Dim moji As String
        Dim tadasi As Single

        ' Lines use a vertical offset of 7. Text later uses 9 and values use 8, which places the
        ' characters inside the 5-unit rows between the lines.
        tadasi = 7

        ' Slot 1 is shifted 148 units to the right so two sheets share a landscape page.
        If row = 1 Then
            idou = 148
        Else
            idou = 0
        End If
        With CsmDocument1
            ' Outer box from y 32 to 201.5 after the offset. The smaller box and divider below
            ' hold the "氏名" label and the employee name.
            .hyouRectangle(19 + idou, 25 + tadasi, 133 + idou, 194.5 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            .hyouRectangle(19 + idou, 12 + tadasi, 82 + idou, 19 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)

            .hyouLine(39 + idou, 12 + tadasi, 39 + idou, 19 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            moji = "商号:" & Trim(datateigi.kaidata.shogo)
            .hyoujitext(24 + idou, 190 + tadasi, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(24 + idou, 16 + tadasi, "氏名", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 12, 1, 0, 0)

            ' The title combines keisannen as stored, including any leading space, for example "令和
            ' 2年分年末調整計算書" with a doubled space.
            .hyoujitext(52 + idou, 6 + tadasi, "令和 " & datateigi.keisannen & "年分年末調整計算書", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            .hyouLine(24 + idou, 50 + tadasi, 133 + idou, 50 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            .hyouLine(24 + idou, 66 + tadasi, 133 + idou, 66 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)


            .hyouLine(19 + idou, 80 + tadasi, 133 + idou, 80 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            ' Horizontal rules at a 5-unit pitch. For example, i = 1 to 4 draws lines at 85, 90,
            ' 95 and 100 before the offset. Each loop's start and end x set how far across the
            ' sheet those rows are divided.
            For i = 1 To 4
                .hyouLine(24 + idou, 80 + (i * 5) + tadasi, 133 + idou, 80 + (i * 5) + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            Next i
            For i = 1 To 3
                .hyouLine(24 + idou, 100 + (i * 5) + tadasi, 99 + idou, 100 + (i * 5) + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            Next i
            For i = 1 To 2
                .hyouLine(33 + idou, 115 + (i * 5) + tadasi, 99 + idou, 115 + (i * 5) + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            Next i
            For i = 1 To 6
                .hyouLine(24 + idou, 125 + (i * 5) + tadasi, 99 + idou, 125 + (i * 5) + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            Next i
            For i = 1 To 6
                .hyouLine(24 + idou, 155 + (i * 5) + tadasi, 133 + idou, 155 + (i * 5) + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)

            Next i
            ' Vertical dividers: x 24 sets off the vertical side captions, 33 the insurance
            ' sub-labels, 64 the amount column and 99 the tax column.
            .hyouLine(24 + idou, 25 + tadasi, 24 + idou, 195 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            .hyouLine(33 + idou, 115 + tadasi, 33 + idou, 130 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            .hyouLine(64 + idou, 80 + tadasi, 64 + idou, 165 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            .hyouLine(99 + idou, 80 + tadasi, 99 + idou, 195 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)

            .setsuumoji(2, sdrawformat)
            .setfont(sfont, 8, 0, 0, 0)
            ' From here on, text uses an offset of 9 instead of the 7 used for lines.
            tadasi = 9.0
            ' setsuumoji(2) is in force for hyoujitate, which draws the side captions. Mode 0 is
            ' restored before the horizontal labels.
            .hyoujitate(19.5 + idou, 35 + tadasi, "年 調 基 礎", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(19.5 + idou, 100 + tadasi, "年 末 調 整", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(0, sdrawformat)
            .hyoujitext(25 + idou, 81 + tadasi, "  区　　　　　分", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(65 + idou, 81 + tadasi, "  金　　　　　額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(100 + idou, 81 + tadasi, "  税　　　　　額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 86 + tadasi, "給　料・手　当　等", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 91 + tadasi, "賞　　与　　等", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 96 + tadasi, "　　　　計", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(25 + idou, 101 + tadasi, "給与所得控除後の給与等の金額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 106 + tadasi, "調整控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 111 + tadasi, "給与所得控除後の給与等の金額（調整後）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(25 + idou, 116 + tadasi, "社会保", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 121 + tadasi, "険料等", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 126 + tadasi, "控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(33.5 + idou, 116 + tadasi, "給与等からの控除分", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(33.5 + idou, 121 + tadasi, "申告による社会保険料控除分", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(33.5 + idou, 124.5 + tadasi, "申告による小規模企業", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(33.5 + idou, 126.5 + tadasi, "共済等掛金の控除分", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(25 + idou, 131 + tadasi, "生命保険料の控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 136 + tadasi, "地震保険料の控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 141 + tadasi, "配偶者(特別)控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 146 + tadasi, "その他控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 151 + tadasi, "基礎控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 156 + tadasi, "所得控除額の合計額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 159.5 + tadasi, "差引課税給与所得金額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 161.5 + tadasi, "及び算出年税額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 166 + tadasi, "住宅借入金等特別控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 171 + tadasi, "年調所得税額（マイナスの場合は　0）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(95 + idou, 171 + tadasi, "㉔", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 176 + tadasi, "年調年税額（*102.1%)", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(95 + idou, 176 + tadasi, "㉕", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 181 + tadasi, "差引超過額又は不足額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            ' Right-hand notes with empty parentheses. prnnenntyoudata later draws amounts into
            ' those gaps at x 122.
            .hyoujitext(101 + idou, 105 + tadasi, "配偶者の合計所得金額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(104 + idou, 110 + tadasi, "（　　　　　　   　　　　　円）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(101 + idou, 115 + tadasi, "旧長期損害保険料支払額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(104 + idou, 120 + tadasi, "（　　　　　　　　   　　　円）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(101 + idou, 125 + tadasi, "⑩の控除分のうち小規模企業", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(101 + idou, 128 + tadasi, "共済等掛金の金額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(104 + idou, 133 + tadasi, "（　　　　　　　　   　　　円）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(101 + idou, 138 + tadasi, "⑪のうち国民年金保険", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(101 + idou, 141 + tadasi, "料等の金額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(104 + idou, 146 + tadasi, "（　　　　　　　　   　　　円）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
        End With
    End Sub

    ''' <summary>
    ''' Draws the empty resident tax sheet, using the same grid as wakuhyouji with one more row and
    ''' different captions. prn_jyuumindata fills it in at matching positions.
    ''' </summary>
    Sub jyu_wakuhyouji(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As System.Drawing.Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)

        Dim idou As Single
        Dim hyoujibal As Integer
        Dim hyoumoji As Integer
        Dim i As Integer

        Dim moji As String
        Dim tadasi As Single

        tadasi = 7.0

        If row = 1 Then
            idou = 148
        Else
            idou = 0
        End If


        With CsmDocument1
            .hyouRectangle(19 + idou, 25 + tadasi, 133 + idou, 194.5 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            .hyouRectangle(19 + idou, 12 + tadasi, 82 + idou, 19 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)

            .hyouLine(39 + idou, 12 + tadasi, 39 + idou, 19 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            moji = "商号:" & Trim(datateigi.kaidata.shogo)
            ' The company name sits at y 197 here, lower than on the year-end sheet, to clear the
            ' extra row.
            .hyoujitext(24 + idou, 197 + tadasi, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(24 + idou, 16 + tadasi, "氏名", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 12, 1, 0, 0)

            ' The sheet is for the year after keisannen. For example, " 2" gives Val 2, and Str(3)
            ' gives " 3".
            moji = Str(Val(datateigi.keisannen) + 1)


            .hyoujitext(52 + idou, 6 + tadasi, "令和 " & moji & "年分住民税計算書（翌年分） ", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            .hyouLine(19 + idou, 80 + tadasi, 133 + idou, 80 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            For i = 1 To 4
                .hyouLine(24 + idou, 80 + (i * 5) + tadasi, 133 + idou, 80 + (i * 5) + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            Next i
            For i = 1 To 3
                .hyouLine(24 + idou, 100 + (i * 5) + tadasi, 99 + idou, 100 + (i * 5) + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            Next i
            For i = 1 To 2
                .hyouLine(33 + idou, 115 + (i * 5) + tadasi, 99 + idou, 115 + (i * 5) + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            Next i
            For i = 1 To 6
                .hyouLine(24 + idou, 125 + (i * 5) + tadasi, 99 + idou, 125 + (i * 5) + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            Next i
            ' Seven rules instead of six add the row used by the total label at 186.
            For i = 1 To 7
                .hyouLine(24 + idou, 155 + (i * 5) + tadasi, 133 + idou, 155 + (i * 5) + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)

            Next i
            .hyouLine(24 + idou, 25 + tadasi, 24 + idou, 195 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            .hyouLine(33 + idou, 115 + tadasi, 33 + idou, 130 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            .hyouLine(64 + idou, 80 + tadasi, 64 + idou, 165 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            .hyouLine(99 + idou, 80 + tadasi, 99 + idou, 195 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)

            ' A second set of dividers drawn over the first. With both sets, the divider at x 64
            ' runs down to 195 and the one at x 33 ends at 130.
            .hyouLine(24 + idou, 25 + tadasi, 24 + idou, 195 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            .hyouLine(33 + idou, 115 + tadasi, 33 + idou, 128 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            .hyouLine(64 + idou, 80 + tadasi, 64 + idou, 195 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            .hyouLine(99 + idou, 80 + tadasi, 99 + idou, 195 + tadasi, hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)


            .setsuumoji(2, sdrawformat)
            .setfont(sfont, 8, 0, 0, 0)
            tadasi = 9.0
            .hyoujitate(19.5 + idou, 35 + tadasi, "徴収税額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(19.5 + idou, 100 + tadasi, "住民税計算", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(0, sdrawformat)
            .hyoujitext(25 + idou, 81 + tadasi, "  区　　　　　分", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(65 + idou, 81 + tadasi, "  金　　　　　額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(100 + idou, 81 + tadasi, "  税　　　　　額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 86 + tadasi, "給　料・手　当　等", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 91 + tadasi, "賞　　与　　等", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 96 + tadasi, "　　　　計", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(25 + idou, 101 + tadasi, "給与所得控除後の給与等の金額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 106 + tadasi, "調整控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 111 + tadasi, "給与所得控除後の給与等の金額（調整後）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(25 + idou, 116 + tadasi, "社会保", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 121 + tadasi, "険料等", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 126 + tadasi, "控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(33.5 + idou, 116 + tadasi, "給与等からの控除分", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(33.5 + idou, 121 + tadasi, "申告による社会保険料控除分", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(33.5 + idou, 124.5 + tadasi, "申告による小規模企業", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(33.5 + idou, 126.5 + tadasi, "共済等掛金の控除分", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(25 + idou, 131 + tadasi, "生命保険料の控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 136 + tadasi, "地震保険料の控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 141 + tadasi, "配偶者(特別)控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 146 + tadasi, "その他控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 151 + tadasi, "基礎控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 156 + tadasi, "所得控除額の合計額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 161 + tadasi, "（差引課税給与所得金額）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            ' The first three characters of kojindata.shayuu select which pair of rate labels is
            ' drawn over the amount columns. Codes 238 and 239 draw only the right label, and
            ' codes not listed draw neither.
            moji = Mid(datateigi.kojindata.shayuu, 1, 3)
            Select Case Val(moji)
                Case 100 To 199
                    .hyoujitext(25 + idou + 40, 164 + tadasi, "区民税額(6%)", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(25 + idou + 75, 164 + tadasi, "都民税額(4%)", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                Case Is = 215
                    .hyoujitext(25 + idou + 40, 164 + tadasi, "市民税額(8%)", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(25 + idou + 75, 164 + tadasi, "県民税額(2.025%)", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                Case Is = 236, Is = 230, Is = 235
                    .hyoujitext(25 + idou + 40, 164 + tadasi, "市民税額(8%)", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(25 + idou + 75, 164 + tadasi, "県民税額(2.025%)", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                Case Is = 238, Is = 239
                    .hyoujitext(25 + idou + 75, 164 + tadasi, "都民税額(4.025%)", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            End Select
            .hyoujitext(25 + idou, 166 + tadasi, "住民税額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 171 + tadasi, "調整額　", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 176 + tadasi, "住宅借入金等特別控除額", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 181 + tadasi, "均等割　", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + idou, 186 + tadasi, "合計　", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)


        End With
    End Sub


    ''' <summary>
    ''' Fills one year-end sheet with the employee's figures, deduction flags, dependant counts and
    ''' prior-employer block. wakuhyouji for the same row must run first, because this routine draws
    ''' no lines.
    ''' </summary>
    Private Sub prnnenntyoudata(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)
        Dim hyoumoji As Integer = 0
        Dim moji As String
        Dim idou As Single
        Dim tadasi As Single
        Dim prndata As Long
        Dim prndata3 As Long

        tadasi = 7.0


        ' Uses the same slot shift as wakuhyouji so the values land inside that sheet's frame.
        If row = 1 Then
            idou = 148
        Else
            idou = 0
        End If
        With CsmDocument1
            .setsuumoji(0, sdrawformat)
            ' Employee code printed above the sheet at the left, using mode 0. The amounts that
            ' follow switch to setsuumoji(1).
            .hyoujitext(10 + idou, 6 + tadasi, "NO." & Str(datateigi.kojindata.shacode), hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(42 + idou, 16 + tadasi, datateigi.kojindata.shanamae, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(1, sdrawformat)
            ' Values use an offset of 8, between the 7 of the lines and the 9 of the labels.
            tadasi = 8.0

            .hyoujinum(97 + idou, 87 + tadasi, datateigi.nentyoudata.kyuyo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 92 + tadasi, datateigi.nentyoudata.shouyo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(130 + idou, 87 + tadasi, datateigi.nentyoudata.kyugen, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(130 + idou, 92 + tadasi, datateigi.nentyoudata.shougen, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 97 + tadasi, datateigi.nentyoudata.kyukei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(130 + idou, 97 + tadasi, datateigi.nentyoudata.genkei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 102 + tadasi, datateigi.nentyoudata.tyou_mae_kyukoujogo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 107 + tadasi, datateigi.nentyoudata.kyu_tyou_koujo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 112 + tadasi, datateigi.nentyoudata.kyukoujogo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .setfont(sfont, 8, 0, 0, 0)
            .hyoujinum(97 + idou, 117 + tadasi, datateigi.nentyoudata.kyushaho, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 122 + tadasi, datateigi.nentyoudata.sinkokushaho, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 127 + tadasi, datateigi.nentyoudata.shoukibo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 132 + tadasi, datateigi.nentyoudata.seimeikoujo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 137 + tadasi, datateigi.nentyoudata.sontankikoujo + datateigi.nentyoudata.sontyoukikoujo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            prndata3 = 0
            ' Any non-zero haiguu prints the spouse amount, and haitokuku 1 prints the special
            ' amount. Both go to y 142, so if both are set the two figures are drawn at the same
            ' position.
            If datateigi.nentyoudata.haiguu <> 0 Then
                .hyoujinum(97 + idou, 142 + tadasi, datateigi.nentyoudata.haiguugaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            End If
            If datateigi.nentyoudata.haitokuku = 1 Then
                .hyoujinum(97 + idou, 142 + tadasi, datateigi.nentyoudata.haitokugaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            End If

            ' The "other deductions" line is not stored; it is worked out as koujokei minus the
            ' listed deductions and the basic deduction. For example, koujokei 1,200,000 minus
            ' listed items of 1,150,000 prints 50,000.
            prndata3 = datateigi.nentyoudata.koujokei - (datateigi.nentyoudata.kyushaho + datateigi.nentyoudata.sinkokushaho + datateigi.nentyoudata.shoukibo + datateigi.nentyoudata.seimeikoujo + datateigi.nentyoudata.sontankikoujo + datateigi.nentyoudata.sontyoukikoujo + datateigi.nentyoudata.haiguugaku + datateigi.nentyoudata.haitokugaku + datateigi.nentyoudata.kisokoujyo)
            .hyoujinum(97 + idou, 147 + tadasi, prndata3, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            .hyoujinum(97 + idou, 152 + tadasi, datateigi.nentyoudata.kisokoujyo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .setfont(sfont, 8, 0, 0, 0)
            .hyoujinum(97 + idou, 157 + tadasi, datateigi.nentyoudata.koujokei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            ' Taxable income is the amount after the earned-income deduction less total
            ' deductions, rounded down to a thousand. For example, 3,456,789 - 1,234,000 =
            ' 2,222,789, Mod 1000 gives 789, and the result is 2,222,000.
            prndata = (datateigi.nentyoudata.kyukoujogo - datateigi.nentyoudata.koujokei) - ((datateigi.nentyoudata.kyukoujogo - datateigi.nentyoudata.koujokei) Mod 1000)
            ' A negative result is clamped to 0. For example, -1,500 Mod 1000 is -500, which gives
            ' -1,000, and that then becomes 0.
            If prndata <= 0 Then
                prndata = 0
            End If

            .hyoujinum(97 + idou, 162 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            .hyoujinum(130 + idou, 162 + tadasi, datateigi.nentyoudata.nenzei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(130 + idou, 167 + tadasi, datateigi.nentyoudata.zyuutaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(130 + idou, 172 + tadasi, datateigi.nentyoudata.nenshotokuzei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            ' The condition is constant, so the reduction line at y 197 is always drawn.
            If 6 = 6 Then
                ' gzdatanyusen(31) is called before nenteigendata is read, so the three figures
                ' below belong to the current employee.
                Call gznyusen.gzdatanyusen(31)

                moji = "年調減税額㉔-2" & "               "
                moji = moji & "円"
                .hyoujitext(22 + idou, 197 + tadasi, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                ' A zero amount is drawn as the text "0" with hyoujitext, 3 units left of where
                ' hyoujinum would place a value, instead of being passed to hyoujinum.
                If gznyusen.nenteigendata.genzeigaku = 0 Then
                    moji = "0"
                    .hyoujitext(52 + idou, 197 + tadasi, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                Else
                    .hyoujinum(55 + idou, 197 + tadasi, gznyusen.nenteigendata.genzeigaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                End If

                moji = "減税控除後㉔-3" & "             "
                moji = moji & "円"
                .hyoujitext(62 + idou, 197 + tadasi, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                If gznyusen.nenteigendata.nenshotokuzei = 0 Then
                    moji = "0"
                    .hyoujitext(91 + idou, 197 + tadasi, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                Else
                    .hyoujinum(94 + idou, 197 + tadasi, gznyusen.nenteigendata.nenshotokuzei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                End If

                moji = "控除外額㉔-4" & "                 "
                moji = moji & "円"
                .hyoujitext(99 + idou, 197 + tadasi, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                If gznyusen.nenteigendata.zangaku = 0 Then
                    moji = "0"
                    .hyoujitext(129 + idou, 197 + tadasi, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                Else
                    .hyoujinum(132 + idou, 197 + tadasi, gznyusen.nenteigendata.zangaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                End If
            End If
            .hyoujinum(130 + idou, 177 + tadasi, datateigi.nentyoudata.sasihikinenzei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            ' The excess or shortfall printed in the table is sasihikinenzei minus genkei, keeping
            ' its sign.
            .hyoujinum(130 + idou, 182 + tadasi, datateigi.nentyoudata.sasihikinenzei - datateigi.nentyoudata.genkei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            tadasi = 9.0
            .setsuumoji(0, sdrawformat)
            ' A difference of zero or less is shown as a refund with the sign removed. For
            ' example, 80,000 - 95,000 = -15,000 prints "還付金は→→ 15,000 円です。". A positive
            ' difference is shown as a shortfall, and zero takes the refund wording with 0.
            If datateigi.nentyoudata.sasihikinenzei - datateigi.nentyoudata.genkei <= 0 Then
                moji = "還付金は→→"
                prndata = -(datateigi.nentyoudata.sasihikinenzei - datateigi.nentyoudata.genkei)
            Else
                moji = "不足額は→→"
                prndata = datateigi.nentyoudata.sasihikinenzei - datateigi.nentyoudata.genkei
            End If

            .hyoujitext(32 + idou, 20 + tadasi, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(1, sdrawformat)
            .hyoujinum(102 + idou, 20 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            .setsuumoji(0, sdrawformat)
            .hyoujitext(107 + idou, 20 + tadasi, "円です。", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            prndata = 0
            prndata = datateigi.nentyoudata.haisyotoku
            .setsuumoji(1, sdrawformat)
            .hyoujinum(122 + idou, 110 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.sontyoukisisyutu
            .hyoujinum(122 + idou, 120 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            ' utishoukibo and utikokunenkin are printed into the parentheses of the ⑩ and ⑪ notes
            ' that wakuhyouji draws at x 101 to 104.
            prndata = datateigi.nentyoudata.utishoukibo     'これは‘その他の控除分 なり
            .hyoujinum(122 + idou, 133 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.utikokunenkin   'これは‘その他の控除分　国民年金保険料　なり
            .hyoujinum(122 + idou, 146 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            moji = ""
            tadasi = 7.0
            .setsuumoji(0, sdrawformat)
            .setfont(sfont, 7, 0, 0, 0)
            ' Status flags become marks on the sheet: 1 and 2 choose the two disability wordings,
            ' and any other value prints empty brackets. The widow, single-parent and
            ' working-student flags below show a mark only for 1.
            Select Case datateigi.nentyoudata.honsyougai
                Case Is = 1
                    moji = "・・(◎)" & "一般"
                Case Is = 2
                    moji = "・・(◎)" & "特別"
                Case Else
                    moji = "(　)"
            End Select
            .hyoujitext(27 + idou, 27 + tadasi, "障害者" & moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)


            Select Case datateigi.nentyoudata.honkahu
                Case Is = 1
                    moji = "・・(◎)"
                Case Else
                    moji = "(　)"
            End Select
            .hyoujitext(72 + idou, 27 + tadasi, "寡婦" & moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            Select Case datateigi.nentyoudata.honhitorioya
                Case Is = 1
                    moji = "・・(◎)"
                Case Else
                    moji = "(　)"
            End Select
            .hyoujitext(92 + idou, 27 + tadasi, "ひとり親" & moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            Select Case datateigi.nentyoudata.honkinrou
                Case Is = 1
                    moji = "・・該当"
                Case Else
                    moji = "(　)"
            End Select
            .hyoujitext(27 + idou, 31 + tadasi, "勤労学生" & moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            Select Case datateigi.nentyoudata.haiguu
                Case Is = 1
                    moji = "・・(◎)" & "一般"
                Case Is = 2
                    moji = "・・(◎)" & "老人"
                Case Is = 3
                    moji = "・・(◎)" & "一般(障害者)"
                Case Is = 4
                    moji = "・・(◎)" & "老人（特別障害）"
                Case Else
                    moji = "(　)"
            End Select
            .hyoujitext(72 + idou, 31 + tadasi, "配偶者控除" & moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            If datateigi.nentyoudata.haitokuku = 1 Then
                moji = "・・(◎)"
            Else
                moji = "(　)"
            End If
            .hyoujitext(27 + idou, 35 + tadasi, "配偶者特別控除" & moji & "--所得金額（　  　　　　　　　　円）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            prndata = datateigi.nentyoudata.haisyotoku
            .hyoujinum(72 + idou, 35 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            ' Each dependant line is a text template with gaps in the parentheses. The counts are
            ' then drawn at fixed x positions 42, 53, 84 and 104 in setsuumoji(1), so changing the
            ' template text means moving those positions as well.
            .hyoujitext(27 + idou, 39 + tadasi, "特定扶養（  　　人）-一般障害（  　　人）特別障害（　  　人）-うち同居（　  　人）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            prndata = datateigi.nentyoudata.tokutei
            .setsuumoji(1, sdrawformat)
            .hyoujinum(42 + idou, 39 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.tokuitushougai
            .hyoujinum(53 + idou, 39 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.tokutokushougai
            .hyoujinum(84 + idou, 39 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.tokudoutokushougai
            .hyoujinum(104 + idou, 39 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            .setsuumoji(0, sdrawformat)
            .hyoujitext(27 + idou, 43 + tadasi, "老人扶養（  　　人）-うち同居（　  　人）-一般障害（　  　人）特別障害（　  　人）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            prndata = datateigi.nentyoudata.roujin
            .setsuumoji(1, sdrawformat)
            .hyoujinum(42 + idou, 43 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.douroujin
            .hyoujinum(53 + idou, 43 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.rouitushougai
            .hyoujinum(84 + idou, 43 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.routokushougai
            .hyoujinum(104 + idou, 43 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            .setsuumoji(0, sdrawformat)
            .hyoujitext(27 + idou, 47 + tadasi, "一般扶養（  　　人）-一般障害（  　　人）特別障害（　  　人）-うち同居（　  　人）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            prndata = datateigi.nentyoudata.sonotahuyou
            .setsuumoji(1, sdrawformat)
            .hyoujinum(42 + idou, 47 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.taitushougai
            .hyoujinum(53 + idou, 47 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.tatokushougai
            .hyoujinum(84 + idou, 47 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.tadoutokushougai
            .hyoujinum(104 + idou, 47 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            .setsuumoji(0, sdrawformat)
            tadasi = 8.0
            .hyoujitext(27 + idou, 51 + tadasi, "申告社会保険料（　　　　     　　円）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(72 + idou, 51 + tadasi, "小規模企業共済（　　     　　　　円）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(27 + idou, 55 + tadasi, "生命保険料支出額-一般（　　  　　　     　円）介護（　  　　　     　　円）年金（　  　　　     　　円）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(27 + idou, 59 + tadasi, "地震保険料支出額-地震（　　     　　  　　円）旧長期（    　  　　　　　円）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(27 + idou, 63 + tadasi, "住宅特別控除額（　　　　  　　　　円）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(27 + idou, 67 + tadasi, "（　摘　　要　）", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(1, sdrawformat)
            prndata = datateigi.nentyoudata.sinkokushaho
            .hyoujinum(59 + idou, 51 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.shoukibo
            .hyoujinum(104 + idou, 51 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            ' Life insurance payments are printed as new plus old contract amounts added together,
            ' for the general and pension parts.
            prndata = datateigi.nentyoudata.sin_seiitupansisyutu + datateigi.nentyoudata.kyu_seiitupansisyutu
            .hyoujinum(68 + idou, 55 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.seikaigosisyutu
            .hyoujinum(93 + idou, 55 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.sin_seinenkinsisyutu + datateigi.nentyoudata.kyu_seinenkinsisyutu
            .hyoujinum(118 + idou, 55 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.sontankisisyutu
            .hyoujinum(69 + idou, 59 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.sontyoukisisyutu
            .hyoujinum(94 + idou, 59 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.nentyoudata.zyuutaku
            .hyoujinum(60 + idou, 63 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)


            .setsuumoji(0, sdrawformat)
            moji = datateigi.nentyoudata.tekiyou1
            .hyoujitext(32 + idou, 69.5 + tadasi, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            moji = datateigi.nentyoudata.tekiyou2
            .hyoujitext(32 + idou, 72 + tadasi, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            moji = datateigi.nentyoudata.tekiyou3
            .hyoujitext(39 + idou, 74.5 + tadasi, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            ' datanyusen(31) runs before zenshokudata is read, and the prior-employer block is
            ' drawn only when its nyukakunin is 1.
            Call nyusen.datanyusen(31)
            If datateigi.zenshokudata.nyukakunin = 1 Then
                .setsuumoji(0, sdrawformat)
                moji = "[ 前 職 ]"
                .hyoujitext(82 + idou, 67 + tadasi, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                moji = "会社：" & datateigi.zenshokudata.shogo
                .hyoujitext(82 + idou, 69.5 + tadasi, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                moji = "住所：" & datateigi.zenshokudata.tokoro
                .hyoujitext(82 + idou, 72 + tadasi, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                moji = "支払金額　 　社会保険料　 　源泉税"
                .hyoujitext(89 + idou, 74.5 + tadasi, moji, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(1, sdrawformat)
                prndata = datateigi.zenshokudata.kazei
                .hyoujinum(97 + idou, 77 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                prndata = datateigi.zenshokudata.shakei
                .hyoujinum(112 + idou, 77 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                prndata = datateigi.zenshokudata.gensen
                .hyoujinum(127 + idou, 77 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            End If
        End With
    End Sub
    ''' <summary>
    ''' Fills one resident tax sheet. The first part repeats the year-end figures of
    ''' prnnenntyoudata, and the rest prints jyukeisan results, so jyu_keisan and jyu_wakuhyouji
    ''' must run first for the same row.
    ''' </summary>
    Private Sub prn_jyuumindata(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)
        Dim hyoumoji As Integer = 0

        Dim idou As Single
        Dim tadasi As Single
        Dim prndata As Long
        Dim prndata3 As Long

        tadasi = 7.0


        If row = 1 Then
            idou = 148
        Else
            idou = 0
        End If
        With CsmDocument1
            .setsuumoji(0, sdrawformat)
            .hyoujitext(10 + idou, 6 + tadasi, "NO." & Str(datateigi.kojindata.shacode), hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(42 + idou, 16 + tadasi, datateigi.kojindata.shanamae, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(1, sdrawformat)
            tadasi = 8.0

            .hyoujinum(97 + idou, 87 + tadasi, datateigi.nentyoudata.kyuyo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 92 + tadasi, datateigi.nentyoudata.shouyo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(130 + idou, 87 + tadasi, datateigi.nentyoudata.kyugen, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(130 + idou, 92 + tadasi, datateigi.nentyoudata.shougen, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 97 + tadasi, datateigi.nentyoudata.kyukei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(130 + idou, 97 + tadasi, datateigi.nentyoudata.genkei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 102 + tadasi, datateigi.nentyoudata.tyou_mae_kyukoujogo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 107 + tadasi, datateigi.nentyoudata.kyu_tyou_koujo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 112 + tadasi, datateigi.nentyoudata.kyukoujogo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            .setfont(sfont, 8, 0, 0, 0)
            .hyoujinum(97 + idou, 117 + tadasi, datateigi.nentyoudata.kyushaho, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 122 + tadasi, datateigi.nentyoudata.sinkokushaho, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 127 + tadasi, datateigi.nentyoudata.shoukibo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 132 + tadasi, datateigi.nentyoudata.seimeikoujo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 137 + tadasi, datateigi.nentyoudata.sontankikoujo + datateigi.nentyoudata.sontyoukikoujo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            prndata3 = 0
            ' Only haiguu 1 or 2 prints the spouse amount here, while prnnenntyoudata prints it
            ' for any non-zero value.
            If datateigi.nentyoudata.haiguu = 1 Or datateigi.nentyoudata.haiguu = 2 Then
                .hyoujinum(97 + idou, 142 + tadasi, datateigi.nentyoudata.haiguugaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            End If
            If datateigi.nentyoudata.haitokuku = 1 Then
                .hyoujinum(97 + idou, 142 + tadasi, datateigi.nentyoudata.haitokugaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            End If
            prndata3 = datateigi.nentyoudata.koujokei - (datateigi.nentyoudata.kyushaho + datateigi.nentyoudata.sinkokushaho + datateigi.nentyoudata.shoukibo + datateigi.nentyoudata.seimeikoujo + datateigi.nentyoudata.sontankikoujo + datateigi.nentyoudata.sontyoukikoujo + datateigi.nentyoudata.haiguugaku + datateigi.nentyoudata.haitokugaku + datateigi.nentyoudata.kisokoujyo)
            .hyoujinum(97 + idou, 147 + tadasi, prndata3, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 152 + tadasi, datateigi.nentyoudata.kisokoujyo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .setfont(sfont, 8, 0, 0, 0)
            .hyoujinum(97 + idou, 157 + tadasi, datateigi.nentyoudata.koujokei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            ' Same rounding to thousands and clamp at 0 as the year-end sheet, traced there.
            prndata = (datateigi.nentyoudata.kyukoujogo - datateigi.nentyoudata.koujokei) - ((datateigi.nentyoudata.kyukoujogo - datateigi.nentyoudata.koujokei) Mod 1000)
            If prndata <= 0 Then
                prndata = 0
            End If

            .hyoujinum(97 + idou, 162 + tadasi, prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            ' Each pair of jyukeisan fields goes into the x 97 and x 130 columns, lining up with
            ' the two rate labels jyu_wakuhyouji draws over those columns.
            .hyoujinum(97 + idou, 167 + tadasi, jyukeisan.jyu_kuminzei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(130 + idou, 167 + tadasi, jyukeisan.jyu_tominzei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 172 + tadasi, jyukeisan.jyu_ku_tyousei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(130 + idou, 172 + tadasi, jyukeisan.jyu_to_tyousei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 177 + tadasi, jyukeisan.jyu_ku_jyutaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 182 + tadasi, jyukeisan.jyu_ku_kintouwari, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(130 + idou, 182 + tadasi, jyukeisan.jyu_to_kintouwari, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(97 + idou, 187 + tadasi, jyukeisan.jyu_ku_goukei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(130 + idou, 187 + tadasi, jyukeisan.jyu_to_goukei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            ' The June and from-July amounts come from jyu_1kai and jyu_2kai and are printed 30
            ' units right of their labels.
            .hyoujitext(47 + idou, 40 + tadasi, "６月", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(47 + idou, 46 + tadasi, "７月以降", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(47 + idou + 30, 40 + tadasi, jyukeisan.jyu_1kai, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(47 + idou + 30, 46 + tadasi, jyukeisan.jyu_2kai, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)


        End With
    End Sub

    ''' <summary>
    ''' Prints one list row for the current employee and adds its figures into the module-level
    ''' totals that prnnenntyouitigoukei prints. Every call changes those totals, so each employee
    ''' must pass through here exactly once per run for the totals row to be right.
    ''' </summary>
    Private Sub prnnenntyouitirantoku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As System.Drawing.Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)
        Dim hyoumoji As Integer
        Dim hyoujibal As Integer
        Dim idou As Single
        Dim tadasi As Single
        Dim prndata As Long
        Dim prndata2 As Long

        tadasi = 7.0

        If row = 1 Then
            idou = 148
        Else
            idou = 0
        End If
        With CsmDocument1
            ' Row boxes are 10 units tall at 19 + row * 10. Row 1 spans 29 to 39, row 17 ends at
            ' 199, and the totals row that follows a full page spans 199 to 209.
            .hyouRectangle(15, 19 + (row * 10), 290, 29 + (row * 10), hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            .setsuumoji(0, sdrawformat)
            ' Code and name share the first column on two lines. Amounts from here on use
            ' setsuumoji(1).
            .hyoujitext(18, 21 + (row * 10), "NO." & Str(datateigi.kojindata.shacode), hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(20, 25 + (row * 10), datateigi.kojindata.shanamae, hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(1, sdrawformat)

            .hyoujinum(60, 22 + (row * 10), datateigi.nentyoudata.kyuyo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(60, 26 + (row * 10), datateigi.nentyoudata.shouyo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            .hyoujinum(85, 22 + (row * 10), datateigi.nentyoudata.kyuyo + datateigi.nentyoudata.shouyo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(85, 26 + (row * 10), datateigi.nentyoudata.genkei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            ' Employees with nentyouku 1 fill every column. Others show only insurance, tax and
            ' the settled tax, which genbonyusen made equal to withholding.
            If datateigi.nentyoudata.nentyouku = 1 Then

                .hyoujinum(110, 22 + (row * 10), datateigi.nentyoudata.tyou_mae_kyukoujogo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                .hyoujinum(110, 26 + (row * 10), datateigi.nentyoudata.kyu_tyou_koujo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                .hyoujinum(130, 22 + (row * 10), datateigi.nentyoudata.kyukoujogo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                ' The insurance column combines payroll insurance, declared insurance and the
                ' small-enterprise contribution into one figure.
                .hyoujinum(130, 26 + (row * 10), datateigi.nentyoudata.kyushaho + datateigi.nentyoudata.sinkokushaho + datateigi.nentyoudata.shoukibo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                .hyoujinum(150, 22 + (row * 10), datateigi.nentyoudata.seimeikoujo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                .hyoujinum(150, 26 + (row * 10), datateigi.nentyoudata.sontankikoujo + datateigi.nentyoudata.sontyoukikoujo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                If datateigi.nentyoudata.haiguu <> 0 Then
                    .hyoujinum(170, 22 + (row * 10), datateigi.nentyoudata.haiguugaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                End If
                If datateigi.nentyoudata.haitokuku = 1 Then
                    .hyoujinum(170, 22 + (row * 10), datateigi.nentyoudata.haitokugaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                End If

                ' Same derived "other deductions" as the sheet: koujokei minus the listed
                ' deductions and the basic deduction.
                prndata2 = datateigi.nentyoudata.koujokei - (datateigi.nentyoudata.kyushaho + datateigi.nentyoudata.sinkokushaho + datateigi.nentyoudata.shoukibo + datateigi.nentyoudata.seimeikoujo + datateigi.nentyoudata.sontankikoujo + datateigi.nentyoudata.sontyoukikoujo + datateigi.nentyoudata.haiguugaku + datateigi.nentyoudata.haitokugaku + datateigi.nentyoudata.kisokoujyo)

                .hyoujinum(170, 26 + (row * 10), prndata2, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                .hyoujinum(187, 22 + (row * 10), datateigi.nentyoudata.kisokoujyo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                .hyoujinum(187, 26 + (row * 10), datateigi.nentyoudata.koujokei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

                prndata = (datateigi.nentyoudata.kyukoujogo - datateigi.nentyoudata.koujokei) - ((datateigi.nentyoudata.kyukoujogo - datateigi.nentyoudata.koujokei) Mod 1000)
                If prndata <= 0 Then
                    prndata = 0
                End If
                ' The rounded taxable amount is added into kazeikingoukei as it is printed. The
                ' totals row uses this sum because it is not kept in goukeinentyoudata.
                datateigi.kazeikingoukei = datateigi.kazeikingoukei + prndata

                .hyoujinum(207, 22 + (row * 10), prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                .hyoujinum(207, 26 + (row * 10), datateigi.nentyoudata.nenzei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                .hyoujinum(227, 22 + (row * 10), datateigi.nentyoudata.zyuutaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                .hyoujinum(227, 26 + (row * 10), datateigi.nentyoudata.nenshotokuzei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                If 6 = 6 Then
                    Call gznyusen.gzdatanyusen(31)
                    .hyoujinum(247, 22 + (row * 10), gznyusen.nenteigendata.genzeigaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                    .hyoujinum(247, 26 + (row * 10), gznyusen.nenteigendata.nenshotokuzei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                    .hyoujinum(267, 22 + (row * 10), gznyusen.nenteigendata.zangaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

                End If


                .hyoujinum(267, 26 + (row * 10), datateigi.nentyoudata.sasihikinenzei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                .hyoujinum(287, 22 + (row * 10), datateigi.nentyoudata.sasihikinenzei - datateigi.nentyoudata.genkei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                ' The signed excess or shortfall is added into kahusokugoukei, so refunds and
                ' shortfalls cancel in the total. For example, -15,000 and +4,000 give -11,000.
                datateigi.kahusokugoukei = datateigi.kahusokugoukei + datateigi.nentyoudata.sasihikinenzei - datateigi.nentyoudata.genkei


            Else
                ' Rows built by genbonyusen show payroll insurance, tax and settled tax in the
                ' same positions as the full rows.
                .setsuumoji(1, sdrawformat)
                .hyoujinum(130, 26 + (row * 10), datateigi.nentyoudata.kyushaho, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                .hyoujinum(207, 26 + (row * 10), datateigi.nentyoudata.nenzei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                .hyoujinum(267, 26 + (row * 10), datateigi.nentyoudata.sasihikinenzei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            End If

            ' These totals are added for every row, whichever branch printed it, while
            ' kazeikingoukei and kahusokugoukei grow only in the nentyouku 1 branch.
            datateigi.goukeinentyoudata.kyuyo = datateigi.goukeinentyoudata.kyuyo + datateigi.nentyoudata.kyuyo
            datateigi.goukeinentyoudata.shouyo = datateigi.goukeinentyoudata.shouyo + datateigi.nentyoudata.shouyo
            datateigi.goukeinentyoudata.genkei = datateigi.goukeinentyoudata.genkei + datateigi.nentyoudata.genkei
            datateigi.goukeinentyoudata.tyou_mae_kyukoujogo = datateigi.goukeinentyoudata.tyou_mae_kyukoujogo + datateigi.nentyoudata.tyou_mae_kyukoujogo
            datateigi.goukeinentyoudata.kyu_tyou_koujo = datateigi.goukeinentyoudata.kyu_tyou_koujo + datateigi.nentyoudata.kyu_tyou_koujo
            datateigi.goukeinentyoudata.kyukoujogo = datateigi.goukeinentyoudata.kyukoujogo + datateigi.nentyoudata.kyukoujogo
            datateigi.goukeinentyoudata.kyushaho = datateigi.goukeinentyoudata.kyushaho + datateigi.nentyoudata.kyushaho
            datateigi.goukeinentyoudata.sinkokushaho = datateigi.goukeinentyoudata.sinkokushaho + datateigi.nentyoudata.sinkokushaho
            datateigi.goukeinentyoudata.shoukibo = datateigi.goukeinentyoudata.shoukibo + datateigi.nentyoudata.shoukibo
            datateigi.goukeinentyoudata.seimeikoujo = datateigi.goukeinentyoudata.seimeikoujo + datateigi.nentyoudata.seimeikoujo
            datateigi.goukeinentyoudata.sontankikoujo = datateigi.goukeinentyoudata.sontankikoujo + datateigi.nentyoudata.sontankikoujo
            datateigi.goukeinentyoudata.sontyoukikoujo = datateigi.goukeinentyoudata.sontyoukikoujo + datateigi.nentyoudata.sontyoukikoujo
            datateigi.goukeinentyoudata.haiguugaku = datateigi.goukeinentyoudata.haiguugaku + datateigi.nentyoudata.haiguugaku
            datateigi.goukeinentyoudata.haitokugaku = datateigi.goukeinentyoudata.haitokugaku + datateigi.nentyoudata.haitokugaku
            datateigi.goukeinentyoudata.sonotakoujo = datateigi.goukeinentyoudata.sonotakoujo + datateigi.nentyoudata.sonotakoujo
            datateigi.goukeinentyoudata.kisokoujyo = datateigi.goukeinentyoudata.kisokoujyo + datateigi.nentyoudata.kisokoujyo
            datateigi.goukeinentyoudata.koujokei = datateigi.goukeinentyoudata.koujokei + datateigi.nentyoudata.koujokei
            datateigi.goukeinentyoudata.nenzei = datateigi.goukeinentyoudata.nenzei + datateigi.nentyoudata.nenzei
            datateigi.goukeinentyoudata.zyuutaku = datateigi.goukeinentyoudata.zyuutaku + datateigi.nentyoudata.zyuutaku
            datateigi.goukeinentyoudata.nenshotokuzei = datateigi.goukeinentyoudata.nenshotokuzei + datateigi.nentyoudata.nenshotokuzei
            If 6 = 6 Then
                gznyusen.goukeinenteigendata.genzeigaku = gznyusen.goukeinenteigendata.genzeigaku + gznyusen.nenteigendata.genzeigaku
                gznyusen.goukeinenteigendata.nenshotokuzei = gznyusen.goukeinenteigendata.nenshotokuzei + gznyusen.nenteigendata.nenshotokuzei
                gznyusen.goukeinenteigendata.zangaku = gznyusen.goukeinenteigendata.zangaku + gznyusen.nenteigendata.zangaku
            End If
            datateigi.goukeinentyoudata.sasihikinenzei = datateigi.goukeinentyoudata.sasihikinenzei + datateigi.nentyoudata.sasihikinenzei
            ' Prior-employer figures go into prngenbo's totals, and nyukakunin is set there so the
            ' totals row knows to print an extra prior-employer line.
            If datateigi.zenshokudata.nyukakunin = 1 Then
                If datateigi.zenshokudata.nyukakunin = 1 Then
                    prngenbo.goukeizenshokudata.nyukakunin = 1
                End If
                prngenbo.goukeizenshokudata.kazei = prngenbo.goukeizenshokudata.kazei + datateigi.zenshokudata.kazei
                prngenbo.goukeizenshokudata.shakei = prngenbo.goukeizenshokudata.shakei + datateigi.zenshokudata.shakei
                prngenbo.goukeizenshokudata.gensen = prngenbo.goukeizenshokudata.gensen + datateigi.zenshokudata.gensen
            End If
        End With
    End Sub
    ''' <summary>
    ''' Prints the totals row after the last employee. It reads the sums built up by
    ''' prnnenntyouitirantoku at the same column positions, and adds one more line for
    ''' prior-employer totals when any were seen.
    ''' </summary>
    Private Sub prnnenntyouitigoukei(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As System.Drawing.Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)
        Dim hyoumoji As Integer = 0
        Dim hyoujibal As Integer
        Dim prndata As Long

        With CsmDocument1
            .hyouRectangle(15, 19 + (row * 10), 290, 29 + (row * 10), hyoumoji, hyoujibal, lm, tm, spen, sbrush, g)
            .setsuumoji(0, sdrawformat)
            .hyoujitext(20, 25 + (row * 10), "合　計", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(1, sdrawformat)

            .hyoujinum(60, 22 + (row * 10), datateigi.goukeinentyoudata.kyuyo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(60, 26 + (row * 10), datateigi.goukeinentyoudata.shouyo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            .hyoujinum(85, 22 + (row * 10), datateigi.goukeinentyoudata.kyuyo + datateigi.goukeinentyoudata.shouyo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(85, 26 + (row * 10), datateigi.goukeinentyoudata.genkei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            .hyoujinum(110, 22 + (row * 10), datateigi.goukeinentyoudata.tyou_mae_kyukoujogo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(110, 26 + (row * 10), datateigi.goukeinentyoudata.kyu_tyou_koujo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(130, 22 + (row * 10), datateigi.goukeinentyoudata.kyukoujogo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(130, 26 + (row * 10), datateigi.goukeinentyoudata.kyushaho + datateigi.goukeinentyoudata.sinkokushaho + datateigi.goukeinentyoudata.shoukibo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(150, 22 + (row * 10), datateigi.goukeinentyoudata.seimeikoujo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(150, 26 + (row * 10), datateigi.goukeinentyoudata.sontankikoujo + datateigi.goukeinentyoudata.sontyoukikoujo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            ' Spouse and special spouse deductions are shown as one combined total in the upper
            ' line of that column.
            .hyoujinum(170, 22 + (row * 10), datateigi.goukeinentyoudata.haitokugaku + datateigi.goukeinentyoudata.haiguugaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            prndata = datateigi.goukeinentyoudata.koujokei - (datateigi.goukeinentyoudata.kyushaho + datateigi.goukeinentyoudata.sinkokushaho + datateigi.goukeinentyoudata.shoukibo + datateigi.goukeinentyoudata.seimeikoujo + datateigi.goukeinentyoudata.sontankikoujo + datateigi.goukeinentyoudata.sontyoukikoujo + datateigi.goukeinentyoudata.haiguugaku + datateigi.goukeinentyoudata.haitokugaku + datateigi.goukeinentyoudata.kisokoujyo)

            .hyoujinum(170, 26 + (row * 10), prndata, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(187, 22 + (row * 10), datateigi.goukeinentyoudata.kisokoujyo, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(187, 26 + (row * 10), datateigi.goukeinentyoudata.koujokei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            ' The taxable total is the sum of each row's rounded value, not the total rounded
            ' again. For example, rows of 1,500 and 1,600 round to 1,000 each, giving 2,000, while
            ' rounding 3,100 once would give 3,000.
            .hyoujinum(207, 22 + (row * 10), datateigi.kazeikingoukei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(207, 26 + (row * 10), datateigi.goukeinentyoudata.nenzei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(227, 22 + (row * 10), datateigi.goukeinentyoudata.zyuutaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(227, 26 + (row * 10), datateigi.goukeinentyoudata.nenshotokuzei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            If 6 = 6 Then
                ' The reduction totals print when the rows hold a reduction.
                If gznyusen.goukeinenteigendata.genzeigaku <> 0 Then
                    .hyoujinum(247, 22 + (row * 10), gznyusen.goukeinenteigendata.genzeigaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                    .hyoujinum(247, 26 + (row * 10), gznyusen.goukeinenteigendata.nenshotokuzei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                    .hyoujinum(267, 22 + (row * 10), gznyusen.goukeinenteigendata.zangaku, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                End If
            End If
            .hyoujinum(267, 26 + (row * 10), datateigi.goukeinentyoudata.sasihikinenzei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            ' Signed sum of the row differences, traced at the point where rows add into it.
            .hyoujinum(287, 22 + (row * 10), datateigi.kahusokugoukei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            ' row is ByVal, so moving down for the prior-employer line here does not change the
            ' caller's row.
            If prngenbo.goukeizenshokudata.nyukakunin = 1 Then
                row = row + 1
                .setsuumoji(0, sdrawformat)
                .hyoujitext(20, 25 + (row * 10), "前職データの合計", hyoumoji, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(1, sdrawformat)
                .hyoujinum(85, 22 + (row * 10), prngenbo.goukeizenshokudata.kazei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                .hyoujinum(130, 26 + (row * 10), prngenbo.goukeizenshokudata.shakei, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                .hyoujinum(85, 26 + (row * 10), prngenbo.goukeizenshokudata.gensen, hyoumoji, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            End If

        End With
    End Sub

    Private Sub Textex3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex3.GotFocus

    End Sub

    ''' <summary>
    ''' Pages the name list the same way as Textex2's handler. It repaints after every key, even
    ''' ones that do not page, and does not update Label2.
    ''' </summary>
    Private Sub Textex3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textex3.KeyDown
        Select Case e.KeyCode
            Case Keys.Right

                If datateigi.namaeno + 10 <= datateigi.kaidata.maxsha Then
                    datateigi.namaeno = datateigi.namaeno + 10
                Else
                    Beep()
                End If

            Case Keys.Left

                If datateigi.namaeno - 10 >= 0 Then
                    datateigi.namaeno = datateigi.namaeno - 10
                Else
                    Beep()
                End If

        End Select
        Call namaehyouji(datateigi.namaeno)
    End Sub

    ''' <summary>
    ''' Allows only one running copy and then scales the form to fill the screen. The size before
    ''' and after maximizing is handed to kakudai.
    ''' </summary>
    Private Sub frmnenprn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MyNm As String
        Dim Ps As Process()

        MyNm = Process.GetCurrentProcess.ProcessName
        Ps = Process.GetProcessesByName(MyNm)

        ' GetProcessesByName includes this process, so UBound above 0 means at least two processes
        ' with this name. The new one closes, and End stops it before any sizing runs.
        If UBound(Ps) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If

        Dim Fsize1 As Size
        Dim Fsize As Size

        ' The client size is read before maximizing; kakudai uses it as the starting size.
        Fsize1 = Me.ClientSize              '現在の画面サイズの取り込み
        maeheight = Fsize1.Height
        maewidth = Fsize1.Width

        ' Maximizing changes ClientSize, so the target size is read again after this line.
        WindowState = System.Windows.Forms.FormWindowState.Maximized

        Fsize = Me.ClientSize

        goheight = Fsize.Height
        gowidth = Fsize.Width
        Me.Height = goheight
        Me.Width = gowidth
        ' The before and after widths and heights are passed to kakudai for this form.
        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

    End Sub

    ''' <summary>
    ''' One handler serves the three print buttons. The button is told apart by the digit in its
    ''' name, so renaming a button changes which mode it selects.
    ''' </summary>
    Private Sub insatukakunin1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles insatukakunin3.Click, insatukakunin2.Click, insatukakunin1.Click
        Dim f As Button = DirectCast(sender, Button)
        ' Removing the prefix leaves the digit, so "insatukakunin2" gives "2" and Val gives 2. A
        ' name without a digit gives 0, which leaves nenflag unchanged.
        Dim s As String = Trim(f.Name.Replace("insatukakunin", ""))

        Select Case Val(s)

            Case Is = 1
                nenflag = 1
            Case Is = 2
                nenflag = 2
            Case Is = 3
                nenflag = 3
        End Select

        ' The range comes from the Value of the two boxes. shainbangou starts at shano1, and
        ' PrintPage moves it forward from there.
        shano1 = Val(Textex2.Value)
        shano2 = Val(Textex3.Value)
        shainbangou = shano1

        Dim ret As Windows.Forms.DialogResult
        ' Every running total that the list adds into is zeroed before printing. Without this, a
        ' second print would carry over the first run's sums.
        goukeinentyoudata.kyuyo = 0
        goukeinentyoudata.shouyo = 0
        goukeinentyoudata.genkei = 0
        goukeinentyoudata.kyukoujogo = 0
        goukeinentyoudata.kyushaho = 0
        goukeinentyoudata.sinkokushaho = 0
        goukeinentyoudata.shoukibo = 0
        goukeinentyoudata.seimeikoujo = 0
        goukeinentyoudata.sontankikoujo = 0
        goukeinentyoudata.sontyoukikoujo = 0
        goukeinentyoudata.haiguugaku = 0
        goukeinentyoudata.haitokugaku = 0
        goukeinentyoudata.koujokei = 0
        goukeinentyoudata.nenzei = 0
        goukeinentyoudata.zyuutaku = 0
        goukeinentyoudata.nenshotokuzei = 0
        goukeinentyoudata.sasihikinenzei = 0
        goukeinentyoudata.utishoukibo = 0
        goukeinentyoudata.utikokunenkin = 0
        goukeinentyoudata.tyou_mae_kyukoujogo = 0
        goukeinentyoudata.kyu_tyou_koujo = 0
        goukeinentyoudata.sonotakoujo = 0
        goukeinentyoudata.kisokoujyo = 0

        prngenbo.goukeizenshokudata.nyukakunin = 0
        prngenbo.goukeizenshokudata.kazei = 0
        prngenbo.goukeizenshokudata.shakei = 0
        prngenbo.goukeizenshokudata.gensen = 0
        ' kahusokugoukei and kazeikingoukei are kept outside goukeinentyoudata and are zeroed
        ' separately.
        kahusokugoukei = 0
        kazeikingoukei = 0
        gznyusen.goukeinenteigendata.genzeigaku = 0
        gznyusen.goukeinenteigendata.nenshotokuzei = 0
        gznyusen.goukeinenteigendata.zangaku = 0

        ' Printing needs a start number of at least 1. An empty or non-numeric box gives Val 0,
        ' and then no dialog is shown.
        If shano1 >= 1 Then
            ' A fresh PrinterSettings each time means the dialog opens on the default printer, not
            ' on the last choice.
            PrintDialog1.PrinterSettings() = New System.Drawing.Printing.PrinterSettings()

            ret = PrintDialog1.ShowDialog()
            If ret = DialogResult.OK Then

                With CsmDocument1
                    .PrinterSettings = Me.PrintDialog1.PrinterSettings
                    .DefaultPageSettings.Landscape = True
                    .PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
                    ' Print starts the PrintPage calls, and they run until a call leaves
                    ' HasMorePages False.
                    .Print()
                End With
            End If

        End If
    End Sub

    ''' <summary>
    ''' End stops the whole application at once, without the normal form closing sequence.
    ''' </summary>
    Private Sub insatukakunin4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles insatukakunin4.Click
        End
    End Sub

End Class
