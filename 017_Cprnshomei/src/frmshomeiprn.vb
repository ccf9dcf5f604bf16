' Prints pay statement slips (the printed captions say bonus) for a range of employee numbers, two
' slips per portrait page. It also lets the user pick the period and browse employee names. Nearly
' all state lives in shared modules (datateigi, nyusen, namaefile, gznyusen): the focus handlers
' load period captions and name lists into it, and Button1_Click stores the range and the current
' employee in shano1, shano2 and shainbangou. CsmDocument1_PrintPage then walks that range,
' reloading each employee's data before hyoujiwaku draws the frame and hyoujidata fills the
' numbers. Because the page handler reads shainbangou, the button must set it before printing
' starts.
Imports NorraNex
Imports System.Drawing.Printing
Public Class frmshomeiprn

    ''' <summary>
    ''' Exits when another process with the same name is already running. It then records the client
    ''' size before and after maximizing and passes both to kakudai.
    ''' </summary>
    Private Sub frmshomeiprn_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim currentname As String
        Dim pp() As Process
        Dim yobisize As System.Drawing.Size


        currentname = Process.GetCurrentProcess.ProcessName
        pp = Process.GetProcessesByName(currentname)
        ' GetProcessesByName includes this process, so an upper bound above 0 means at least two
        ' copies; End stops the whole program, not just this form.
        If UBound(pp) > 0 Then        '２重起動だった場合
            Me.Close()
            Me.Dispose()
            End
        End If
        '-------------------------------------
        yobisize = Me.ClientSize
        ' The size is captured before maximizing, because the later reading after maximizing gives
        ' the target size, and kakudai receives both.
        datateigi.maeheight = yobisize.Height
        datateigi.maewidth = yobisize.Width
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        yobisize = Me.ClientSize
        datateigi.goheight = yobisize.Height
        datateigi.gowidth = yobisize.Width
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth
        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)

    End Sub


    ''' <summary>
    ''' Loads company data when the period selector gets focus, shows the year, then fills the four
    ''' caption labels from shomeishou. datanyusen(16) runs before the labels are read, so they show
    ''' whatever it leaves there.
    ''' </summary>
    Private Sub meisentaku_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles meisentaku.GotFocus

        datateigi.drvkakunin()
        datateigi.kaidatanyusen(1)
        datateigi.keisannen = datateigi.kaidata.nen
        ' Years of 31 or more are shown minus 30, so a stored 33 shows as 3; smaller values are
        ' shown unchanged.
        If datateigi.kaidata.nen >= 31 Then
            Me.Label7.Text = "令和 " & Trim(Str(Val(datateigi.kaidata.nen) - 30)) & " 年"
        Else
            Me.Label7.Text = "令和 " & datateigi.keisannen & " 年"
        End If
        nyusen.datanyusen(16)

        hyoumeisyou1.Text = "１．" & datateigi.shomeishou(1)
        hyoumeisyou2.Text = "２．" & datateigi.shomeishou(2)
        hyoumeisyou3.Text = "３．" & datateigi.shomeishou(3)
        hyoumeisyou4.Text = "４．" & datateigi.shomeishou(4)

    End Sub

    ''' <summary>
    ''' Stores the chosen period in keisantuki and shows its caption; dummytuki gets the same value,
    ''' because the load calls made during printing read dummytuki.
    ''' </summary>
    Private Sub meisentaku_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles meisentaku.LostFocus
        datateigi.keisantuki = meisentaku.Value
        ' A value of 0 is raised to 1, so shomeishou is never read at index 0.
        If datateigi.keisantuki = 0 Then datateigi.keisantuki = 1

        shomei.Text = datateigi.shomeishou(datateigi.keisantuki)
        datateigi.dummytuki = datateigi.keisantuki

    End Sub

    ''' <summary>
    ''' Shows ten consecutive names starting at number kaishi. Positions past namaemax stay blank;
    ''' for example, kaishi 11 with namaemax 15 fills labels 1 to 5 with names 11 to 15 and clears
    ''' labels 6 to 10.
    ''' </summary>
    Private Sub namaehyouji(ByVal kaishi As Integer)

        Dim i As Integer
        Dim hyouji As String

        For i = 1 To 10
            If (i + kaishi - 1) > datateigi.namaemax Then
                hyouji = ""
            Else
                ' Str puts a leading space before positive numbers, so each label starts with a
                ' space before the number.
                hyouji = Str(i + kaishi - 1) & "." & datateigi.namae(i + kaishi - 1).shanamae

            End If
            Select Case i
                Case 1
                    lblnamae1.Text = hyouji
                Case 2
                    lblnamae2.Text = hyouji
                Case 3
                    lblnamae3.Text = hyouji
                Case 4
                    lblnamae4.Text = hyouji
                Case 5
                    lblnamae5.Text = hyouji
                Case 6
                    lblnamae6.Text = hyouji
                Case 7
                    lblnamae7.Text = hyouji
                Case 8
                    lblnamae8.Text = hyouji
                Case 9
                    lblnamae9.Text = hyouji
                Case 10
                    lblnamae10.Text = hyouji
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Reloads the name list through namaenyusen(9) on every focus, then always shows the first ten
    ''' names, whatever page was shown before.
    ''' </summary>
    Private Sub suutinyu1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu1.GotFocus
        namaefile.namaenyusen(9)
        namaehyouji(1)

    End Sub

    ''' <summary>
    ''' Enter only checks the number against 1..maxsha and beeps when it is outside; an accepted
    ''' value does nothing more here. PageDown and PageUp move the shared start namaeno by ten and
    ''' redraw the list.
    ''' </summary>
    Private Sub suutinyu1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suutinyu1.KeyDown
        Select Case e.KeyCode

            Case Keys.Enter
                If suutinyu1.Value >= 1 And suutinyu1.Value <= datateigi.kaidata.maxsha Then
                Else
                    Beep()
                End If
            Case Keys.PageUp, Keys.PageDown
                Select Case e.KeyCode

                    Case Keys.PageDown
                        ' The upper limit is maxsha, not namaemax. With namaeno 1 and maxsha 25,
                        ' PageDown gives 11, then 21, and the next press beeps because 31 exceeds
                        ' 25.
                        If datateigi.namaeno + 10 <= datateigi.kaidata.maxsha Then
                            datateigi.namaeno = datateigi.namaeno + 10
                        Else
                            Beep()
                        End If
                    Case Keys.PageUp
                        If datateigi.namaeno - 10 >= 0 Then
                            datateigi.namaeno = datateigi.namaeno - 10
                        Else
                            Beep()
                        End If
                End Select
                namaehyouji(datateigi.namaeno)
        End Select
    End Sub
    ''' <summary>
    ''' Same behavior as suutinyu1_KeyDown for the end-of-range box, and both boxes page through the
    ''' same namaeno.
    ''' </summary>
    Private Sub suutinyu2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suutinyu2.KeyDown

        Select Case e.KeyCode

            Case Keys.Enter
                If suutinyu2.Value >= 1 And suutinyu2.Value <= datateigi.kaidata.maxsha Then
                Else
                    Beep()
                End If
            Case Keys.PageUp, Keys.PageDown
                Select Case e.KeyCode

                    Case Keys.PageDown
                        If datateigi.namaeno + 10 <= datateigi.kaidata.maxsha Then
                            datateigi.namaeno = datateigi.namaeno + 10
                        Else
                            Beep()
                        End If
                    Case Keys.PageUp
                        If datateigi.namaeno - 10 >= 0 Then
                            datateigi.namaeno = datateigi.namaeno - 10
                        Else
                            Beep()
                        End If
                End Select
                namaehyouji(datateigi.namaeno)
        End Select


    End Sub
    ''' <summary>
    ''' Draws the empty slip frame, captions and header text for one employee at vertical offset row
    ''' (0 or 150). Drawing goes through the CsmDocument1 helpers in page units.
    ''' </summary>
    Private Sub hyoujiwaku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)

        Dim y, x, hyouji As Single
        Dim flag, atutu As Integer
        Dim s, nen As String


        s = ""


        With CsmDocument1
            flag = 0
            .hyouRectangle(10, 10 + row, 200, 135 + row, flag, atutu, lm, tm, spen, sbrush, g)
            .hyouRectangle(20, 30 + row, 195, 90 + row, flag, atutu, lm, tm, spen, sbrush, g)
            ' This loop draws lines at y 45, 60 and 75, and the next one at 35, 50, 65 and 80.
            ' Together they split the 30–90 grid into four 15-unit bands, each with a 5-unit
            ' caption strip over a 10-unit value row.
            For hyouji = 1 To 3
                y = 30 + hyouji * 15 + row
                .hyouLine(20, y, 195, y, flag, atutu, lm, tm, spen, sbrush, g)

            Next
            For hyouji = 1 To 4
                y = 20 + hyouji * 15 + row
                .hyouLine(20, y, 195, y, flag, atutu, lm, tm, spen, sbrush, g)

            Next
            ' Vertical lines at x 55, 90, 125 and 160 make five 35-wide columns between 20 and
            ' 195; hyoujidata right-aligns its values near each column edge.
            For hyouji = 1 To 4
                x = 20 + hyouji * 35
                .hyouLine(x, 30 + row, x, 90 + row, flag, atutu, lm, tm, spen, sbrush, g)

            Next

            .hyouRectangle(20, 110 + row, 195, 120 + row, flag, atutu, lm, tm, spen, sbrush, g)
            For hyouji = 1 To 1
                y = 110 + hyouji * 5 + row
                .hyouLine(20, y, 195, y, flag, atutu, lm, tm, spen, sbrush, g)

            Next
            y = 0
            x = 0
            .setfont(sfont, 9, 0, 0, 0)
            ' Places twenty captions from shouyoteate(1..20), five per band. For example, hyouji 7
            ' falls in band 1, column 2, so shouyoteate(8) is drawn at x 95 and y 47 plus row.
            For hyouji = 0 To 19
                If (hyouji Mod 5 = 0) And (hyouji <> 0) Then
                    y = 0
                    x = x + 1
                End If
                .hyoujitext(25 + y * 35, 32 + x * 15 + row, datateigi.shouyoteate(hyouji + 1), flag, lm, tm, sfont, sdrawformat, 0, g)
                y = y + 1

            Next

            .setfont(sfont, 10, 1, 0, 0)
            .hyoujitext(20, 93 + row, "商号：" & datateigi.kaidata.shogo, flag, lm, tm, sfont, sdrawformat, 0, g)


            .setfont(sfont, 12, 1, 0, 0)
            If datateigi.kaidata.nen >= 31 Then
                nen = Str(Val(datateigi.kaidata.nen) - 30)
            Else
                nen = datateigi.kaidata.nen
            End If
            nen = Trim(nen)
            ' The title year is padded to two digits, so 5 prints as 05 and 33 (after subtracting
            ' 30) prints as 03.
            If Len(nen) = 1 Then
                nen = "0" & nen
            End If
            .hyoujitext(60, 15 + row, " 令和" & nen & "年 " & Trim(datateigi.shomeishou(datateigi.keisantuki)) & " 明 細 書 ", flag, lm, tm, sfont, sdrawformat, 0, g)

            s = Str(datateigi.kojindata.shacode)

            .setfont(sfont, 10, 1, 0, 0)
            .hyoujitext(20, 12 + row, "（" & s & "）", flag, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(20, 23 + row, "氏名：" & Trim(datateigi.kojindata.shanamae) & " 様", flag, lm, tm, sfont, sdrawformat, 0, g)
            ' shikyuhi is read as fixed two-character fields: characters 1–2, 3–4 and 5–6 become
            ' the year, month and day parts.
            s = "支給日　令和" & Mid(datateigi.shouyo.shikyuhi, 1, 2) & "年" & Mid(datateigi.shouyo.shikyuhi, 3, 2) & "月" & Mid(datateigi.shouyo.shikyuhi, 5, 2) & "日"
            .hyoujitext(150, 23 + row, s, flag, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 8, 1, 0, 0)

            ' The reference rate line appears only when the company flag shahoku is nonzero and
            ' the employee's shashahoku is not 2. Each rate comes from the shahodata entry indexed
            ' by the month digits of shikyuhi.
            If (datateigi.kaidata.shahoku <> 0) And (datateigi.kojindata.shashahoku <> 2) Then
                .hyoujitext(20, 122 + row, "(参考）", flag, lm, tm, sfont, sdrawformat, 0, g)
                s = "厚生年金保険料率" & Str(datateigi.shahodata(Val(Mid(datateigi.shouyo.shikyuhi, 3, 2))).kouseiritu) & "/1000/2  健康保険料率" & Str(datateigi.shahodata(Val(Mid(datateigi.shouyo.shikyuhi, 3, 2))).kenporitu) & "/1000/ 2  介護保険料率" & Str(datateigi.shahodata(Val(Mid(datateigi.shouyo.shikyuhi, 3, 2))).kaigoritu) & "/1000/2"
                .hyoujitext(20, 126 + row, s, flag, lm, tm, sfont, sdrawformat, 0, g)
            End If
        End With

    End Sub
    ''' <summary>
    ''' Writes one employee's amounts into the frame drawn by hyoujiwaku. It uses the same row
    ''' offset, and roop adds 1 so numbers sit inside each 10-unit value row (y 39, 54, 69 and 84 at
    ''' row 0).
    ''' </summary>
    Private Sub hyoujidata(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)

        Dim empty As Integer = 0
        Dim roop As Single = 1
        Dim hyojitext As String

        With CsmDocument1
            .setsuumoji(1, sdrawformat)
            .setfont(sfont, 9, 0, 0, 0)
            .hyoujinum(50, 38 + row + roop, datateigi.shouyo.kihonkyu, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(85, 38 + row + roop, datateigi.shouyo.teate1, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(120, 38 + row + roop, datateigi.shouyo.teate2, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(155, 38 + row + roop, datateigi.shouyo.teate3, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(190, 38 + row + roop, datateigi.shouyo.teate4, empty, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(50, 53 + row + roop, datateigi.shouyo.kintaigaku, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(85, 53 + row + roop, datateigi.shouyo.sougaku, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(120, 53 + row + roop, datateigi.shouyo.kenpo, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(155, 53 + row + roop, datateigi.shouyo.kousei, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(190, 53 + row + roop, datateigi.shouyo.koyou, empty, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(50, 68 + row + roop, datateigi.shouyo.shakei, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(85, 68 + row + roop, datateigi.shouyo.genkazei, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(120, 68 + row + roop, datateigi.shouyo.huyou, empty, 12, lm, tm, sfont, sdrawformat, 0, g)

            ' The withholding rate is stored scaled by 1000 and is shown divided back, so a stored
            ' 2042 prints as 2.042.
            hyojitext = Str(datateigi.shouyo.gensenritu / 1000)
            .hyoujitext(140, 68 + row + roop, hyojitext, empty, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(190, 68 + row + roop, datateigi.shouyo.gensen, empty, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(50, 83 + row + roop, datateigi.shouyo.koujo1, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(85, 83 + row + roop, datateigi.shouyo.koujo2, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(120, 83 + row + roop, datateigi.shouyo.koujo3, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            ' The total deduction cell adds shakei to koujokei instead of showing koujokei alone.
            .hyoujinum(155, 83 + row + roop, datateigi.shouyo.koujokei + datateigi.shouyo.shakei, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(190, 83 + row + roop, datateigi.shouyo.shikyukingaku, empty, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(25, 111 + row + roop, "賞与基本額", empty, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(50, 111 + row + roop, "賞与支給率", empty, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(70, 111 + row + roop, "賞与基本給", empty, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(90, 111 + row + roop, "勤怠基本額", empty, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(110, 111 + row + roop, "勤怠数", empty, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(130, 111 + row + roop, "勤怠金額", empty, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(150, 111 + row + roop, "前月社保控除後給与", empty, lm, tm, sfont, sdrawformat, 0, g)
            ' The extra tax reduction line appears only when cdnen is 6, both nyukakunin flags are
            ' 1, and toukoujo is at least 1. Amounts are overlaid on blank gaps left in the fixed
            ' text.
            If datateigi.cdnen = 6 Then
                If gznyusen.teigendata.nyukakunin = 1 And gznyusen.teigengaku.nyukakunin = 1 And Not (gznyusen.teigengaku.toukoujo < 1) Then
                    .hyoujitext(30, 100 + row + roop, "☆☆ 定額減税　              　円 ☆☆", empty, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujinum(68, 100 + row + roop, gznyusen.teigengaku.toukoujo, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
                    ' A zero remainder is written as a literal 0 inside the text, because the
                    ' numeric overlay is only drawn for nonzero remainders.
                    If gznyusen.teigengaku.touzanteigen = 0 Then
                        .hyoujitext(85, 100 + row + roop, "残額           0 円", empty, lm, tm, sfont, sdrawformat, 0, g)
                    Else
                        .hyoujitext(85, 100 + row + roop, "残額           　円", empty, lm, tm, sfont, sdrawformat, 0, g)
                        .hyoujinum(105, 100 + row + roop, gznyusen.teigengaku.touzanteigen, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
                    End If
                End If
            End If
            .hyoujinum(40, 116 + row + roop, datateigi.shouyo.kihongaku, empty, 12, lm, tm, sfont, sdrawformat, 0, g)

            hyojitext = Str(datateigi.shouyo.shikyuritu)
            .hyoujitext(53, 116 + row + roop, hyojitext, empty, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(85, 116 + row + roop, datateigi.shouyo.kihonkyu, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(105, 116 + row + roop, datateigi.shouyo.kintaikihon, empty, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(122, 116 + row + roop, datateigi.shouyo.kintairitu, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(145, 116 + row + roop, datateigi.shouyo.kintaigaku, empty, 12, lm, tm, sfont, sdrawformat, 0, g)
            ' zenkyuyo holds the previous month's pay record, copied by CsmDocument1_PrintPage
            ' just before this call.
            .hyoujinum(175, 116 + row + roop, datateigi.zenkyuyo.genkazei, empty, 12, lm, tm, sfont, sdrawformat, 0, g)

        End With

    End Sub
    ''' <summary>
    ''' Prints up to two slips per page, starting at shainbangou. It sets HasMorePages and moves
    ''' shainbangou on so the next call continues the range, and resets it to shano1 after the last
    ''' page.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage

        Dim sdrawformat As New StringFormat()

        Dim spen As Pen                                      '----白⇒黒
        Dim sbrush As SolidBrush                             '------RGB(0,255,0)は黒
        Dim sfont As Font
        ' row is declared as a String but holds 0 or 150; it is converted implicitly where the
        ' drawing methods expect Single offsets. It restarts at 0 on every page.
        Dim row As String
        Dim atutu As Single = 0.2                                '....set line atuty
        Dim grx As System.Drawing.Graphics
        Dim lm As Single                              '----left margin, top margin
        Dim tm As Single
        Dim fontsize As Integer
        Dim bold, italic, underline As Integer
        Dim kakunin As Integer


        grx = e.Graphics

        spen = New Pen(Color.Black, atutu)
        sbrush = New SolidBrush(Color.Green)

        fontsize = 10                                         '....set output chracter size
        sfont = New Font("ＭＳ Ｐ明朝", fontsize, FontStyle.Regular)

        bold = 0
        italic = 0
        underline = 0

        ' The margins lm and tm are passed to kihonsettei with the page's Graphics before any
        ' drawing uses them.
        CsmDocument1.kihonsettei(lm, tm, grx)
        CsmDocument1.setfont(sfont, fontsize, bold, italic, underline)

        row = 0

        With CsmDocument1
            .DefaultPageSettings.Landscape = False
            nyusen.datanyusen(10)
            Do
                If datateigi.cdnen = 6 Then
                    gznyusen.teigengaku.nyukakunin = 0
                    ' For cdnen 6, the employee's tax reduction data is loaded first, keyed by
                    ' this employee's shano.
                    datateigi.kojindata.shano = datateigi.namae(datateigi.shainbangou).shano
                    gznyusen.gzdatanyusen(2)
                    gznyusen.gzdatanyusen(19)
                    kakunin = gznyusen.teigendata.nyukakunin
                    kakunin = Convert.ToInt32(gznyusen.teigengaku.toukoujo)
                End If
                ' sentakushano must be set before namaenyusen(2), and dummytuki must equal
                ' keisantuki before datanyusen(7) and (19), because those loads read these shared
                ' values.
                datateigi.sentakushano = datateigi.namae(datateigi.shainbangou).shano
                namaefile.namaenyusen(2)
                datateigi.dummytuki = datateigi.keisantuki
                nyusen.datanyusen(7)
                nyusen.datanyusen(19)

                ' Switches dummytuki to the month before the payment month and wraps 0 to 13, so a
                ' month of 01 loads period 13. datanyusen(9) then loads that period and kyuyo is
                ' copied to zenkyuyo before drawing.
                datateigi.dummytuki = Val(Mid(datateigi.shouyo.shikyuhi, 3, 2)) - 1
                If datateigi.dummytuki = 0 Then datateigi.dummytuki = 13
                nyusen.datanyusen(9)
                datateigi.zenkyuyo = datateigi.kyuyo
                hyoujiwaku(row, lm, tm, sfont, sdrawformat, spen, sbrush, grx)
                ' dummytuki is restored to the selected period after the previous-month lookup,
                ' before the next employee's loads.
                datateigi.dummytuki = datateigi.keisantuki

                hyoujidata(row, lm, tm, sfont, sdrawformat, grx)

                If row = 0 Then
                    row = 150
                Else
                    row = 0
                End If
                ' A page ends after every second employee counted from shano1, or at or past shano2.
                ' For example, with shano1 = 3, employees 3 and 4 share page one.
                If (((datateigi.shainbangou - datateigi.shano1) + 1) Mod 2 = 0) Or (datateigi.shainbangou >= datateigi.shano2) Then
                    Exit Do
                End If
                ' Advances to the next employee for the second slip on this page.
                datateigi.shainbangou = datateigi.shainbangou + 1

            Loop

            ' For shano1 3 and shano2 7, pages hold 3–4, 5–6 and then 7 alone. After 7,
            ' shainbangou returns to 3 so a later print starts from the range beginning.
            If datateigi.shainbangou >= datateigi.shano2 Then
                datateigi.shainbangou = datateigi.shano1
                e.HasMorePages = False
            Else
                datateigi.shainbangou = datateigi.shainbangou + 1
                e.HasMorePages = True
            End If
        End With

        ' Drawing objects are created per page, so each call releases its own.
        sdrawformat.Dispose()
        spen.Dispose()
        sbrush.Dispose()
        sfont.Dispose()



    End Sub

    Private Sub meisentaku_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles meisentaku.TextChanged

    End Sub

    ''' <summary>
    ''' Copies the start number into the end box, so leaving the first box without changing the
    ''' second prints a single employee.
    ''' </summary>
    Private Sub suutinyu1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu1.LostFocus
        suutinyu2.Text = suutinyu1.Text
    End Sub

    Private Sub suutinyu1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu1.TextChanged

    End Sub

    ''' <summary>
    ''' Stores the range and sets shainbangou to its start, because CsmDocument1_PrintPage reads and
    ''' advances it. Each click shows the dialog with fresh PrinterSettings, and printing starts
    ''' only on OK.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        datateigi.shano1 = Val(suutinyu1.Value)
        datateigi.shano2 = Val(suutinyu2.Value)
        datateigi.shainbangou = datateigi.shano1
        CsmDocument1.DefaultPageSettings.Landscape = False

        Me.PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings()
        Dim ret As DialogResult = Me.PrintDialog1.ShowDialog()
        If ret = DialogResult.OK Then
            CsmDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            CsmDocument1.Print()


        End If

        ' Focus moves to the close button whether or not printing ran.
        Button2.Focus()


    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()

    End Sub

End Class
