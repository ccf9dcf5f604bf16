' Prints year-end adjustment output for a range of employees chosen on this form. It can print a
' landscape list with a totals row, calculation sheets two to a page, or next-year resident tax
' sheets two to a page. The button handler stores the mode in nenflag and the range in shano1 and
' shano2, and it zeroes the running totals. The PrintPage handler then walks shainbangou through
' the range, one page per call, and reads each employee's record from the random-access file
' nentyousei.kyu by kojindata.shano. The list position and the totals live in shared variables, so
' they carry from one PrintPage call to the next. When the start field gets focus, it fills ten
' name labels and creates nentyousei.kyu with blank records if the file is missing.
Imports System.Drawing.Printing 'プリンターの設定のため
Imports NorraNex

Public Class Frmnenprn
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Print mode chosen by the button that was clicked: 1 prints the list with totals, 2 prints
    ''' the 年末調整計算書 sheets, 3 prints the 住民税計算書 sheets. Insatukakunin1_Click sets it before printing
    ''' starts, and CsmDocument1_PrintPage reads it on every page.
    ''' </summary>
    Public nenflag As Integer

    ''' <summary>
    ''' Fills the ten name labels with the entries of the shared namae array, starting at list
    ''' position a. For example, a = 11 shows entries 11 to 20. Any label whose position is past
    ''' namaemax is set to an empty string, so a short last block leaves the remaining labels blank
    ''' rather than showing stale names.
    ''' </summary>
    Private Sub Namaehyouji(ByVal a As Integer)
        Dim namaehyoujidata As String
        Dim hyoujino As Integer


        ' hyoujino is the label slot, 1 to 10, and hyoujino + a - 1 is the list position shown in
        ' that slot. With a = 21 and namaemax = 25, slots 1 to 5 show positions 21 to 25 and slots
        ' 6 to 10 are cleared.
        For hyoujino = 1 To 10
            If hyoujino + a - 1 > namaemax Then
                namaehyoujidata = ""
            Else
                ' Str adds a leading space for non-negative numbers, so position 12 appears as "
                ' 12." followed by the shanamae of namae(12).
                namaehyoujidata = Str(hyoujino + a - 1) & "." & namae(hyoujino + a - 1).shanamae

            End If

            ' Maps the slot number to its label control. A new label would need both a new Case
            ' here and a larger loop bound above.
            Select Case hyoujino

                Case 1
                    lblnamae1.Text = namaehyoujidata
                Case 2
                    lblnamae2.Text = namaehyoujidata
                Case 3
                    lblnamae3.Text = namaehyoujidata
                Case 4
                    lblnamae4.Text = namaehyoujidata
                Case 5
                    lblnamae5.Text = namaehyoujidata
                Case 6
                    lblnamae6.Text = namaehyoujidata
                Case 7
                    lblnamae7.Text = namaehyoujidata
                Case 8
                    lblnamae8.Text = namaehyoujidata
                Case 9
                    lblnamae9.Text = namaehyoujidata
                Case 10
                    lblnamae10.Text = namaehyoujidata
            End Select
        Next
    End Sub

    Private Sub Textex2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex2.Click
    End Sub

    ''' <summary>
    ''' Runs each time the start field gets focus. It reloads shared data through the three calls
    ''' below before kaidata.maxsha and Fname are read further down. It then returns the name list
    ''' to its first block and makes sure the year-end file exists.
    ''' </summary>
    Private Sub Textex2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textex2.GotFocus
        Drvkakunin()
        Kaidatanyusen(1)
        Datanyusen(6)
        ' Resetting namaeno to 1 means every return to this field shows the names from position 1,
        ' whatever block was shown before.
        namaeno = 1

        ' keisannen was derived from kaidata.nen in Frmnenprn_Load and is shown again here after
        ' the data reload.
        Label7.Text = "令和" & keisannen & "年"

        Call Namaenyusen(1)

        Call Namaehyouji(namaeno)

        ' nentyousei.kyu sits in the folder held by Fname. CsmDocument1_PrintPage opens the same
        ' path as file number 9.
        Dim nentyoufilenamae As String = Fname & "\" & "nentyousei.kyu"
        Dim flag As Integer
        ' An existing file is left untouched, so saved records are never replaced by blanks here.
        ' The file is built only when it is absent.
        If System.IO.File.Exists(nentyoufilenamae) = True Then
        Else
            ' The record length must be Len(nentyoudata), the same length used when PrintPage
            ' reads the file. Otherwise record N would not line up with employee N.
            FileOpen(1, nentyoufilenamae, OpenMode.Random, , , Len(nentyoudata))
            ' Writes one record per employee number, from 1 to kaidata.maxsha, each filled after
            ' Datashoki(10). If maxsha is 0 the loop body does not run, and an empty file is left
            ' behind.
            For flag = 1 To kaidata.maxsha
                Call Datashoki(10)
                FilePut(1, nentyoudata, flag)
            Next
            FileClose(1)
        End If


    End Sub

    ''' <summary>
    ''' Pages the name labels by ten with the Left and Right keys. Other keys pass through the outer
    ''' Select without moving the list, but they still refresh Label2 below.
    ''' </summary>
    Private Sub Textex2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textex2.KeyDown
        Select Case e.KeyCode
            Case Keys.Left, Keys.Right      '前画面への移動
                Select Case e.KeyCode
                    Case Keys.Left
                        ' Left is allowed while the result stays at 0 or above. From namaeno 11 it
                        ' moves to 1, and from 5 it beeps and stays at 5.
                        If namaeno - 10 >= 0 Then
                            namaeno = namaeno - 10
                        Else
                            Beep()
                        End If
                    Case Keys.Right
                        ' Right is allowed while the new start does not exceed kaidata.maxsha.
                        ' With maxsha 25, the start can go 1 → 11 → 21, and the next press beeps.
                        If namaeno + 10 <= kaidata.maxsha Then
                            namaeno = namaeno + 10
                        Else
                            Beep()
                        End If
                End Select

                ' The labels are redrawn after either arrow key, even when the move was refused
                ' and only a beep sounded.
                Call Namaehyouji(namaeno)
        End Select
        ' This line is outside the Select, so Label2 shows the current start position after any
        ' key. Str adds a leading space, as in " 11".
        Label2.Text = Str(namaeno)

    End Sub

    ''' <summary>
    ''' Copies the start value into the end field when focus leaves. Unless the end is changed
    ''' afterwards, the range covers one employee.
    ''' </summary>
    Private Sub Textex2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex2.LostFocus
        Textex3.Text = Textex2.Text
    End Sub


    ''' <summary>
    ''' Called by the print document once per page. Each call draws one page for the current nenflag
    ''' and leaves shainbangou on the next list position to print. It sets e.HasMorePages so that
    ''' printing continues until shainbangou reaches shano2.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage

        ' The Graphics object comes from the event arguments. The pen, brush, font and format are
        ' created fresh on every page and disposed at the end of this handler.
        Dim g As Graphics = e.Graphics '描画オブジェクト
        Dim tm, lm As Single '上・左余白
        Dim sdrawformat As New Drawing.StringFormat
        Dim spen_width As Single = 0.2


        Dim spen As New Pen(Color.Black, spen_width) '線オブジェクト
        Dim sbrush As New SolidBrush(Color.Green)    '塗りつぶし用オブジェクト

        Dim ffont_size As Integer = 8
        Dim sfont As New Font("ＭＳ Ｐ明朝", ffont_size, FontStyle.Regular)
        Dim fi_tate As Integer = 0
        Dim fi_futo As Integer = 0
        Dim fi_heni As Integer = 0


        ' lm and tm are declared above without values and are passed to kihonsettei before any
        ' drawing uses them as the left and top offsets.
        Call CsmDocument1.kihonsettei(lm, tm, g) '基本設定
        Call CsmDocument1.setfont(sfont, ffont_size, fi_tate, fi_futo, fi_heni)

        Dim a As Single
        Dim name As String
        name = Fname & "\" & "nentyousei.kyu"
        ' File 9 is opened on every page and closed at the end of the handler. Genbonyusen takes
        ' its file numbers from FreeFile, so they do not clash with 9 while it is open.
        FileOpen(9, name, OpenMode.Random, , , Len(nentyoudata))

        CsmDocument1.DefaultPageSettings.Landscape = True


        ' Mode 1 fills up to 17 list rows per page. Modes 2 and 3 place up to two employee sheets
        ' side by side on a page.
        Select Case nenflag
            Case 1

            ' a counts list rows and starts at 1. The header box drawn by Itiranwaku ends at 29,
            ' and row 1 spans 29 to 39.
            a = 1
            Call Itiranwaku(a, lm, tm, sfont, sdrawformat, spen, sbrush, g)

            Do            'データ抽出ループ
                ' Datashoki(7) and Datashoki(10) run before each employee, so every row starts
                ' from the state those calls leave.
                Datashoki(7)
                Call Datashoki(10)
                ' namae is indexed by list position (shainbangou), not by employee number. Its
                ' shano goes into sentakushano for Namaenyusen(2), and the record is then fetched
                ' by kojindata.shano.
                sentakushano = namae(shainbangou).shano

                Namaenyusen(2)

                ' The record number is kojindata.shano, matching the numbering used when
                ' Textex2_GotFocus created the file.
                FileGet(9, nentyoudata, kojindata.shano)
                ' Records whose nentyouku is not 1 are rebuilt from the monthly salary and bonus
                ' files by Genbonyusen. In that case the row shows withheld totals instead of
                ' adjustment results.
                If nentyoudata.nentyouku <> 1 Then
                    Call Genbonyusen()
                End If

                ' Draws the row at position a and adds the employee into the shared totals. For
                ' this reason the totals row can only be printed after every employee in the range
                ' has passed through here.
                Call Prnnenntyouitirantoku(a, lm, tm, sfont, sdrawformat, spen, sbrush, g)
                a = a + 1

                ' Breaks the page every 17 rows, counted from shano1, or at the last employee.
                ' With shano1 = 5, pages end after employees 5..21 and 22..38. Reaching or passing
                ' shano2 ends the loop.
                If (shainbangou - shano1 + 1) Mod 17 = 0 Or shainbangou >= shano2 Then
                    Exit Do
                End If
                shainbangou = shainbangou + 1

            Loop
            ' The loop ends either at a 17-row page break or at shano2, and this test tells the
            ' two apart. If shano2 is below shano1, the first employee is printed and the run ends
            ' at once, because shainbangou is already at or past shano2.
            If shainbangou >= shano2 Then
                ' The totals row goes on the row after the last employee. With four employees, a
                ' ends at 5, so the totals appear at row 5, spanning 69 to 79.
                Call Prnnenntyouitigoukei(a, lm, tm, sfont, sdrawformat, spen, sbrush, g)
                ' Returning shainbangou to shano1 leaves the position where a new print would
                ' start.
                shainbangou = shano1
                e.HasMorePages = False
            Else
                ' Steps past the employee printed last on this page, so the next call begins with
                ' the following list position.
                shainbangou = shainbangou + 1
                e.HasMorePages = True
            End If

            Case 2

                ' a is both the count of sheets placed and the half-page selector: 0 draws the
                ' left sheet and 1 draws the right sheet, offset by 148.
                a = 0
                Do            'データ抽出ループ
                    sentakushano = namae(shainbangou).shano

                    Namaenyusen(2)

                    FileGet(9, nentyoudata, kojindata.shano)
                    ' Only employees with nentyouku = 1 get a sheet. Others are passed over but
                    ' still advance shainbangou. With shano1 = 1 and shano2 = 5, where employee 2
                    ' is not adjusted, page 1 holds 1 and 3 and page 2 holds 4 and 5.
                    If nentyoudata.nentyouku = 1 Then
                        Call Wakuhyouji(a, lm, tm, sfont, sdrawformat, spen, sbrush, g)
                        Call Prnnenntyoudata(a, lm, tm, sfont, sdrawformat, g)
                        a = a + 1
                    End If
                    ' The page is full after two sheets. Reaching shano2 also ends the page, even
                    ' with only one sheet or none placed.
                    If a = 2 Or shainbangou >= shano2 Then
                        Exit Do

                    End If

                    shainbangou = shainbangou + 1

                Loop

                ' Same continuation rule as the list mode, except that shainbangou is left where
                ' it stopped. The button handler sets it to shano1 before each print.
                If shainbangou >= shano2 Then
                    e.HasMorePages = False

                Else
                    shainbangou = shainbangou + 1
                    e.HasMorePages = True
                End If


            Case 3


                a = 0
                Do            'データ抽出ループ
                    sentakushano = namae(shainbangou).shano

                    Namaenyusen(2)

                    FileGet(9, nentyoudata, kojindata.shano)

                    ' Like mode 2, only records with nentyouku = 1 produce a sheet, two to a page.
                    If nentyoudata.nentyouku = 1 Then
                        ' Jyu_keisan runs before the frame and the figures are drawn.
                        ' Prn_jyuumindata reads the jyu_ values from shared variables rather than
                        ' from parameters, so this order must be kept.
                        Call Jyu_keisan()
                        Call Jyu_wakuhyouji(a, lm, tm, sfont, sdrawformat, spen, sbrush, g)
                        Call Prn_jyuumindata(a, lm, tm, sfont, sdrawformat, g)
                        a = a + 1
                    End If
                    If a = 2 Or shainbangou >= shano2 Then
                        Exit Do

                    End If

                    shainbangou = shainbangou + 1

                Loop

                If shainbangou >= shano2 Then
                    e.HasMorePages = False

                Else
                    shainbangou = shainbangou + 1
                    e.HasMorePages = True
                End If

        End Select

        ' Closing file 9 here pairs with the FileOpen near the top, so each page opens and closes
        ' it exactly once.
        FileClose(9)

        sdrawformat.Dispose()
        spen.Dispose()
        sbrush.Dispose()
        sfont.Dispose()
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Builds annual totals for kojindata.shano from the twelve monthly salary files and four bonus
    ''' files. The sums go into nentyoudata's kyuyo, shouyo, kyushaho and genkei fields. The tax
    ''' fields are then set equal to the withheld total, so the list row shows no refund or shortage
    ''' for this employee.
    ''' </summary>
    Sub Genbonyusen()

        ' Datashoki(10) runs first, and the amounts below are added onto whatever it leaves in
        ' nentyoudata.
        Call Datashoki(10)


        Dim filename As String = ""
        Dim i, ucou As Integer, lp As Integer
        Dim flag As Integer
        ' One file per month. Each file is opened, read at the employee's record number and closed
        ' before the next month, with the file number taken from FreeFile.
        For lp = 1 To 12
            i = FreeFile()
            ' LTrim removes the leading space that Str adds, so month 3 gives the file name
            ' tukikyuyo.t3.
            filename = Fname & "\" & "tukikyuyo.t" & LTrim(Str(lp))
            FileOpen(i, filename, OpenMode.Random, , , Len(kyuyo))
            FileGet(i, kyuyo, kojindata.shano)
            ' Only records with nyukakunin = 1 are counted. A month with no entry for this
            ' employee adds nothing.
            If kyuyo.nyukakunin = 1 Then
                nentyoudata.kyuyo = nentyoudata.kyuyo + kyuyo.kazei
                nentyoudata.kyushaho = nentyoudata.kyushaho + kyuyo.shakei
                nentyoudata.genkei = nentyoudata.genkei + kyuyo.gensen
            End If
            FileClose(i)

        Next
        lp = 13
        ' Each of the four bonus records is checked against every month 1 to 12. A record is added
        ' at most once: only when characters 3 and 4 of shikyuhi parse to that month.
        For flag = 1 To 12
            For ucou = 1 To 4
                i = FreeFile()
                filename = Fname & "\" & "shouyo.k" & LTrim(Str(ucou))
                FileOpen(i, filename, OpenMode.Random, , , Len(shouyo))
                FileGet(i, shouyo, kojindata.shano)
                ' If characters 3 and 4 of shikyuhi are "07", the bonus is added when flag reaches
                ' 7. A value that parses to 0 or to more than 12 never matches, so that bonus is
                ' not counted.
                If shouyo.nyukakunin = 1 And Val(Mid(shouyo.shikyuhi, 3, 2)) = flag Then
                    lp = lp + 1

                    nentyoudata.shouyo = nentyoudata.shouyo + shouyo.sougaku
                    nentyoudata.kyushaho = nentyoudata.kyushaho + shouyo.shakei
                    nentyoudata.genkei = nentyoudata.genkei + shouyo.gensen
                End If
                FileClose(i)
            Next
        Next


        ' With no adjustment computed, the annual tax and the net annual tax are both taken as the
        ' amount already withheld, and the deduction total is the withheld social insurance alone.
        nentyoudata.nenzei = nentyoudata.genkei
        nentyoudata.sasihikinenzei = nentyoudata.genkei
        nentyoudata.koujokei = nentyoudata.kyushaho


    End Sub

    ''' <summary>
    ''' Draws the list header: the box from 15 to 290 across and 17 to 29 down, the company name,
    ''' the title with keisannen, and two-line column headings. The heading x positions line up with
    ''' the number columns that Prnnenntyouitirantoku draws on each row.
    ''' </summary>
    Sub Itiranwaku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)

        Dim iColor As Integer
        Dim iFillColor As Integer

        ' iColor and iFillColor are never assigned, so every call passes their default of 0.
        With CsmDocument1 '罫線を書く
            .hyouRectangle(15, 17, 290, 29, iColor, iFillColor, lm, tm, spen, sbrush, g)

            .setsuumoji(0, sdrawformat)
            .setfont(sfont, 9, 1, 0, 0)

            Dim moji As String
            ' Trim removes the padding around kaidata.shogo before the company name is printed
            ' after "商号:".
            moji = "商号:" & Trim(kaidata.shogo)
            .hyoujitext(20, 13, moji, iColor, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 12, 1, 0, 0)
            ' The title embeds keisannen, which Frmnenprn_Load sets. keisannen keeps the leading
            ' space that Str adds, as in " 3".
            .hyoujitext(120, 12, "  令和 " & keisannen & "年分  年末調整一覧表  ", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 8, 0, 0, 0)
            ' Each heading pair sits at y 20 and y 25, matching the upper and lower value lines of
            ' each row, at offsets 22 and 26 from the row's top.
            .hyoujitext(20, 23, "氏　名", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(45, 20, "給　料", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(45, 25, "賞　与", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(70, 20, "　合　　　計", iColor, lm, tm, sfont, sdrawformat, 0, g)
            ' setfont changes the size before the longer headings so that they fit the 20-unit
            ' column widths. The 5-point setting is used for the longest heading only.
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(70, 25, "源泉所得税額", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(95, 20, "給与所得控除後", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(95, 25, "調整控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 5, 0, 0, 0)
            .hyoujitext(115, 20, "給与所得控除後(調整後)", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(115, 25, "社会保険料控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(135, 20, "生命保険料控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(135, 25, "地震保険料控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(155, 20, "配偶者(特別)控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(155, 25, "その他控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(175, 20, "基礎控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(175, 25, "所得控除の合計額", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(195, 20, "差引課税金額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(195, 25, "算出年税額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(215, 20, "住宅借入金等", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(215, 25, "年調所得税額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            If "7" = 6 Then
                .hyoujitext(235, 20, "年調減税額", iColor, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(235, 25, "年調控除後", iColor, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(255, 20, "控除外額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            End If
            ' The last two headings sit over the columns where the row prints the net annual tax
            ' (x 267) and the over or under amount (x 287).
            .hyoujitext(255, 25, "年調年税額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(275, 20, "超過/不足額 ", iColor, lm, tm, sfont, sdrawformat, 0, g)

        End With

    End Sub

    ''' <summary>
    ''' Draws the empty frame of one calculation sheet. This includes the name box, the 区分/金額/税額
    ''' table with its row lines, the vertical side titles and the side notes. Prnnenntyoudata must
    ''' be called with the same row value so that its figures land in these cells.
    ''' </summary>
    Sub Wakuhyouji(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)
        Dim iColor As Integer
        Dim iFillColor As Integer
        Dim x As Single
        Dim y As Single = 7

        ' A row of 1 shifts everything 148 units to the right, so the sheet table spans 167 to 281
        ' instead of 19 to 133. Any other row value draws on the left half.
        If row = 1 Then
            x = 148
        Else
            x = 0
        End If
        With CsmDocument1
            ' Lines and boxes use y = 7. The labels further down use y = 9, which places each
            ' label 2 units lower inside its 5-unit row band.
            .hyouRectangle(19 + x, 25 + y, 133 + x, 194.5 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)

            ' The small box holds the 氏名 label on the left of the line at x 39. Prnnenntyoudata
            ' prints the name at x 42, just right of that line.
            .hyouRectangle(19 + x, 12 + y, 82 + x, 19 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            .hyouLine(39 + x, 12 + y, 39 + x, 19 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)

            Dim moji As String
            moji = "商号:" & Trim(kaidata.shogo)

            ' The company name is printed near the bottom edge of the outer box, at 190 + y.
            .hyoujitext(24 + x, 190 + y, moji, iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(24 + x, 16 + y, "氏名", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 12, 1, 0, 0)
            .hyoujitext(52 + x, 6 + y, "令和 " & keisannen & "年分年末調整計算書", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyouLine(24 + x, 50 + y, 133 + x, 50 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            .hyouLine(24 + x, 66 + y, 133 + x, 66 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)

            .hyouLine(19 + x, 80 + y, 133 + x, 80 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            For i As Integer = 1 To 4
                .hyouLine(24 + x, 80 + i * 5 + y, 133 + x, 80 + i * 5 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            Next
            For i As Integer = 1 To 3
                .hyouLine(24 + x, 100 + i * 5 + y, 99 + x, 100 + i * 5 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            Next
            For i As Integer = 1 To 2
                .hyouLine(33 + x, 115 + i * 5 + y, 99 + x, 115 + i * 5 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            Next
            For i As Integer = 1 To 6
                .hyouLine(24 + x, 125 + i * 5 + y, 99 + x, 125 + i * 5 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            Next
            For i As Integer = 1 To 6
                .hyouLine(24 + x, 155 + i * 5 + y, 133 + x, 155 + i * 5 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            Next

            ' Column dividers sit at x 24, 64 and 99. The divider at x 33 appears only between 115
            ' and 130, where the social insurance rows split into sub-rows.
            .hyouLine(24 + x, 25 + y, 24 + x, 195 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            .hyouLine(33 + x, 115 + y, 33 + x, 130 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            .hyouLine(64 + x, 80 + y, 64 + x, 165 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            .hyouLine(99 + x, 80 + y, 99 + x, 195 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)

            ' Mode 2 of setsuumoji is set before the two vertical side titles drawn by hyoujitate.
            ' Mode 0 is restored before the horizontal labels.
            .setsuumoji(2, sdrawformat)
            .setfont(sfont, 8, 0, 0, 0)
            ' Labels at 81 + 9 = 90 fall inside the band between the lines at 87 and 92, which
            ' come from 80 + 7 and 85 + 7.
            y = 9
            .hyoujitate(19.5 + x, 35 + y, "年 調 基 礎", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(19.5 + x, 100 + y, "年 末 調 整", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(0, sdrawformat)
            .hyoujitext(25 + x, 81 + y, "  区　　　　　分", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(65 + x, 81 + y, "  金　　　　　額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(100 + x, 81 + y, "  税　　　　　額", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(25 + x, 86 + y, "給　料・手　当　等", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 91 + y, "賞　　与　　等", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 96 + y, "　　　　計", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(25 + x, 101 + y, "給与所得控除後の給与等の金額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 106 + y, "調整控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 111 + y, "給与所得控除後の給与等の金額（調整後）", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(25 + x, 116 + y, "社会保", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 121 + y, "険料等", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 126 + y, "控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(33.5 + x, 116 + y, "給与等からの控除分", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(33.5 + x, 121 + y, "申告による社会保険料控除分", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(33.5 + x, 124.5 + y, "申告による小規模企業", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(33.5 + x, 126.5 + y, "共済等掛金の控除分", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 131 + y, "生命保険料の控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 136 + y, "地震保険料の控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 141 + y, "配偶者(特別)控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 146 + y, "その他控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 151 + y, "基礎控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(25 + x, 156 + y, "所得控除額の合計額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 159.5 + y, "差引課税給与所得金額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 161.5 + y, "及び算出年税額", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(25 + x, 166 + y, "住宅借入金等特別控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 171 + y, "年調所得税額（マイナスの場合は　0）", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 176 + y, "年調年税額（*102.1%)", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 181 + y, "差引超過額又は不足額", iColor, lm, tm, sfont, sdrawformat, 0, g)


            ' The right-hand column beside the deduction rows holds captions with empty bracketed
            ' amounts. Prnnenntyoudata fills these in at x 122 with y = 9.
            .hyoujitext(101 + x, 105 + y, "配偶者の合計所得金額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(104 + x, 110 + y, "（　　　　　　   　　　　　円）", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(101 + x, 115 + y, "旧長期損害保険料支払額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(104 + x, 120 + y, "（　　　　　　　　   　　　円）", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(101 + x, 125 + y, "⑩の控除分のうち小規模企業", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(101 + x, 128 + y, "共済等掛金の金額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(104 + x, 133 + y, "（　　　　　　　　   　　　円）", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(101 + x, 138 + y, "⑪のうち国民年金保険", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(101 + x, 141 + y, "料等の金額", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(104 + x, 146 + y, "（　　　　　　　　   　　　円）", iColor, lm, tm, sfont, sdrawformat, 0, g)
        End With

    End Sub
    ''' <summary>
    ''' Draws the frame of one resident tax sheet in the same layout as Wakuhyouji, with the same
    ''' 148-unit shift for row 1. It has a different title and side titles, one more row line, and
    ''' the tax-rate labels chosen from the employee's shayuu code. Prn_jyuumindata fills in the
    ''' figures.
    ''' </summary>
    Sub Jyu_wakuhyouji(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)
        Dim iColor As Integer
        Dim iFillColor As Integer
        Dim x As Single
        Dim y As Single = 7

        If row = 1 Then
            x = 148
        Else
            x = 0
        End If
        Dim moji As String

        With CsmDocument1
            .hyouRectangle(19 + x, 25 + y, 133 + x, 194.5 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)

            .hyouRectangle(19 + x, 12 + y, 82 + x, 19 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            .hyouLine(39 + x, 12 + y, 39 + x, 19 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)

            moji = "商号:" & Trim(kaidata.shogo)

            ' The company line is placed at 197 + y, lower than on the calculation sheet, because
            ' this sheet's table has an extra row.
            .hyoujitext(24 + x, 197 + y, moji, iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(24 + x, 16 + y, "氏名", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 12, 1, 0, 0)
            ' The title year is one more than keisannen. A keisannen of " 3" gives Val 3, plus 1,
            ' and Str gives " 4".
            moji = Str(Val(keisannen) + 1)
            .hyoujitext(52 + x, 6 + y, "令和 " & moji & "年分住民税計算書（翌年分） ", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyouLine(19 + x, 80 + y, 133 + x, 80 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)

            For i As Integer = 1 To 4
                .hyouLine(24 + x, 80 + i * 5 + y, 133 + x, 80 + i * 5 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            Next
            For i As Integer = 1 To 3
                .hyouLine(24 + x, 100 + i * 5 + y, 99 + x, 100 + i * 5 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            Next
            For i As Integer = 1 To 2
                .hyouLine(33 + x, 115 + i * 5 + y, 99 + x, 115 + i * 5 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            Next
            For i As Integer = 1 To 6
                .hyouLine(24 + x, 125 + i * 5 + y, 99 + x, 125 + i * 5 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            Next
            ' Seven lines from 160 to 190 (before adding y), one more than Wakuhyouji draws. This
            ' gives room for the 均等割 and 合計 rows.
            For i As Integer = 1 To 7
                .hyouLine(24 + x, 155 + i * 5 + y, 133 + x, 155 + i * 5 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            Next

            .hyouLine(24 + x, 25 + y, 24 + x, 195 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            .hyouLine(33 + x, 115 + y, 33 + x, 130 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            .hyouLine(64 + x, 80 + y, 64 + x, 165 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            .hyouLine(99 + x, 80 + y, 99 + x, 195 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)

            .hyouLine(24 + x, 25 + y, 24 + x, 195 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            .hyouLine(33 + x, 115 + y, 33 + x, 128 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            .hyouLine(64 + x, 80 + y, 64 + x, 195 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)
            .hyouLine(99 + x, 80 + y, 99 + x, 195 + y, iColor, iFillColor, lm, tm, spen, sbrush, g)

            .setsuumoji(2, sdrawformat)
            .setfont(sfont, 8, 0, 0, 0)

            y = 9
            .hyoujitate(19.5 + x, 35 + y, "徴収税額", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitate(19.5 + x, 100 + y, "住民税計算", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(0, sdrawformat)

            .hyoujitext(25 + x, 81 + y, "  区　　　　　分", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(65 + x, 81 + y, "  金　　　　　額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(100 + x, 81 + y, "  税　　　　　額", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(25 + x, 86 + y, "給　料・手　当　等", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 91 + y, "賞　　与　　等", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 96 + y, "　　　　計", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(25 + x, 101 + y, "給与所得控除後の給与等の金額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 106 + y, "調整控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 111 + y, "給与所得控除後の給与等の金額（調整後）", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(25 + x, 116 + y, "社会保", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 121 + y, "険料等", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 126 + y, "控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(33.5 + x, 116 + y, "給与等からの控除分", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(33.5 + x, 121 + y, "申告による社会保険料控除分", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(33.5 + x, 124.5 + y, "申告による小規模企業", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(33.5 + x, 126.5 + y, "共済等掛金の控除分", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 131 + y, "生命保険料の控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 136 + y, "地震保険料の控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 141 + y, "配偶者(特別)控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 146 + y, "その他控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 151 + y, "基礎控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(25 + x, 156 + y, "所得控除額の合計額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 161 + y, "（差引課税給与所得金額）", iColor, lm, tm, sfont, sdrawformat, 0, g)

            ' The first three characters of kojindata.shayuu choose which pair of tax-rate labels
            ' appears above the 住民税額 row.
            moji = Mid(kojindata.shayuu, 1, 3)
            ' Values 100 to 199 print the 区民税 6% and 都民税 4% labels. Codes 215, 230, 235 and 236
            ' print 市民税 8% and 県民税 2.025%. Codes 238 and 239 print only 都民税 4.025%. Any other
            ' value, including an empty string, which Val reads as 0, prints none of them.
            Select Case Val(moji)
                Case 100 To 199
                    .hyoujitext(25 + x + 40, 164 + y, "区民税額(6%)", iColor, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(25 + x + 75, 164 + y, "都民税額(4%)", iColor, lm, tm, sfont, sdrawformat, 0, g)

                Case 215
                    .hyoujitext(25 + x + 40, 164 + y, "市民税額(8%)", iColor, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(25 + x + 75, 164 + y, "県民税額(2.025%)", iColor, lm, tm, sfont, sdrawformat, 0, g)

                Case 236, 230, 235
                    .hyoujitext(25 + x + 40, 164 + y, "市民税額(8%)", iColor, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(25 + x + 75, 164 + y, "県民税額(2.025%)", iColor, lm, tm, sfont, sdrawformat, 0, g)

                Case 238, 239
                    .hyoujitext(25 + x + 75, 164 + y, "都民税額(4.025%)", iColor, lm, tm, sfont, sdrawformat, 0, g)

            End Select

            ' These five labels line up with the jyu_ figures that Prn_jyuumindata prints at rows
            ' 167 to 187 plus 8.
            .hyoujitext(25 + x, 166 + y, "住民税額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 171 + y, "調整額　", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 176 + y, "住宅借入金等特別控除額", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 181 + y, "均等割　", iColor, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(25 + x, 186 + y, "合計　", iColor, lm, tm, sfont, sdrawformat, 0, g)
        End With
    End Sub

    ''' <summary>
    ''' Fills one calculation sheet framed by Wakuhyouji at the same row. It prints the employee
    ''' number and name, the amounts from nentyoudata, derived amounts, the refund or shortage line,
    ''' the status flags, the dependent counts, the declared amounts, the 摘要 lines and, when
    ''' present, the previous employer's figures. Setsuumoji 1 is set before numbers and 0 before
    ''' text throughout.
    ''' </summary>
    Private Sub Prnnenntyoudata(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)
        Dim iNo_Size As Integer = 0

        Dim x As Single
        Dim y As Single = 7
        Dim kakunin As String
        Dim kyuyo_data As Long
        If row = 1 Then
            x = 148
        Else
            x = 0
        End If
        With CsmDocument1

            .setsuumoji(0, sdrawformat)
            ' Str puts a space after "NO.", as in "NO. 12", since kojindata.shacode is
            ' non-negative.
            .hyoujitext(10 + x, 6 + y, "NO." & Str(kojindata.shacode), iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(42 + x, 16 + y, kojindata.shanamae, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(1, sdrawformat)
            ' Values use y = 8 so they sit one unit below the frame's y = 7 lines, inside each
            ' cell.
            y = 8

            .hyoujinum(97 + x, 87 + y, nentyoudata.kyuyo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(97 + x, 92 + y, nentyoudata.shouyo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(130 + x, 87 + y, nentyoudata.kyugen, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(130 + x, 92 + y, nentyoudata.shougen, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(97 + x, 97 + y, nentyoudata.kyukei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(130 + x, 97 + y, nentyoudata.genkei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(97 + x, 102 + y, nentyoudata.tyou_mae_kyukoujogo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(97 + x, 107 + y, nentyoudata.kyu_tyou_koujo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(97 + x, 112 + y, nentyoudata.kyukoujogo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 8, 0, 0, 0)

            .hyoujinum(97 + x, 117 + y, nentyoudata.kyushaho, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(97 + x, 122 + y, nentyoudata.sinkokushaho, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(97 + x, 127 + y, nentyoudata.shoukibo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(97 + x, 132 + y, nentyoudata.seimeikoujo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            ' The two insurance deduction fields are summed into the single 地震保険料 row.
            .hyoujinum(97 + x, 137 + y, nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            Dim kazeis As Long = 0
            ' Both the spouse amount and the special spouse amount print at the same position on
            ' row 142. If both flags are set, the second is drawn over the first.
            If nentyoudata.haiguu <> 0 Then
                .hyoujinum(97 + x, 142 + y, nentyoudata.haiguugaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            End If
            If nentyoudata.haitokuku = 1 Then
                .hyoujinum(97 + x, 142 + y, nentyoudata.haitokugaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            End If
            ' Whatever remains of koujokei after the listed deductions is shown as the その他控除額 row.
            ' For example, koujokei 1,500,000 minus listed items totalling 1,380,000 prints
            ' 120,000.
            kazeis = CLng(nentyoudata.koujokei - (nentyoudata.kyushaho + nentyoudata.sinkokushaho + nentyoudata.shoukibo + nentyoudata.seimeikoujo + nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo + nentyoudata.haiguugaku + nentyoudata.haitokugaku + nentyoudata.kisokoujyo))
            .hyoujinum(97 + x, 147 + y, kazeis, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)


            .hyoujinum(97 + x, 152 + y, nentyoudata.kisokoujyo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 8, 0, 0, 0)

            .hyoujinum(97 + x, 157 + y, nentyoudata.koujokei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            Dim sasihikigaku As Long
            ' Drops the part below 1,000: 3,456,789 − 1,200,000 = 2,256,789, which becomes
            ' 2,256,000. VB's Mod keeps the sign of the dividend, so −1,500 becomes −1,000, and
            ' the next line raises that to 0.
            sasihikigaku = CLng((nentyoudata.kyukoujogo - nentyoudata.koujokei) - (nentyoudata.kyukoujogo - nentyoudata.koujokei) Mod 1000)
            If sasihikigaku <= 0 Then sasihikigaku = 0
            .hyoujinum(97 + x, 162 + y, sasihikigaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(130 + x, 162 + y, nentyoudata.nenzei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(130 + x, 167 + y, nentyoudata.zyuutaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(130 + x, 172 + y, nentyoudata.nenshotokuzei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            If "7" = 6 Then
                Call Gzdatanyusen(31)

                kakunin = "年調減税額㉔-2               円"

                .hyoujitext(22 + x, 197 + y, kakunin, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(55 + x, 197 + y, nenteigendata.genzeigaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                kakunin = "減税控除後㉔-3             円"
                .hyoujitext(62 + x, 197 + y, kakunin, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(92 + x, 197 + y, nenteigendata.nenshotokuzei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                kakunin = "控除外額㉔-4                 円"
                .hyoujitext(99 + x, 197 + y, kakunin, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(132 + x, 197 + y, nenteigendata.zangaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            End If


            ' Net annual tax and its difference from the withheld total fill the last two rows of
            ' the 税額 column.
            .hyoujinum(130 + x, 177 + y, nentyoudata.sasihikinenzei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(130 + x, 182 + y, nentyoudata.sasihikinenzei - nentyoudata.genkei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            y = 9

            Dim fuhuugaku As Long
            .setsuumoji(0, sdrawformat)
            ' A difference of zero or less is labelled 還付金 and shown as a positive number. For
            ' example, sasihikinenzei 80,000 against genkei 95,000 prints 15,000. A positive
            ' difference is labelled 不足額 and printed as it stands.
            If nentyoudata.sasihikinenzei - nentyoudata.genkei <= 0 Then
                kakunin = "還付金は→→"
                fuhuugaku = CLng(-(nentyoudata.sasihikinenzei - nentyoudata.genkei))
            Else
                kakunin = "不足額は→→"
                fuhuugaku = CLng(nentyoudata.sasihikinenzei - nentyoudata.genkei)
            End If

            .hyoujitext(32 + x, 20 + y, kakunin, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(1, sdrawformat)
            .hyoujinum(102 + x, 20 + y, fuhuugaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(0, sdrawformat)
            .hyoujitext(107 + x, 20 + y, "円です。", iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

            ' These four values fill the bracketed blanks that Wakuhyouji drew in the side column
            ' at 110, 120, 133 and 146 plus y.
            kyuyo_data = 0
            kyuyo_data = nentyoudata.haisyotoku
            .setsuumoji(1, sdrawformat)
            .hyoujinum(122 + x, 110 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            kyuyo_data = nentyoudata.sontyoukisisyutu
            .hyoujinum(122 + x, 120 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            kyuyo_data = nentyoudata.utishoukibo
            .hyoujinum(122 + x, 133 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            kyuyo_data = nentyoudata.utikokunenkin

            .hyoujinum(122 + x, 146 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            kakunin = ""
            y = 7
            .setsuumoji(0, sdrawformat)
            .setfont(sfont, 7, 0, 0, 0)

            ' Each status line prints its caption followed by a marked text for the recognised
            ' codes. Any other code prints an empty bracket.
            Select Case nentyoudata.honsyougai
                Case 1
                    kakunin = "・・(◎)一般"
                Case 2
                    kakunin = "・・(◎)特別"
                Case Else
                    kakunin = "(　)"
            End Select
            .hyoujitext(27 + x, 27 + y, "障害者" & kakunin, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

            Select Case nentyoudata.honkahu
                Case 1
                    kakunin = "・・(◎)"
                Case Else

                    kakunin = "(　)"
            End Select
            .hyoujitext(72 + x, 27 + y, "寡婦" & kakunin, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

            Select Case nentyoudata.honhitorioya
                Case 1
                    kakunin = "・・(◎)"
                Case Else
                    kakunin = "(　)"

            End Select
            .hyoujitext(92 + x, 27 + y, "ひとり親" & kakunin, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)
            Select Case nentyoudata.honkinrou
                Case 1
                    kakunin = "・・該当"

                Case Else
                    kakunin = "(　)"

            End Select

            .hyoujitext(27 + x, 31 + y, "勤労学生" & kakunin, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)


            ' Codes 1 to 4 select the spouse category text. This check and the haiguu <> 0 test
            ' above do not depend on each other.
            Select Case nentyoudata.haiguu
                Case 1
                    kakunin = "・・(◎)一般"
                Case 2
                    kakunin = "・・(◎)老人"
                Case 3
                    kakunin = "・・(◎)一般(障害者)"
                Case 4
                    kakunin = "・・(◎)老人（特別障害）"
                Case Else
                    kakunin = "(　)"
            End Select
            .hyoujitext(72 + x, 31 + y, "配偶者控除" & kakunin, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

            If nentyoudata.haitokuku = 1 Then
                kakunin = "・・(◎)"
            Else
                kakunin = "(　)"
            End If

            ' The spouse's income figure is printed again inside the bracket of this line, at x
            ' 72.
            .hyoujitext(27 + x, 35 + y, "配偶者特別控除" & kakunin & "--所得金額（　  　　　　　　　　円）", iNo_Size, lm, tm, sfont, sdrawformat, 0, g)
            kyuyo_data = 0
            kyuyo_data = nentyoudata.haisyotoku
            .hyoujinum(72 + x, 35 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            ' The text carries empty brackets, and the four counts are printed over them at x 42,
            ' 53, 84 and 104. If the wording changes, those x values must move to match.
            .hyoujitext(27 + x, 39 + y, "特定扶養（  　　人）-一般障害（  　　人）特別障害（　  　人）-うち同居（　  　人）", iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

            kyuyo_data = nentyoudata.tokutei
            .setsuumoji(1, sdrawformat)
            .hyoujinum(42 + x, 39 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            kyuyo_data = nentyoudata.tokuitushougai
            .hyoujinum(53 + x, 39 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            kyuyo_data = nentyoudata.tokutokushougai
            .hyoujinum(84 + x, 39 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            kyuyo_data = nentyoudata.tokudoutokushougai
            .hyoujinum(104 + x, 39 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(0, sdrawformat)

            .hyoujitext(27 + x, 43 + y, "老人扶養（  　　人）-うち同居（　  　人）-一般障害（　  　人）特別障害（　  　人）", iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

            kyuyo_data = nentyoudata.roujin
            .setsuumoji(1, sdrawformat)
            .hyoujinum(42 + x, 43 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            kyuyo_data = nentyoudata.douroujin
            .hyoujinum(53 + x, 43 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            kyuyo_data = nentyoudata.rouitushougai
            .hyoujinum(84 + x, 43 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            kyuyo_data = nentyoudata.routokushougai
            .hyoujinum(104 + x, 43 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(0, sdrawformat)

            .hyoujitext(27 + x, 47 + y, "一般扶養（  　　人）-一般障害（  　　人）特別障害（　  　人）-うち同居（　  　人）", iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

            kyuyo_data = nentyoudata.sonotahuyou
            .setsuumoji(1, sdrawformat)

            .hyoujinum(42 + x, 47 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            kyuyo_data = nentyoudata.taitushougai
            .hyoujinum(53 + x, 47 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            kyuyo_data = nentyoudata.tatokushougai
            .hyoujinum(84 + x, 47 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            kyuyo_data = nentyoudata.tadoutokushougai
            .hyoujinum(104 + x, 47 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(0, sdrawformat)
            ' With y = 8 the declared-amount lines sit at 59 and up, below the dependent lines
            ' that were printed with y = 7.
            y = 8

            .hyoujitext(27 + x, 51 + y, "申告社会保険料（　　　　     　　円）", iNo_Size, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(72 + x, 51 + y, "小規模企業共済（　　     　　　　円）", iNo_Size, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(27 + x, 55 + y, "生命保険料支出額-一般（　　  　　　     　円）介護（　  　　　     　　円）年金（　  　　　     　　円）", iNo_Size, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(27 + x, 59 + y, "地震保険料支出額-地震（　　     　　  　　円）旧長期（    　  　　　　　円）", iNo_Size, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(27 + x, 63 + y, "住宅特別控除額（　　　　  　　　　円）", iNo_Size, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(27 + x, 67 + y, "（　摘　　要　）", iNo_Size, lm, tm, sfont, sdrawformat, 0, g)


            .setsuumoji(1, sdrawformat)

            kyuyo_data = CLng(nentyoudata.sinkokushaho)
            .hyoujinum(59 + x, 51 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            kyuyo_data = CLng(nentyoudata.shoukibo)
            .hyoujinum(104 + x, 51 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            ' The life insurance figures combine the two fields of each kind: sin_ plus kyu_ for
            ' the general amount and for the pension amount.
            kyuyo_data = CLng(nentyoudata.sin_seiitupansisyutu + nentyoudata.kyu_seiitupansisyutu)
            .hyoujinum(68 + x, 55 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            kyuyo_data = CLng(nentyoudata.seikaigosisyutu)
            .hyoujinum(93 + x, 55 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            kyuyo_data = CLng(nentyoudata.sin_seinenkinsisyutu + nentyoudata.kyu_seinenkinsisyutu)
            .hyoujinum(118 + x, 55 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            kyuyo_data = CLng(nentyoudata.sontankisisyutu)
            .hyoujinum(69 + x, 59 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            kyuyo_data = CLng(nentyoudata.sontyoukisisyutu)
            .hyoujinum(94 + x, 59 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            kyuyo_data = CLng(nentyoudata.zyuutaku)
            .hyoujinum(60 + x, 63 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(0, sdrawformat)

            ' The three 摘要 lines print from nentyoudata as stored, with no trimming or wrapping.
            kakunin = nentyoudata.tekiyou1
            .hyoujitext(32 + x, 69.5 + y, kakunin, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)
            kakunin = nentyoudata.tekiyou2
            .hyoujitext(32 + x, 72 + y, kakunin, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)
            kakunin = nentyoudata.tekiyou3
            .hyoujitext(39 + x, 74.5 + y, kakunin, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

            ' Datanyusen(31) runs just before zenshokudata.nyukakunin is tested, so the
            ' previous-employer block reflects what that call leaves in zenshokudata.
            Call Datanyusen(31)

            ' The previous employer block appears only when nyukakunin is 1. Its figures print
            ' under the 支払金額, 社会保険料 and 源泉税 captions at x 97, 112 and 127.
            If zenshokudata.nyukakunin = 1 Then
                .setsuumoji(0, sdrawformat)
                kakunin = "[ 前 職 ]"
                .hyoujitext(82 + x, 67 + y, kakunin, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

                kakunin = "会社：" & zenshokudata.shogo
                .hyoujitext(82 + x, 69.5 + y, kakunin, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

                kakunin = "住所：" & zenshokudata.tokoro
                .hyoujitext(82 + x, 72 + y, kakunin, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

                kakunin = "支払金額　 　社会保険料　 　源泉税"
                .hyoujitext(89 + x, 74.5 + y, kakunin, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(1, sdrawformat)

                kyuyo_data = CLng(zenshokudata.kazei)
                .hyoujinum(97 + x, 77 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
                kyuyo_data = CLng(zenshokudata.shakei)
                .hyoujinum(112 + x, 77 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                kyuyo_data = CLng(zenshokudata.gensen)
                .hyoujinum(127 + x, 77 + y, kyuyo_data, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Fills one resident tax sheet framed by Jyu_wakuhyouji at the same row. The upper rows repeat
    ''' the income and deduction figures from nentyoudata. The tax rows print the jyu_ values set by
    ''' Jyu_keisan, and two instalment amounts are printed near the top.
    ''' </summary>
    Private Sub Prn_jyuumindata(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)
        Dim iNo_Size As Integer = 0

        Dim x As Single
        Dim y As Single = 7
        If row = 1 Then
            x = 148
        Else
            x = 0
        End If
        With CsmDocument1

            .setsuumoji(0, sdrawformat)
            .hyoujitext(10 + x, 6 + y, "NO." & Str(kojindata.shacode), iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(42 + x, 16 + y, kojindata.shanamae, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(1, sdrawformat)
            y = 8

            .hyoujinum(97 + x, 87 + y, nentyoudata.kyuyo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(97 + x, 92 + y, nentyoudata.shouyo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(130 + x, 87 + y, nentyoudata.kyugen, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(130 + x, 92 + y, nentyoudata.shougen, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(97 + x, 97 + y, nentyoudata.kyukei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(130 + x, 97 + y, nentyoudata.genkei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(97 + x, 102 + y, nentyoudata.tyou_mae_kyukoujogo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(97 + x, 107 + y, nentyoudata.kyu_tyou_koujo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(97 + x, 112 + y, nentyoudata.kyukoujogo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 8, 0, 0, 0)

            .hyoujinum(97 + x, 117 + y, nentyoudata.kyushaho, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(97 + x, 122 + y, nentyoudata.sinkokushaho, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(97 + x, 127 + y, nentyoudata.shoukibo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(97 + x, 132 + y, nentyoudata.seimeikoujo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(97 + x, 137 + y, nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            Dim kazeis As Long = 0
            ' Unlike the calculation sheet, which prints the spouse amount for any nonzero haiguu,
            ' this sheet prints it only for codes 1 and 2.
            If nentyoudata.haiguu = 1 Or nentyoudata.haiguu = 2 Then
                .hyoujinum(97 + x, 142 + y, nentyoudata.haiguugaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            End If
            If nentyoudata.haitokuku = 1 Then
                .hyoujinum(97 + x, 142 + y, nentyoudata.haitokugaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            End If
            kazeis = CLng(nentyoudata.koujokei - (nentyoudata.kyushaho + nentyoudata.sinkokushaho + nentyoudata.shoukibo + nentyoudata.seimeikoujo + nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo + nentyoudata.haiguugaku + nentyoudata.haitokugaku + nentyoudata.kisokoujyo))
            .hyoujinum(97 + x, 147 + y, kazeis, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(97 + x, 152 + y, nentyoudata.kisokoujyo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 8, 0, 0, 0)

            .hyoujinum(97 + x, 157 + y, nentyoudata.koujokei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            Dim sasihikigaku As Long
            ' The same thousand-unit truncation as on the calculation sheet, floored at 0.
            sasihikigaku = CLng((nentyoudata.kyukoujogo - nentyoudata.koujokei) - (nentyoudata.kyukoujogo - nentyoudata.koujokei) Mod 1000)
            If sasihikigaku <= 0 Then sasihikigaku = 0
            .hyoujinum(97 + x, 162 + y, sasihikigaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)


            ' The left column (x 97) holds the jyu_ku values and the right column (x 130) the
            ' jyu_to values. Together they form a two-column tax table for rows 167 to 187.
            .hyoujinum(97 + x, 167 + y, jyu_kuminzei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(130 + x, 167 + y, jyu_tominzei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(97 + x, 172 + y, jyu_ku_tyousei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(130 + x, 172 + y, jyu_to_tyousei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(97 + x, 177 + y, jyu_ku_jyutaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(97 + x, 182 + y, jyu_ku_kintouwari, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(130 + x, 182 + y, jyu_to_kintouwari, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(97 + x, 187 + y, jyu_ku_goukei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(130 + x, 187 + y, jyu_to_goukei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            ' Two instalment lines are printed in the upper area: jyu_1kai beside 6月 and jyu_2kai
            ' beside 7月以降, each 30 units to the right of its label.
            .hyoujitext(47 + x, 40 + y, "６月", iNo_Size, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(47 + x, 46 + y, "７月以降", iNo_Size, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(47 + x + 30, 40 + y, jyu_1kai, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(47 + x + 30, 46 + y, jyu_2kai, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

        End With
    End Sub
    ''' <summary>
    ''' Prints one list row at position row and adds the employee into the shared totals used by
    ''' Prnnenntyouitigoukei. Each row is a 10-unit box. Its upper values are at offset 22 and its
    ''' lower values at offset 26, matching the two heading lines drawn by Itiranwaku.
    ''' </summary>
    Private Sub Prnnenntyouitirantoku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)
        Dim iColor As Integer
        Dim iFillColor As Integer

        Dim iNo_Size As Integer = 0
        With CsmDocument1
            ' For row 3 the box spans 49 to 59, the number is printed at 51, the name at 55 and
            ' the values at 52 and 56.
            .hyouRectangle(15, 19 + (row * 10), 290, 29 + (row * 10), iColor, iFillColor, lm, tm, spen, sbrush, g)

            .setsuumoji(0, sdrawformat)

            .hyoujitext(18, 21 + (row * 10), "NO." & Str(kojindata.shacode), iColor, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(20, 25 + (row * 10), kojindata.shanamae, iNo_Size, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(1, sdrawformat)

            .hyoujinum(60, 22 + (row * 10), nentyoudata.kyuyo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(60, 26 + (row * 10), nentyoudata.shouyo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)


            .hyoujinum(85, 22 + (row * 10), nentyoudata.kyuyo + nentyoudata.shouyo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(85, 26 + (row * 10), nentyoudata.genkei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            ' Employees with nentyouku = 1 get the full set of columns. Others show only social
            ' insurance, annual tax and net annual tax, which Genbonyusen set from withheld
            ' amounts.
            If nentyoudata.nentyouku = 1 Then
                .hyoujinum(110, 22 + (row * 10), nentyoudata.tyou_mae_kyukoujogo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(110, 26 + (row * 10), nentyoudata.kyu_tyou_koujo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(130, 22 + (row * 10), nentyoudata.kyukoujogo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                ' The social insurance column adds the three sources: withheld, declared and 小規模企業
                ' contributions.
                .hyoujinum(130, 26 + (row * 10), nentyoudata.kyushaho + nentyoudata.sinkokushaho + nentyoudata.shoukibo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(150, 22 + (row * 10), nentyoudata.seimeikoujo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(150, 26 + (row * 10), nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
                If nentyoudata.haiguu <> 0 Then
                    .hyoujinum(170, 22 + (row * 10), nentyoudata.haiguugaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
                End If
                If nentyoudata.haitokuku = 1 Then
                    .hyoujinum(170, 22 + (row * 10), nentyoudata.haitokugaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
                End If
                Dim kazeis As Long
                ' Deductions not in the other columns are derived as koujokei minus the listed
                ' ones, the same way as on the calculation sheet.
                kazeis = nentyoudata.koujokei - (nentyoudata.kyushaho + nentyoudata.sinkokushaho + nentyoudata.shoukibo + nentyoudata.seimeikoujo + nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo + nentyoudata.haiguugaku + nentyoudata.haitokugaku + nentyoudata.kisokoujyo)
                .hyoujinum(170, 26 + (row * 10), kazeis, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(187, 22 + (row * 10), nentyoudata.kisokoujyo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(187, 26 + (row * 10), nentyoudata.koujokei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                Dim sasihikigaku As Long
                sasihikigaku = CLng((nentyoudata.kyukoujogo - nentyoudata.koujokei) - (nentyoudata.kyukoujogo - nentyoudata.koujokei) Mod 1000)
                If sasihikigaku <= 0 Then sasihikigaku = 0
                ' The truncated taxable amount is totalled here, row by row. The totals row prints
                ' this sum rather than recomputing it from summed fields.
                kazeikingoukei = kazeikingoukei + sasihikigaku
                .hyoujinum(207, 22 + (row * 10), sasihikigaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(207, 26 + (row * 10), nentyoudata.nenzei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(227, 22 + (row * 10), nentyoudata.zyuutaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(227, 26 + (row * 10), nentyoudata.nenshotokuzei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                If "7" = 6 Then
                    Call Gzdatanyusen(31)
                    If nenteigendata.nyukakunin = 1 Then
                        .hyoujinum(247, 22 + (row * 10), nenteigendata.genzeigaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
                        .hyoujinum(247, 26 + (row * 10), nenteigendata.nenshotokuzei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
                        .hyoujinum(267, 22 + (row * 10), nenteigendata.zangaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
                    End If
                End If

                .hyoujinum(267, 26 + (row * 10), nentyoudata.sasihikinenzei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(287, 22 + (row * 10), nentyoudata.sasihikinenzei - nentyoudata.genkei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
                ' Only adjusted employees add to the over or under total. Non-adjusted rows
                ' contribute nothing, since their net tax equals their withholding.
                kahusokugoukei = kahusokugoukei + nentyoudata.sasihikinenzei - nentyoudata.genkei
            Else
                ' For non-adjusted rows the three figures print in the same columns the full row
                ' uses (x 130, 207 and 267) on the lower line.
                .setsuumoji(1, sdrawformat)
                .hyoujinum(130, 26 + (row * 10), nentyoudata.kyushaho, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(207, 26 + (row * 10), nentyoudata.nenzei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)


                .hyoujinum(267, 26 + (row * 10), nentyoudata.sasihikinenzei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)


            End If

            '計算用のデーター
            goukeinentyoudata.kyuyo = goukeinentyoudata.kyuyo + nentyoudata.kyuyo
            ' These sums run for every row, adjusted or not, and continue across pages. They are
            ' reset only in Insatukakunin1_Click, so printing again without pressing a print
            ' button would keep adding to them.
            goukeinentyoudata.shouyo = goukeinentyoudata.shouyo + nentyoudata.shouyo
            goukeinentyoudata.genkei = goukeinentyoudata.genkei + nentyoudata.genkei
            goukeinentyoudata.tyou_mae_kyukoujogo = goukeinentyoudata.tyou_mae_kyukoujogo + nentyoudata.tyou_mae_kyukoujogo
            goukeinentyoudata.kyu_tyou_koujo = goukeinentyoudata.kyu_tyou_koujo + nentyoudata.kyu_tyou_koujo
            goukeinentyoudata.kyukoujogo = goukeinentyoudata.kyukoujogo + nentyoudata.kyukoujogo
            goukeinentyoudata.kyushaho = goukeinentyoudata.kyushaho + nentyoudata.kyushaho
            goukeinentyoudata.sinkokushaho = goukeinentyoudata.sinkokushaho + nentyoudata.sinkokushaho
            goukeinentyoudata.shoukibo = goukeinentyoudata.shoukibo + nentyoudata.shoukibo
            goukeinentyoudata.seimeikoujo = goukeinentyoudata.seimeikoujo + nentyoudata.seimeikoujo
            goukeinentyoudata.sontankikoujo = goukeinentyoudata.sontankikoujo + nentyoudata.sontankikoujo
            goukeinentyoudata.sontyoukikoujo = goukeinentyoudata.sontyoukikoujo + nentyoudata.sontyoukikoujo
            goukeinentyoudata.haiguugaku = goukeinentyoudata.haiguugaku + nentyoudata.haiguugaku
            goukeinentyoudata.haitokugaku = goukeinentyoudata.haitokugaku + nentyoudata.haitokugaku
            goukeinentyoudata.sonotakoujo = goukeinentyoudata.sonotakoujo + nentyoudata.sonotakoujo
            goukeinentyoudata.kisokoujyo = goukeinentyoudata.kisokoujyo + nentyoudata.kisokoujyo
            goukeinentyoudata.koujokei = goukeinentyoudata.koujokei + nentyoudata.koujokei
            goukeinentyoudata.nenzei = goukeinentyoudata.nenzei + nentyoudata.nenzei
            goukeinentyoudata.zyuutaku = goukeinentyoudata.zyuutaku + nentyoudata.zyuutaku
            goukeinentyoudata.nenshotokuzei = goukeinentyoudata.nenshotokuzei + nentyoudata.nenshotokuzei
            goukeinentyoudata.sasihikinenzei = goukeinentyoudata.sasihikinenzei + nentyoudata.sasihikinenzei

            ' The previous-job totals collect only from employees whose zenshokudata has
            ' nyukakunin = 1, and the summary flag is raised so that the totals row prints an
            ' extra line.
            If zenshokudata.nyukakunin = 1 Then
                If zenshokudata.nyukakunin = 1 Then
                    goukeizenshokudata.nyukakunin = 1
                End If
                goukeizenshokudata.kazei = goukeizenshokudata.kazei + zenshokudata.kazei
                goukeizenshokudata.shakei = goukeizenshokudata.shakei + zenshokudata.shakei
                goukeizenshokudata.gensen = goukeizenshokudata.gensen + zenshokudata.gensen
            End If
        End With
    End Sub
    ''' <summary>
    ''' Prints the totals row at position row, after the last employee, from the goukei sums built
    ''' by Prnnenntyouitirantoku. It adds a second line for previous-job totals when any were
    ''' collected.
    ''' </summary>
    Private Sub Prnnenntyouitigoukei(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)
        Dim iColor As Integer
        Dim iFillColor As Integer

        Dim kazeis As Long
        Dim iNo_Size As Integer = 0
        With CsmDocument1
            .hyouRectangle(15, 19 + (row * 10), 290, 29 + (row * 10), iColor, iFillColor, lm, tm, spen, sbrush, g)

            .setsuumoji(0, sdrawformat)
            .hyoujitext(20, 25 + (row * 10), "合　計", iNo_Size, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(1, sdrawformat)
            .hyoujinum(60, 22 + (row * 10), goukeinentyoudata.kyuyo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(60, 26 + (row * 10), goukeinentyoudata.shouyo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(85, 22 + (row * 10), goukeinentyoudata.kyuyo + goukeinentyoudata.shouyo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(85, 26 + (row * 10), goukeinentyoudata.genkei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(110, 22 + (row * 10), goukeinentyoudata.tyou_mae_kyukoujogo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(110, 26 + (row * 10), goukeinentyoudata.kyu_tyou_koujo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(130, 22 + (row * 10), goukeinentyoudata.kyukoujogo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(130, 26 + (row * 10), goukeinentyoudata.kyushaho + goukeinentyoudata.sinkokushaho + goukeinentyoudata.shoukibo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(150, 22 + (row * 10), goukeinentyoudata.seimeikoujo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(150, 26 + (row * 10), goukeinentyoudata.sontankikoujo + goukeinentyoudata.sontyoukikoujo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            ' The spouse and special spouse amounts are printed as one combined figure, whereas
            ' each employee row prints one or the other.
            .hyoujinum(170, 22 + (row * 10), goukeinentyoudata.haitokugaku + goukeinentyoudata.haiguugaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            ' Other deductions are derived from the summed fields in the same way as for each row,
            ' so the result equals the sum of the per-row values.
            kazeis = goukeinentyoudata.koujokei - (goukeinentyoudata.kyushaho + goukeinentyoudata.sinkokushaho + goukeinentyoudata.shoukibo + goukeinentyoudata.seimeikoujo + goukeinentyoudata.sontankikoujo + goukeinentyoudata.sontyoukikoujo + goukeinentyoudata.haiguugaku + goukeinentyoudata.haitokugaku + goukeinentyoudata.kisokoujyo)
            .hyoujinum(170, 26 + (row * 10), kazeis, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(187, 22 + (row * 10), goukeinentyoudata.kisokoujyo, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(187, 26 + (row * 10), goukeinentyoudata.koujokei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            ' The sum of per-row truncated amounts can differ from truncating the summed amount.
            ' For example, 1,999 and 1,999 each truncate to 1,000, giving 2,000, but their sum of
            ' 3,998 would truncate to 3,000.
            .hyoujinum(207, 22 + (row * 10), kazeikingoukei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(207, 26 + (row * 10), goukeinentyoudata.nenzei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(227, 22 + (row * 10), goukeinentyoudata.zyuutaku, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(227, 26 + (row * 10), goukeinentyoudata.nenshotokuzei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(267, 26 + (row * 10), goukeinentyoudata.sasihikinenzei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            ' The over or under total includes adjusted employees only, as collected in
            ' Prnnenntyouitirantoku.
            .hyoujinum(287, 22 + (row * 10), kahusokugoukei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            '　ここから前職データー

            If goukeizenshokudata.nyukakunin = 1 Then 'データーが有る時
                ' The previous-job line goes one row below the totals and has no box drawn around
                ' it.
                row = row + 1
                .setsuumoji(0, sdrawformat)

                .hyoujitext(20, 25 + (row * 10), "前職データの合計", iNo_Size, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(1, sdrawformat)

                ' The paid amount is printed at x 85 and the withheld tax under it. Social
                ' insurance is printed at x 130, the column of the deduction it feeds.
                .hyoujinum(85, 22 + (row * 10), goukeizenshokudata.kazei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(130, 26 + (row * 10), goukeizenshokudata.shakei, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(85, 26 + (row * 10), goukeizenshokudata.gensen, iNo_Size, 12, lm, tm, sfont, sdrawformat, 0, g)

            End If
        End With

    End Sub

    Private Sub Textex3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex3.GotFocus

    End Sub

    ''' <summary>
    ''' Same paging rule as the start field: Left allowed while the result stays at or above 0,
    ''' Right while it stays within kaidata.maxsha. Here the labels are redrawn for every key and
    ''' Label2 is not updated.
    ''' </summary>
    Private Sub Textex3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textex3.KeyDown
        Select Case e.KeyCode
            Case Keys.Left
                If namaeno - 10 >= 0 Then
                    namaeno = namaeno - 10
                Else
                    Beep()
                End If
            Case Keys.Right
                If namaeno + 10 <= kaidata.maxsha Then
                    namaeno = namaeno + 10
                Else
                    Beep()

                End If
        End Select
        ' Runs after any key, so typing in the end field also redraws the current block of names.
        Call Namaehyouji(namaeno)

    End Sub

    Private Sub Frmnenprn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' 二重起動のチェック
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            ' 二重起動なら
            Me.Close()
            ' UBound above gives the highest index of the processes sharing this program's name. A
            ' value above 0 means two or more are running, so this copy closes and End stops it.
            Me.Dispose()
            End
        End If
        ' The client size is recorded before and after maximising. Kakudai receives both sizes to
        ' scale the form's controls from the old size to the new one.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width
        '  保存してある最大化の状態へ設定　
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth
        Call Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)
        ' A year value of 31 or more has 30 subtracted, so kaidata.nen "33" gives keisannen " 3",
        ' with the leading space from Str. Smaller values are used as stored.
        If Val(kaidata.nen) >= 31 Then
            keisannen = Str(Val(kaidata.nen) - 30)
        Else
            keisannen = kaidata.nen
        End If

        Label7.Text = "令和" & keisannen & "年"

    End Sub

    ''' <summary>
    ''' Shared by three print buttons. It picks the mode from the button name, reads the employee
    ''' range, zeroes every running total, and then prints through CsmDocument1 if the printer
    ''' dialog is confirmed.
    ''' </summary>
    Private Sub Insatukakunin1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles insatukakunin2.Click, insatukakunin1.Click, insatukakunin3.Click

        ' The number is taken from the button's own name: "insatukakunin2" loses its prefix,
        ' leaving "2", which gives mode 2. A name whose remainder is not 1, 2 or 3 leaves nenflag
        ' unchanged.
        Select Case Val(Trim(CType(sender, Button).Name.Replace("insatukakunin", "")))
            Case 1
                nenflag = 1
            Case 2
                nenflag = 2
            Case 3
                nenflag = 3
        End Select

        ' The range is given in list positions, as typed in the two fields. PrintPage indexes
        ' namae with these positions to find each employee's number.
        shano1 = Val(Textex2.Value)
        shano2 = Val(Textex3.Value)

        ' PrintPage starts from shainbangou, so it must be set here before Print is called.
        shainbangou = shano1

        ' The totals must be zeroed before each run because the list rows keep adding to them
        ' across all pages of the print.
        goukeinentyoudata.kyuyo = 0 '総合計給与データーの初期設定
        goukeinentyoudata.shouyo = 0

        goukeinentyoudata.genkei = 0

        goukeinentyoudata.tyou_mae_kyukoujogo = 0
        goukeinentyoudata.kyu_tyou_koujo = 0
        goukeinentyoudata.kyukoujogo = 0

        goukeinentyoudata.kyushaho = 0
        goukeinentyoudata.sinkokushaho = 0
        goukeinentyoudata.shoukibo = 0
        goukeinentyoudata.seimeikoujo = 0
        goukeinentyoudata.sontankikoujo = 0
        goukeinentyoudata.sontyoukikoujo = 0
        goukeinentyoudata.haiguugaku = 0
        goukeinentyoudata.haitokugaku = 0
        goukeinentyoudata.sonotakoujo = 0
        goukeinentyoudata.kisokoujyo = 0
        goukeinentyoudata.koujokei = 0
        goukeinentyoudata.nenzei = 0
        goukeinentyoudata.zyuutaku = 0
        goukeinentyoudata.nenshotokuzei = 0
        goukeinentyoudata.sasihikinenzei = 0
        goukeinentyoudata.utishoukibo = 0
        goukeinentyoudata.utikokunenkin = 0
        goukeizenshokudata.nyukakunin = 0
        goukeizenshokudata.kazei = 0
        goukeizenshokudata.shakei = 0
        goukeizenshokudata.gensen = 0
        kahusokugoukei = 0
        kazeikingoukei = 0

        ' A start below 1 ends here without printing, after the totals have been cleared.
        If shano1 < 1 Then
            Exit Sub
        End If

        Dim printer As String


        ' A fresh PrinterSettings each time means the dialog opens with default settings rather
        ' than those of the last print.
        PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings()
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'プリンター名を指定する
            CsmDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            ' Landscape is set here and again in PrintPage. The settings chosen in the dialog are
            ' copied onto the document before Print starts the page events.
            CsmDocument1.DefaultPageSettings.Landscape = True
            printer = PrintDialog1.PrinterSettings.PrinterName
            CsmDocument1.PrinterSettings.PrinterName = printer
            CsmDocument1.Print()
        End If


    End Sub

    ''' <summary>
    ''' Ends the whole application at once; no form closing handlers run first.
    ''' </summary>
    Private Sub Insatukakunin4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles insatukakunin4.Click
        End

    End Sub

End Class
