' A form for choosing a range of entries from datateigi.namae with two input boxes, paging a
' ten-line list of them, and printing or previewing one landscape page per entry. Focusing Textex2
' loads shared data into datateigi through datateigi, nyusen and namaefile calls, then fills the
' list. Button1 and Button3 store the range and reset the counters in datateigi before handing
' CsmDocument1 to the print or preview dialog. Each PrintPage event loads the current entry, draws
' the fixed frame with tindaityouwaku, then adds one band per monthly record and per second-table
' record whose nyukakunin is 1. It advances datateigi.shainbangou until it reaches shano2. The
' form keeps no fields of its own: every value passed between handlers lives in datateigi.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Public Class frmtinginbo
    ''' <summary>
    ''' Keeps a single instance running, records the client size before and after maximizing, and
    ''' passes both sizes to datateigi.kakudai before drvkakunin runs.
    ''' </summary>
    Private Sub frmtinginbo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim myProces() As System.Diagnostics.Process

        Dim strProcessName As String = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        ' GetProcessesByName includes this process, so UBound is 0 when it runs alone and 1 or
        ' more when another copy with the same name exists; for example, two copies give an array
        ' of length 2 and UBound 1, and the new one exits.
        myProces = System.Diagnostics.Process.GetProcessesByName(strProcessName)

        If UBound(myProces) > 0 Then
            ' End stops the whole application at once after the form is closed and disposed, so
            ' none of the sizing below runs for the second copy.
            Me.Close()
            Me.Dispose()
            End

        End If


        ' The pre-maximize size has to be captured before WindowState changes, because ClientSize
        ' reports the maximized size afterwards and kakudai receives both pairs.
        datateigi.maeheight = Me.ClientSize.Height
        datateigi.maewidth = Me.ClientSize.Width

        Me.WindowState = FormWindowState.Maximized

        datateigi.goheight = Me.ClientSize.Height
        datateigi.gowidth = Me.ClientSize.Width
        ' The outer Height and Width are set to the maximized client size read just above.
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth


        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)
        datateigi.drvkakunin()
    End Sub

    ''' <summary>
    ''' Enter moves focus to Button1; Left and Right page the list by ten entries and redraw it from
    ''' datateigi.namaeno. With namaeno 1 and maxsha 25, Right gives 11, then 21, and a third Right
    ''' would reach 31 and only beeps. From 1, Left would give -9 and beeps, but from 10 it reaches
    ''' 0, which is allowed by the &gt;= 0 test.
    ''' </summary>
    Private Sub Textex3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textex3.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Button1.Focus()
            Case Keys.Left, Keys.Right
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

                namaehyouji(datateigi.namaeno)

            ' Any other key is left to the control with no action here.
            Case Else


        End Select
    End Sub
    ''' <summary>
    ''' Keeps the upper bound from ending below the lower one: with 5 in Textex2 and 3 in Textex3,
    ''' leaving Textex3 copies "5" into it. Values are compared through Val, so non-numeric text
    ''' counts as 0.
    ''' </summary>
    Private Sub Textex3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex3.LostFocus
        If Val(Textex2.Value) > Val(Textex3.Value) Then
            Textex3.Text = Textex2.Text

        End If

    End Sub
    ''' <summary>
    ''' Writes entries kaishino through kaishino+9 into lblnamae1..lblnamae10, one per pass of i.
    ''' Indexes past datateigi.namaemax give an empty label; for kaishino 11 and namaemax 14, labels
    ''' 1 to 4 show entries 11 to 14 and labels 5 to 10 are cleared. There is no lower check, so
    ''' kaishino 0 shows entry 0 in the first label.
    ''' </summary>
    Private Sub namaehyouji(ByVal kaishino As Integer)
        Dim namaemoji As String
        Dim i As Integer
        i = 1
        Do
            If i + kaishino - 1 > datateigi.namaemax Then
                namaemoji = ""
            Else

                ' Str puts a leading space before a non-negative number, so entry 11 reads " 11."
                ' followed by its shanamae.
                namaemoji = Str(i + kaishino - 1) & "." & datateigi.namae(i + kaishino - 1).shanamae
            End If


            Select Case i
                Case 1
                    lblnamae1.Text = namaemoji

                Case 2
                    lblnamae2.Text = namaemoji

                Case 3
                    lblnamae3.Text = namaemoji

                Case 4
                    lblnamae4.Text = namaemoji

                Case 5
                    lblnamae5.Text = namaemoji

                Case 6
                    lblnamae6.Text = namaemoji

                Case 7
                    lblnamae7.Text = namaemoji


                Case 8
                    lblnamae8.Text = namaemoji


                Case 9
                    lblnamae9.Text = namaemoji


                Case 10
                    lblnamae10.Text = namaemoji

            End Select

            ' The loop body runs exactly ten times, for i from 1 to 10, matching the ten Select
            ' cases.
            i = i + 1
        Loop Until i >= 11

    End Sub

    ''' <summary>
    ''' Reloads the shared data every time Textex2 gains focus: drive check, kaidatanyusen(1),
    ''' datanyusen(6), then the year label, the entry list via namaenyusen(1), and finally
    ''' datanyusen(7) and (16). Label7 reads kaidata.nen only after the loading calls above it have
    ''' run.
    ''' </summary>
    Private Sub Textex2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textex2.GotFocus


        datateigi.drvkakunin()

        datateigi.kaidatanyusen(1)
        nyusen.datanyusen(6)
        datateigi.namaeno = 1
        Label7.Text = "令和 " & Trim(datateigi.kaidata.nen) & " 年"

        namaefile.namaenyusen(1)
        ' namaeno is set back to 1 after namaenyusen(1), so paging starts at the first entry
        ' whatever that call leaves in it.
        datateigi.namaeno = 1
        namaehyouji(1)

        nyusen.datanyusen(7)

        nyusen.datanyusen(16)


    End Sub

    ''' <summary>
    ''' Same paging as Textex3_KeyDown, with the same bounds and beeps, except that Enter does
    ''' nothing here.
    ''' </summary>
    Private Sub Textex2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textex2.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
            Case Keys.Left, Keys.Right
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

                namaehyouji(datateigi.namaeno)

            Case Else


        End Select


    End Sub
 
    ''' <summary>
    ''' Reads the range from both boxes, makes shano1 the first page's entry and resets the page
    ''' counter, then prints only if the dialog returns OK. Print raises PrintPage repeatedly until
    ''' a handler sets HasMorePages to False.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        datateigi.shano1 = Val(Textex2.Value)
        datateigi.shano2 = Val(Textex3.Value)
        datateigi.page = 1
        datateigi.shainbangou = datateigi.shano1

        CsmDocument1.DefaultPageSettings.Landscape = True
        PrintDialog1.Document = CsmDocument1
        ' The print dialog wraps the document's print controller in its own (Mono keeps it); give the document its own back for プレビュー.
        Dim controller As System.Drawing.Printing.PrintController = CsmDocument1.PrintController
        Dim result As DialogResult = PrintDialog1.ShowDialog()
        If result = DialogResult.OK Then
            ' The printer chosen in the dialog is copied onto the document's own PrinterSettings
            ' before printing.
            CsmDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            CsmDocument1.Print()
            CsmDocument1.PrintController = controller
        End If

        ' Focus moves to Button2 after the dialog closes, whether or not anything was printed.
        Button2.Focus()

    End Sub
    ''' <summary>
    ''' Close followed by Dispose ends this form; unlike the Load path, End is not called here.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()


    End Sub
    ''' <summary>
    ''' Draws everything on a page that does not depend on the monthly figures: border, header box
    ''' with its dividers and captions, the ruled grid, the column captions from
    ''' datateigi.kyuyoteate and datateigi.shouyoteate, the title with the year, and the header
    ''' fields read from datateigi.kojindata. Every drawing call goes through CsmDocument1 with the
    ''' same lm, tm, sfont, sdrawformat, spen, sbrush and g that PrintPage created.
    ''' </summary>
    Private Sub tindaityouwaku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)
        Dim i As Integer
        Dim mojishu As Integer
        Dim xstart As Integer = -1


        ' yStart is added only to line and rectangle coordinates, so every ruled line sits one
        ' unit above where its literal value says while text positions are used as written.
        Dim yStart As Integer = -1
        Dim tuki As Long
        Dim msg As String
        Dim atesaki As String
        Dim text As String
        Dim sh As String
        Dim k As String

        Dim sx As Single
        Dim sy As Single

        Dim x2 As Single
        Dim y2 As Single
        Dim y3 As Single
        Dim y4 As Single




        With CsmDocument1


            ' 罫線の太さ、濃さの設定

            mojishu = 0
            ' mojishu and i stay 0 and are passed unchanged to every helper call in this method.
            i = 0

            '罫線の設定

            .setsen(spen, sbrush, 1, 0.5)

            ' 枠の設定

            .hyouRectangle(15, 15 + yStart, 290, 200 + yStart, mojishu, i, lm, tm, spen, sbrush, g)

            ' The header box runs from x 32 to 280 and y 17 to 29 before yStart is added; the
            ' lines that follow split it at x 43, 70, 75, 103, 108, 192, 197, 246 and 259.
            .hyouRectangle(32, 17 + yStart, 280, 29 + yStart, mojishu, i, lm, tm, spen, sbrush, g)
            .hyouLine(43, 17 + yStart, 43, 29 + yStart, mojishu, i, lm, tm, spen, sbrush, g)

            .hyouLine(70, 17 + yStart, 70, 29 + yStart, mojishu, i, lm, tm, spen, sbrush, g)
            .hyouLine(75, 17 + yStart, 75, 29 + yStart, mojishu, i, lm, tm, spen, sbrush, g)
            .hyouLine(103, 17 + yStart, 103, 29 + yStart, mojishu, i, lm, tm, spen, sbrush, g)
            .hyouLine(108, 17 + yStart, 108, 29 + yStart, mojishu, i, lm, tm, spen, sbrush, g)
            .hyouLine(192, 17 + yStart, 192, 29 + yStart, mojishu, i, lm, tm, spen, sbrush, g)
            .hyouLine(197, 17 + yStart, 197, 29 + yStart, mojishu, i, lm, tm, spen, sbrush, g)
            .hyouLine(246, 17 + yStart, 246, 29 + yStart, mojishu, i, lm, tm, spen, sbrush, g)


            .hyouLine(259, 17 + yStart, 259, 29 + yStart, mojishu, i, lm, tm, spen, sbrush, g)


            ' フォント設定



            .setfont(sfont, 9, 0, 0, 0)

            .hyoujitext(23.5, 19.5, "甲欄", mojishu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(23.5, 24.5, "乙欄", mojishu, lm, tm, sfont, sdrawformat, 0, g)
            ' setsuumoji(2) is in force for the four vertical captions and is set back to 0 before
            ' the next horizontal text.
            .setsuumoji(2, sdrawformat)
            .hyoujitate(35, 18, "所属", mojishu, lm, tm, sfont, sdrawformat, 2, g)

            .hyoujitate(70.5, 18, "職名", mojishu, lm, tm, sfont, sdrawformat, 2, g)
            .hyoujitate(103.5, 18, "住所", mojishu, lm, tm, sfont, sdrawformat, 2, g)
            .hyoujitate(192.5, 18, "氏名", mojishu, lm, tm, sfont, sdrawformat, 2, g)


            .setsuumoji(0, sdrawformat)
            .hyoujitext(248, 20, "整　理", mojishu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(248, 24, "番　号", mojishu, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(110, 19, "（郵便番号）", mojishu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(199, 19, "（フリガナ）", mojishu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(203, 26, "（生年月日" & _
                  "　明・大・昭・平　　年　　月　　日）", mojishu, lm, tm, sfont, sdrawformat, 0, g)

            '罫線の設定


            .setsen(spen, sbrush, 0, 0.25)


            .hyouLine(20, 30 + yStart, 288, 30 + yStart, mojishu, i, lm, tm, spen, sbrush, g)
            ' 罫線
            y2 = 1
            Do
                .hyouLine(20, 30 + y2 * 9 + yStart, 288, 30 + y2 * 9 + yStart, mojishu, i, lm, tm, spen, sbrush, g)
                y2 = y2 + 1
            Loop Until y2 > 18


            .setsen(spen, sbrush, 2, 0.25)

            ' These 18 lines at 34.5+9k, from x 27, split each band at its middle; drawing code
            ' puts a band's first value at the band's top and the second 4.5 (or 5 in the first
            ' caption loop) lower, in the lower half.
            .hyouLine(27, 34.5 + yStart, 288, 34.5 + yStart, mojishu, i, lm, tm, spen, sbrush, g)
            ' 罫線
            y3 = 1
            Do
                .hyouLine(27, 34.5 + y3 * 9 + yStart, 288, 34.5 + y3 * 9 + yStart, mojishu, i, lm, tm, spen, sbrush, g)
                y3 = y3 + 1
            Loop Until y3 > 17

            .hyoujitext(21, 33, "月", mojishu, lm, tm, sfont, sdrawformat, 0, g)
            ' 標題
            sx = 0
            sy = 0
            msg = ""


            ' Places six captions in pairs: odd y4 in the upper half, even y4 in the lower half,
            ' and sx moves on after each even one. So captions 1 and 2 sit at x 27, 3 and 4 at x
            ' 37, and 5 and 6 at x 47.
            y4 = 1
            Do


                If y4 Mod 2 = 0 Then

                    sy = 5

                Else

                    sy = 0

                End If

                Select Case y4

                    Case 1
                        msg = "勤務日数"

                    Case 2
                        msg = "残業時間"

                    Case 3
                        msg = "休出時間"

                    Case 4
                        msg = "欠勤日数"

                    Case 5
                        msg = "遅刻回数"

                    Case 6

                        ' The sixth caption appears only when shakyuku is 3; prntingindaityou
                        ' moves its matching value eight units right in the same case.
                        If datateigi.kojindata.shakyuku = 3 Then
                            msg = "出勤時間"
                        Else
                            msg = ""

                        End If


                End Select
                .hyoujitext(27 + sx * 10, 31 + sy, msg, mojishu, lm, tm, sfont, sdrawformat, 0, g)

                If y4 Mod 2 = 0 Then
                    sx = sx + 1
                End If
                y4 = y4 + 1
            Loop Until y4 > 6

            .setfont(sfont, 8, 0, 0, 0)


            sx = 0
            sy = 0

            ' Lays out kyuyoteate(1) to (25) the same way in 18-unit columns from x 57. After y4
            ' 24, sx is 12, so item 25 lands alone at x 273 in the upper half and the loop ends
            ' without advancing sx.
            y4 = 1
            Do


                If y4 Mod 2 = 0 Then
                    sy = 4.5
                Else
                    sy = 0

                End If

                '
                ' 給与手当項目
                '


                .hyoujitext(57 + sx * 18, 31 + sy, datateigi.kyuyoteate(y4), mojishu, lm, tm, sfont, sdrawformat, 0, g)

                If y4 Mod 2 = 0 Then
                    sx = sx + 1
                End If
                y4 = y4 + 1
            Loop Until y4 > 25
            sy = 4.5
            ' With sx still 12, this caption takes the free lower half at x 273, above where
            ' prntingindaityou writes the payment date at x 272.
            .hyoujitext(57 + sx * 18, 31 + sy, "支給月日", mojishu, lm, tm, sfont, sdrawformat, 0, g)


            '
            ' 賞与手当項目
            '
            .hyoujitext(22, 148, "賞与名称", mojishu, lm, tm, sfont, sdrawformat, 0, g)
            sx = 0
            sy = 0

            ' Twenty captions from shouyoteate fill columns from x 63 in band 13. After x2 20, sx
            ' is 10, so the next caption lands at 68+180 = 248, beside the date written at x 247
            ' by prntinginsyoyo.
            x2 = 1
            Do


                If x2 Mod 2 = 0 Then
                    sy = 4.5
                Else
                    sy = 0

                End If

                .hyoujitext(63 + sx * 18, 148 + sy, datateigi.shouyoteate(x2), mojishu, lm, tm, sfont, sdrawformat, 0, g)

                If x2 Mod 2 = 0 Then
                    sx = sx + 1
                End If
                x2 = x2 + 1
            Loop Until x2 > 20
            sy = 4.5
            .hyoujitext(68 + sx * 18, 148 + sy, "支給月日", mojishu, lm, tm, sfont, sdrawformat, 0, g)

            ' タイトル
            .setfont(sfont, 12, 1, 1, 0)

            msg = "* 令和  " & Trim(datateigi.kaidata.nen) & "  年分      賃  金  台  帳   *"
            .hyoujitext(120, 10, msg, mojishu, lm, tm, sfont, sdrawformat, 0, g)
            ' 税区分
            atesaki = ""
            text = ""
            ' shazeiku 1 marks the upper of the two row labels (y 18.5 against 19.5), 2 marks the
            ' lower (22.5 against 24.5), and any other value draws two empty strings. atesaki and
            ' text are scratch strings reused again below.
            Select Case datateigi.kojindata.shazeiku
                Case 1
                    atesaki = "○"
                    text = ""
                Case 2
                    atesaki = ""
                    text = "○"
                Case Else
                    atesaki = ""
                    text = ""
            End Select
            .setfont(sfont, 14, 0, 0, 0)
            .hyoujitext(22.5, 18.5, atesaki, mojishu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(22.5, 22.5, text, mojishu, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 9, 0, 0, 0)


            ' 入社年月日

            If datateigi.kojindata.shanyugen = 5 And Val(Mid(datateigi.kojindata.shanyusha, 1, 2)) = Val(datateigi.kaidata.nen) And Val(Mid(datateigi.kojindata.shanyusha, 3, 2)) >= 1 Then
                msg = "入社：R." & Mid(datateigi.kojindata.shanyusha, 1, 2) & "." & Mid(datateigi.kojindata.shanyusha, 3, 2) & "." & Mid(datateigi.kojindata.shanyusha, 5, 2)
            Else
                msg = ""
            End If

            .hyoujitext(40, 9, msg, mojishu, lm, tm, sfont, sdrawformat, 0, g)

            '
            ' 退社年月日
            '
            If datateigi.kojindata.shataigen = 5 And Val(Mid(datateigi.kojindata.shataisha, 1, 2)) = Val(datateigi.kaidata.nen) And Val(Mid(datateigi.kojindata.shataisha, 3, 2)) >= 1 Then
                msg = "退社：R." & Mid(datateigi.kojindata.shataisha, 1, 2) & "." & Mid(datateigi.kojindata.shataisha, 3, 2) & "." & Mid(datateigi.kojindata.shataisha, 5, 2)
            Else
                msg = ""
            End If

            .hyoujitext(220, 9, msg, mojishu, lm, tm, sfont, sdrawformat, 0, g)

            ' 商号
            .hyoujitext(40, 202, "商号：" & Trim(datateigi.kaidata.shogo), mojishu, lm, tm, sfont, sdrawformat, 0, g)
            ' 社員コード
            .hyoujinum(270, 21, datateigi.kojindata.shacode, mojishu, 4, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(45, 21, datateigi.kojindata.shakubun, mojishu, 4, lm, tm, sfont, sdrawformat, 0, g)
            ' shayaku 1 to 6 select a fixed label; any other value leaves msg empty, which also
            ' clears the text left over from the date check.
            Select Case datateigi.kojindata.shayaku
                Case 1
                    msg = "代表取締役"
                Case 2
                    msg = "取締役"
                Case 3
                    msg = "監査役"
                Case 4
                    msg = "社　員"
                Case 5
                    msg = "アルバイト"
                Case 6
                    msg = "パート"
                Case Else
                    msg = ""
            End Select
            .hyoujitext(77, 21, msg, mojishu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(122, 18, datateigi.kojindata.shayuu, mojishu, lm, tm, sfont, sdrawformat, 0, g)
            ' The two address parts are trimmed and joined with no separator between them.
            .hyoujitext(110, 22, Trim(datateigi.kojindata.shatokoro1) & Trim(datateigi.kojindata.shatokoro2), mojishu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(210, 18, datateigi.kojindata.shahuri, mojishu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(210, 22, datateigi.kojindata.shanamae, mojishu, lm, tm, sfont, sdrawformat, 0, g)


            sh = ""
            k = ""

            ' shaseigen 1 to 4 put the mark in one of four slots at x 213, 216.5, 219.8 and 223.8,
            ' over the era choices in the caption drawn at x 203, y 26; any other value leaves all
            ' four empty.
            Select Case datateigi.kojindata.shaseigen
                Case 1
                    atesaki = "○"
                    text = ""
                    sh = ""
                    k = ""
                Case 2
                    atesaki = ""
                    text = "○"
                    sh = ""
                    k = ""
                Case 3
                    atesaki = ""
                    text = ""
                    sh = "○"
                    k = ""
                Case 4
                    atesaki = ""
                    text = ""
                    sh = ""
                    k = "○"
                Case Else
                    atesaki = ""
                    text = ""
                    sh = ""
                    k = ""
            End Select
            .setfont(sfont, 9, 0, 0, 0)
            .hyoujitext(213, 25.2, atesaki, mojishu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(216.5, 25.2, text, mojishu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(219.8, 25.2, sh, mojishu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(223.8, 25.2, k, mojishu, lm, tm, sfont, sdrawformat, 0, g)


            ' 生年月日
            atesaki = Mid(datateigi.kojindata.shaseinen, 1, 2)
            text = Mid(datateigi.kojindata.shaseinen, 3, 2)
            sh = Mid(datateigi.kojindata.shaseinen, 5, 2)
            .setfont(sfont, 7, 0, 0, 0)
            .setsuumoji(1, sdrawformat)

            tuki = Val(atesaki)
            .hyoujinum(230, 25.8, tuki, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)

            tuki = Val(text)
            .hyoujinum(235, 25.8, tuki, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)

            tuki = Val(sh)
            .hyoujinum(240, 25.8, tuki, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)

        End With

    End Sub
    ''' <summary>
    ''' Draws band 14 to 17 for second-table record datateigi.dummytuki, from the datateigi.shouyo
    ''' values loaded by nyusen.datanyusen(19) just before the call. y is 148+9n, so record 1 sits
    ''' at 157 and record 4 at 184; values go in pairs (top and +4.5) in 18-unit columns from x 75
    ''' to x 237, after the label from shomeishou.
    ''' </summary>
    Private Sub prntinginsyoyo(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)

        Dim sushi As Long
        Dim mojishu As Integer
        Dim x As Single
        Dim y As Single
        Dim msg As String

        mojishu = 0


        x = 57

        y = 148 + (datateigi.dummytuki * 9)


        With CsmDocument1

            .setfont(sfont, 8, 0, 0, 0)

            .hyoujitext(22, y, datateigi.shomeishou(datateigi.dummytuki), mojishu, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(1, sdrawformat)

            .hyoujinum(x + 18, y, datateigi.shouyo.kihonkyu, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(x + 18, y + 4.5, datateigi.shouyo.teate1, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(x + 36, y, datateigi.shouyo.teate2, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 36, y + 4.5, datateigi.shouyo.teate3, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 54, y, datateigi.shouyo.teate4, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 54, y + 4.5, datateigi.shouyo.kintaigaku, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(x + 72, y, datateigi.shouyo.sougaku, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 72, y + 4.5, datateigi.shouyo.kenpo, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 90, y, datateigi.shouyo.kousei, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 90, y + 4.5, datateigi.shouyo.koyou, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(x + 108, y, datateigi.shouyo.shakei, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 108, y + 4.5, datateigi.shouyo.genkazei, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 126, y, datateigi.shouyo.huyou, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            ' gensenritu is passed through the Long variable sushi, so hyoujinum receives it as a
            ' Long whatever the field's own type is.
            sushi = datateigi.shouyo.gensenritu
            .hyoujinum(x + 126, y + 4.5, sushi, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 144, y, datateigi.shouyo.gensen, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 144, y + 4.5, datateigi.shouyo.koujo1, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 162, y, datateigi.shouyo.koujo2, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 162, y + 4.5, datateigi.shouyo.koujo3, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 180, y, datateigi.shouyo.koujokei, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(x + 180, y + 4.5, datateigi.shouyo.shikyukingaku, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)

            ' 支給日

            msg = "R" & Mid(datateigi.shouyo.shikyuhi, 1, 2) & "." & Mid(datateigi.shouyo.shikyuhi, 3, 2) & "." & Mid(datateigi.shouyo.shikyuhi, 5, 2)

            .hyoujitext(x + 198 - 8, y + 4.5, msg, mojishu, lm, tm, sfont, sdrawformat, 0, g)


        End With

    End Sub
    ''' <summary>
    ''' Draws month datateigi.dummytuki in band m at y 31+9m (month 1 at 40, month 12 at 139),
    ''' reading datateigi.kyuyo, which datanyusen(9) and (37) loaded for that month. Position comes
    ''' from dummytuki, not from row, so a month skipped by PrintPage leaves its band empty.
    ''' </summary>
    Private Sub prntingindaityou(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)

        Dim msg As String
        Dim mojishu As Integer

        Dim x As Single
        Dim y As Single
        Dim sushi As Long
        Dim text As String

        mojishu = 0


        x = 20
        y = 31 + (datateigi.dummytuki * 9)


        With CsmDocument1


            .setfont(sfont, 8, 0, 0, 0)

            .hyoujitext(x, y, Trim(Str(datateigi.dummytuki)) & "月", mojishu, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(1, sdrawformat)

            .setfont(sfont, 8, 0, 0, 0)
            ' 勤務日数
            sushi = datateigi.kyuyo.kinmuhi
            .hyoujinum(x + 10 + 3, y, sushi, mojishu, 3, lm, tm, sfont, sdrawformat, 0, g)


            ' 残業時間

            text = ""

            ' Overtime prints as hours:minutes only when either part is at least 1. A non-positive
            ' minute value is written back into datateigi.kyuyo.zanhun as "00", so the shared
            ' record itself changes; zanji "12" with zanhun "" prints "12:00".
            If Val(datateigi.kyuyo.zanji) >= 1 Or Val(datateigi.kyuyo.zanhun) >= 1 Then

                If Val(Trim(datateigi.kyuyo.zanhun)) <= 0 Then
                    datateigi.kyuyo.zanhun = "00"
                End If
                text = Trim(datateigi.kyuyo.zanji) & ":" & Trim(datateigi.kyuyo.zanhun)

                .hyoujitext(x + 10, y + 4.5, text, mojishu, lm, tm, sfont, sdrawformat, 0, g)

            End If
            ' 休出時間

            text = ""
            ' Str keeps a leading space on kyuhi, and a value below 1 draws an empty string at x
            ' 40.
            If datateigi.kyuyo.kyuhi >= 1 Then
                text = Str(datateigi.kyuyo.kyuhi)
            End If
            .hyoujitext(x + 20, y, text, mojishu, lm, tm, sfont, sdrawformat, 0, g)

            ' The pair prints only when jikesuu plus jikehun is at least 1; 3 and 30 give "3:30",
            ' and 3 and 0 give "3:00" through the "00" branch.
            If datateigi.kyuyo.jikesuu + datateigi.kyuyo.jikehun >= 1 Then
                If datateigi.kyuyo.jikehun = 0 Then
                    text = "00"
                Else
                    text = Str(datateigi.kyuyo.jikehun)

                End If

                text = Trim(Str(datateigi.kyuyo.jikesuu)) & ":" & Trim(text)

                ' With shakyuku 3 the text goes to x 48, under the sixth caption at x 47;
                ' otherwise it goes to x 40, under the fourth caption at x 37.
                If datateigi.kojindata.shakyuku = 3 Then
                    .hyoujitext(x + 20 + 8, y + 4.5, text, mojishu, lm, tm, sfont, sdrawformat, 0, g)
                Else

                    .hyoujitext(x + 20, y + 4.5, text, mojishu, lm, tm, sfont, sdrawformat, 0, g)
                End If
            End If

            ' 遅刻時間
            .hyoujinum(x + 30 + 3, y, datateigi.kyuyo.tikoku, mojishu, 3, lm, tm, sfont, sdrawformat, 0, g)

            ' From here x is 50, so the money columns run at 68, 86, up to 284, each 11 units
            ' right of the caption columns that start at 57.
            x = x + 30

            .hyoujinum(x + 18, y, datateigi.kyuyo.kihongaku, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            ' 残業
            .hyoujinum(x + 18, y + 4.5, datateigi.kyuyo.zangyou, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 36, y, datateigi.kyuyo.kyugitu, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 36, y + 4.5, datateigi.kyuyo.kaikin, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 54, y, datateigi.kyuyo.juutaku, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 54, y + 4.5, datateigi.kyuyo.kazoku, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 72, y, datateigi.kyuyo.sonota1, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 72, y + 4.5, datateigi.kyuyo.sonota2, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 90, y, datateigi.kyuyo.tuukingaku, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(x + 90, y + 4.5, datateigi.kyuyo.sougaku, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(x + 108, y, datateigi.kyuyo.hikazei0, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 108, y + 4.5, datateigi.kyuyo.kazei, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            ' kenpo and kaigo are added and drawn as one value in a single cell.
            .hyoujinum(x + 126, y, datateigi.kyuyo.kenpo + datateigi.kyuyo.kaigo, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 126, y + 4.5, datateigi.kyuyo.kousei, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 144, y, datateigi.kyuyo.koyou, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 144, y + 4.5, datateigi.kyuyo.shakei, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 162, y, datateigi.kyuyo.genkazei, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 162, y + 4.5, datateigi.kyuyo.huyou, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 180, y, datateigi.kyuyo.gensen, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 180, y + 4.5, datateigi.kyuyo.juumin, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(x + 198, y, datateigi.kyuyo.koujo1, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 198, y + 4.5, datateigi.kyuyo.koujo2, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 216, y, datateigi.kyuyo.koujo3, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(x + 216, y + 4.5, datateigi.kyuyo.koujokei, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(x + 234, y, datateigi.kyuyo.shikyugaku, mojishu, 12, lm, tm, sfont, sdrawformat, 0, g)

            ' 支給日

            msg = "R" & Mid(datateigi.kyuyo.shikyuhi, 1, 2) & "." & Mid(datateigi.kyuyo.shikyuhi, 3, 2) & "." & Mid(datateigi.kyuyo.shikyuhi, 5, 2)

            ' The date sits at 50+234-12 = 272 in the lower half, under the caption at x 273.
            .hyoujitext(x + 234 - 12, y + 4.5, msg, mojishu, lm, tm, sfont, sdrawformat, 0, g)


        End With
    End Sub

    Private Sub Textex3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex3.TextChanged
       
    End Sub

    ''' <summary>
    ''' Same rule as Textex3_LostFocus, so leaving either box keeps Textex3 at or above Textex2.
    ''' </summary>
    Private Sub Textex2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex2.LostFocus
        If Val(Textex2.Value) > Val(Textex3.Value) Then
            Textex3.Text = Textex2.Text

        End If

    End Sub

    Private Sub Textex2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex2.TextChanged
    
    End Sub

    ''' <summary>
    ''' Renders one page for the entry at datateigi.shainbangou, using drawing objects made at the
    ''' start of the page and disposed at its end. It selects the entry, draws the frame, then
    ''' checks all twelve months and four second-table records in turn, drawing only those whose
    ''' nyukakunin is 1. row is counted up but positions come from dummytuki.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage1(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage
        Dim g As Graphics
        Dim lm As Single
        Dim tm As Single
        Dim row As Single
        Dim sfont As Font
        Dim sbrush As SolidBrush
        Dim sdrawformat As StringFormat
        Dim spen As Pen
        Dim spenwidth As Single
        Dim ssize As Integer
        Dim sbold As Integer
        Dim sitalic As Integer
        Dim sunderline As Integer
        Dim i As Integer

        With CsmDocument1
            ' Landscape is set again on every page, beside the setting made by the buttons before
            ' the dialog opens.
            .DefaultPageSettings.Landscape = True

            g = e.Graphics

            ' Pen オブジェクトを生成

            sdrawformat = New StringFormat
            spenwidth = 0.5

            spen = New Pen(Color.Black, spenwidth)
            sbrush = New SolidBrush(Color.Green)
            ssize = 10

            sfont = New Font("ＭＳ Ｐ明朝", ssize, FontStyle.Regular)

            sbold = 0
            sitalic = 0
            sunderline = 0
            ' kihonsettei receives lm, tm and g before any drawing; the same lm and tm are then
            ' passed to every helper below.
            CsmDocument1.kihonsettei(lm, tm, g)
            CsmDocument1.setfont(sfont, ssize, sbold, sitalic, sunderline)
            row = 0

            ' shainbangou indexes datateigi.namae, so the numbers typed into the boxes are
            ' positions in that list; the shano stored at that position becomes sentakushano
            ' before namaefile.namaenyusen(2) runs.
            datateigi.sentakushano = datateigi.namae(datateigi.shainbangou).shano
            namaefile.namaenyusen(2)
            row = 0

            datateigi.keisantuki = 1

            tindaityouwaku(row, lm, tm, sfont, sdrawformat, spen, sbrush, g)


            For i = 1 To 12 Step 1
                datateigi.dummytuki = i
                ' Each month needs both loader calls before kyuyo.nyukakunin is checked and
                ' prntingindaityou reads datateigi.kyuyo.
                nyusen.datanyusen(9)
                nyusen.datanyusen(37)
                If datateigi.kyuyo.nyukakunin = 1 Then
                    row = row + 1
                    prntingindaityou(row, lm, tm, sfont, sdrawformat, g)
                End If
            Next i

            For i = 1 To 4 Step 1
                datateigi.dummytuki = i
                nyusen.datanyusen(19)
                If datateigi.shouyo.nyukakunin = 1 Then
                    row = row + 1
                    prntinginsyoyo(row, lm, tm, sfont, sdrawformat, g)
                End If
            Next i

            ' With shano1 3 and shano2 5, pages print for entries 3, 4 and 5. On entry 5
            ' HasMorePages becomes False and shainbangou is set to 2, and the increment below
            ' brings it back to 3.
            If datateigi.shainbangou = datateigi.shano2 Then
                e.HasMorePages = False
                datateigi.shainbangou = datateigi.shano1 - 1
            Else
                e.HasMorePages = True
            End If

            ' These counters live in datateigi and advance after each page. Button1 and Button3
            ' reset them before every run, and after the last page shainbangou goes back to
            ' shano1, so a preview that renders the pages again starts again at shano1.
            datateigi.page = datateigi.page + 1
            datateigi.shainbangou = datateigi.shainbangou + 1

            ' The font, pen, brush and format belong to this page only and are disposed here once
            ' every helper call has finished.
            sdrawformat.Dispose()
            spen.Dispose()
            sbrush.Dispose()
            sfont.Dispose()

        End With
    End Sub

    ''' <summary>
    ''' Same reset of the range, page and shainbangou as Button1, but the pages go to the preview
    ''' dialog, and the saved controller is put back once the dialog closes, whatever the user
    ''' chose.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        datateigi.shano1 = Val(Textex2.Value)
        datateigi.shano2 = Val(Textex3.Value)
        datateigi.page = 1
        datateigi.shainbangou = datateigi.shano1

        CsmDocument1.DefaultPageSettings.Landscape = True
        PrintPreviewDialog1.Document = CsmDocument1
        ' The preview swaps in its own print controller (Mono keeps it); give the document its own back for 印刷.
        Dim controller As System.Drawing.Printing.PrintController = CsmDocument1.PrintController
        PrintPreviewDialog1.ShowDialog()
        CsmDocument1.PrintController = controller


    End Sub


    ''' <summary>
    ''' Button3 turns violet while it has focus and white when it loses it.
    ''' </summary>
    Private Sub Button3_GotFocus(sender As Object, e As EventArgs) Handles Button3.GotFocus
        Button3.BackColor = Color.Violet
    End Sub

    Private Sub Button3_LostFocus(sender As Object, e As EventArgs) Handles Button3.LostFocus
        Button3.BackColor = Color.White
    End Sub
End Class
