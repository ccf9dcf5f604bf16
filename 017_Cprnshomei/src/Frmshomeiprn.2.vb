' Prints bonus statement slips for a chosen title index and a range of employee numbers, two slips
' to a page. Load allows only one running copy and scales the form to its maximized size. Focus on
' the title selector reloads company data and the four titles, and the two number boxes list names
' ten at a time. Button1 stores the range and the cursor shainbangou in datateigi, then starts
' printing. Each PrintPage call loads one employee's data through the Nyusen and Namaefile calls,
' and Hyoujiwaku then Hyoujidata draw that employee's slip.
Imports System.Resources
Imports NorraNex
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Drawing

Public Class Frmshomeiprn
    '**************************************************
    '★　印刷画面　(帳票出力） VB.NET  2010.11
    '**************************************************

    Private Sub Frmshomeiprn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '一重起動の防止
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            ' UBound gives the process count minus one, so this branch runs when at least one
            ' other process with the same name exists; this copy then closes and End stops it
            ' before any setup.
            Me.Close()
            Me.Dispose()
            End
        End If

        '初期処理　起動 サイズ設定 VB.net化 2010 
        datateigi.maeheight = Me.ClientSize.Height
        datateigi.maewidth = Me.ClientSize.Width
        ' The client size is read before maximizing and again after it; in the other order both
        ' pairs would hold the same size when they reach Kakudai.
        Me.WindowState = FormWindowState.Maximized
        datateigi.goheight = Me.ClientSize.Height
        datateigi.gowidth = Me.ClientSize.Width
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth
        Call datateigi.Kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)

    End Sub


    ''' <summary>
    ''' Runs on every focus, so the company data and titles are reloaded each time; kaidata.nen is
    ''' read only after the two calls above it.
    ''' </summary>
    Private Sub Meisentaku_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles meisentaku.GotFocus
        'Textex タイトル選択 VB6 toVB.net   2010
        Call datateigi.Drvkakunin()
        Call datateigi.Kaidatanyusen(1)

        datateigi.keisannen = datateigi.kaidata.nen
        Dim wrknen As String
        ' Values of 31 and above drop by 30 before display: nen 36 shows "令和 6 年", and 5 shows as
        ' is. Str$ puts a leading space before positive numbers, which Trim removes.
        If datateigi.kaidata.nen >= 31 Then
            wrknen = Str$(Val(datateigi.kaidata.nen) - 30)
        Else
            wrknen = datateigi.kaidata.nen
        End If
        Label7.Text = "令和 " & Trim(wrknen) & " 年"
        ' 名称読込み
        Call Nyusen.Datanyusen(16)
        ' Datanyusen(16) comes first, and then the four labels take shomeishou(1) to
        ' shomeishou(4).
        Me.hyoumeisyou1.Text = "１．" + datateigi.shomeishou(1)
        Me.hyoumeisyou2.Text = "２．" + datateigi.shomeishou(2)
        Me.hyoumeisyou3.Text = "３．" + datateigi.shomeishou(3)
        Me.hyoumeisyou4.Text = "４．" + datateigi.shomeishou(4)

    End Sub

    Private Sub Meisentaku_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles meisentaku.LostFocus
        'タイトル名称選択　VB6toVB.net 2010
        datateigi.keisantuki = meisentaku.Value
        ' A selector value of 0 is raised to 1, so shomeishou(0) is not shown here.
        If datateigi.keisantuki = 0 Then
            datateigi.keisantuki = 1
        End If
        shomei.Text = datateigi.shomeishou(datateigi.keisantuki)
        datateigi.dummytuki = datateigi.keisantuki

    End Sub

    ''' <summary>
    ''' Fills the ten name labels with entries kaishino to kaishino+9, and labels past namaemax are
    ''' blanked. For example, kaishino 11 with namaemax 14 shows entries 11 to 14 on labels 1 to 4
    ''' and leaves labels 5 to 10 empty.
    ''' </summary>
    Private Sub Namaehyouji(ByVal kaishino As Integer)
        'サブルーチン　名前表示  VB6toVB.net 2010
        Dim moji As String
        For gyou As Integer = 1 To 10
            If gyou + kaishino - 1 > datateigi.namaemax Then
                moji = ""
            Else
                ' Str$ gives the number a leading space, so an entry reads " 12.name".
                moji = Str$(gyou + kaishino - 1) & "." & datateigi.namae(gyou + kaishino - 1).shanamae
            End If

            Select Case gyou
                Case 1
                    Me.lblnamae1.Text = moji
                Case 2
                    Me.lblnamae2.Text = moji
                Case 3
                    Me.lblnamae3.Text = moji
                Case 4
                    Me.lblnamae4.Text = moji
                Case 5
                    Me.lblnamae5.Text = moji
                Case 6
                    Me.lblnamae6.Text = moji
                Case 7
                    Me.lblnamae7.Text = moji
                Case 8
                    Me.lblnamae8.Text = moji
                Case 9
                    Me.lblnamae9.Text = moji
                Case 10
                    Me.lblnamae10.Text = moji
            End Select
        Next gyou

    End Sub

    ''' <summary>
    ''' Shows the list from entry 1 on every focus, but namaeno is left as it was, so the next page
    ''' key steps from its earlier value.
    ''' </summary>
    Private Sub Suutinyu1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu1.GotFocus
        'Textex 社員 　開始から VB6toVB.net  2010
        Call Namaefile.Namaenyusen(9)
        Call Namaehyouji(1)

    End Sub

    ''' <summary>
    ''' Return only checks the range, PageUp and PageDown move namaeno by ten and redraw the list,
    ''' and every other key is ignored.
    ''' </summary>
    Private Sub Suutinyu1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suutinyu1.KeyDown
        'Texitex キー処理　VB6toVB.net 2010
        Select Case e.KeyCode
            Case Keys.Return
                ' An out-of-range number only beeps; the value stays in the box and Exit Sub
                ' follows either way.
                If suutinyu1.Value < 1 Or suutinyu1.Value > datateigi.kaidata.maxsha Then
                    Beep()
                End If
                Exit Sub
            ' The empty case lets the page keys fall through to the second Select.
            Case Keys.PageUp, Keys.PageDown
            Case Else
                Exit Sub
        End Select

        Select Case e.KeyCode
            Case Keys.PageUp
                ' With maxsha 25 and namaeno 11, PageDown gives 21, and another PageDown beeps
                ' because 31 > 25. PageUp from 10 gives 0, and label 1 then shows entry 0.
                If datateigi.namaeno - 10 >= 0 Then
                    datateigi.namaeno = datateigi.namaeno - 10
                Else
                    Beep()
                End If
            Case Keys.PageDown
                If datateigi.namaeno + 10 <= datateigi.kaidata.maxsha Then
                    datateigi.namaeno = datateigi.namaeno + 10
                Else
                    Beep()
                End If
        End Select
        ' Redraws even after a beep, with namaeno unchanged.
        Call Namaehyouji(datateigi.namaeno)
    End Sub

    ''' <summary>
    ''' Same handling as suutinyu1 and the same namaeno, so paging in either box continues from
    ''' where the other stopped.
    ''' </summary>
    Private Sub Suutinyu2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suutinyu2.KeyDown
        'Texitex キー処理 VB6toVB.net  2010
        Select Case e.KeyCode
            Case Keys.Return
                If suutinyu2.Value < 1 Or suutinyu2.Value > datateigi.kaidata.maxsha Then
                    Beep()
                End If
                Exit Sub
            Case Keys.PageUp, Keys.PageDown
            Case Else
                Exit Sub
        End Select

        Select Case e.KeyCode
            Case Keys.PageUp
                If datateigi.namaeno - 10 >= 0 Then
                    datateigi.namaeno = datateigi.namaeno - 10
                Else
                    Beep()
                End If
            Case Keys.PageDown
                If datateigi.namaeno + 10 <= datateigi.kaidata.maxsha Then
                    datateigi.namaeno = datateigi.namaeno + 10
                Else
                    Beep()
                End If
        End Select
        Call Namaehyouji(datateigi.namaeno)
    End Sub

    ''' <summary>
    ''' Draws the ruled frame and fixed text of one slip, shifted down by row. The outer box runs
    ''' from 10 to 135, the amount grid from 20 to 195 by 30 to 90, and a lower box from 110 to 120.
    ''' </summary>
    Private Sub Hyoujiwaku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As System.Drawing.Font, ByVal sdrawformat As System.Drawing.StringFormat, ByVal spen As Pen, ByVal sbrush As System.Drawing.SolidBrush, ByVal g As Graphics)
        ' 表示枠　VB6toVB.net  　2010
        Dim moji As String
        moji = ""
        Dim dum0, dum1 As Integer
        Call CsmDocument1.hyouRectangle(10, 10 + row, 200, 135 + row, dum0, dum1, lm, tm, spen, sbrush, g)
        Call CsmDocument1.hyouRectangle(20, 30 + row, 195, 90 + row, dum0, dum1, lm, tm, spen, sbrush, g)
        Dim x, y, l, t As Single
        Dim i As Single
        ' Lines at 45, 60 and 75 (here) and at 35, 50, 65 and 80 (next loop) split the grid into
        ' four 15-unit bands, each a 5-unit heading strip above a 10-unit value area.
        For i = 1 To 3
            y = 30 + i * 15 + row
            Call CsmDocument1.hyouLine(20, y, 195, y, dum0, dum1, lm, tm, spen, sbrush, g)
        Next i
        For i = 1 To 4
            y = 20 + i * 15 + row
            Call CsmDocument1.hyouLine(20, y, 195, y, dum0, dum1, lm, tm, spen, sbrush, g)
        Next i
        ' Lines at x 55, 90, 125 and 160 make five columns, each 35 wide.
        For i = 1 To 4
            x = 20 + i * 35
            Call CsmDocument1.hyouLine(x, 30 + row, x, 90 + row, dum0, dum1, lm, tm, spen, sbrush, g)
        Next i
        Call CsmDocument1.hyouRectangle(20, 110 + row, 195, 120 + row, dum0, dum1, lm, tm, spen, sbrush, g)
        ' One line at 115 splits the lower box into a heading strip and a value strip, which
        ' Hyoujidata fills at 111 and 116 plus its offset.
        For i = 1 To 1  '基数欄横線
            y = 110 + i * 5 + row
            Call CsmDocument1.hyouLine(20, y, 195, y, dum0, dum1, lm, tm, spen, sbrush, g)
        Next i
        l = 0
        t = 0
        Call CsmDocument1.setfont(sfont, 9, 0, 0, 0)
        ' l is the column from 0 to 4 and t the band, reset and advanced at i = 5, 10 and 15. For
        ' i = 7, shouyoteate(8) goes at x 95, y 47 + row.
        For i = 0 To 19
            If (i Mod 5 = 0) And (i <> 0) Then
                l = 0
                t = t + 1
            End If
            Call CsmDocument1.hyoujitext(25 + l * 35, 32 + t * 15 + row, datateigi.shouyoteate(i + 1), dum0, lm, tm, sfont, sdrawformat, 0, g)
            l = l + 1
        Next i
        '見出し
        Call CsmDocument1.setfont(sfont, 10, 1, 0, 0)
        Call CsmDocument1.hyoujitext(20, 93 + row, "商号：" & datateigi.kaidata.shogo, dum0, lm, tm, sfont, sdrawformat, 0, g)

        Call CsmDocument1.setfont(sfont, 12, 1, 0, 0)
        Dim wrknen As String
        If datateigi.kaidata.nen >= 31 Then
            wrknen = Str$(Val(datateigi.kaidata.nen) - 30)
        Else
            wrknen = datateigi.kaidata.nen
        End If
        wrknen = Trim(wrknen)
        ' A one-digit year gets a leading zero: nen 33 becomes "3" and then "03".
        If Len(wrknen) = 1 Then
            wrknen = "0" & wrknen
        End If
        Call CsmDocument1.hyoujitext(60, 15 + row, " 令和" & wrknen & "年 " & Trim(datateigi.shomeishou(datateigi.keisantuki)) & " 明 細 書 ", dum0, lm, tm, sfont, sdrawformat, 0, g)


        ' Str leaves a leading space, so the code shows as "（ 123）".
        moji = Str(datateigi.kojindata.shacode)
        Call CsmDocument1.setfont(sfont, 10, 1, 0, 0)
        Call CsmDocument1.hyoujitext(20, 12 + row, "（" & moji & "）", dum0, lm, tm, sfont, sdrawformat, 0, g)

        Call CsmDocument1.hyoujitext(20, 23 + row, "氏名：" & Trim(datateigi.kojindata.shanamae) & " 様", dum0, lm, tm, sfont, sdrawformat, 0, g)
        ' shikyuhi is read as six characters, year, month and day in pairs: "060715" prints
        ' 令和06年07月15日.
        moji = "支給日　令和" & Mid(datateigi.shouyo.shikyuhi, 1, 2) & "年" & Mid(datateigi.shouyo.shikyuhi, 3, 2) & "月" & Mid(datateigi.shouyo.shikyuhi, 5, 2) & "日"
        Call CsmDocument1.hyoujitext(150, 23 + row, moji, dum0, lm, tm, sfont, sdrawformat, 0, g)
        '見出し
        Call CsmDocument1.setfont(sfont, 8, 1, 0, 0)
        ' The reference rates print only when the company's shahoku is nonzero and the employee's
        ' shashahoku is not 2. Characters 3 and 4 of shikyuhi pick the shahodata entry, so
        ' "060715" uses shahodata(7).
        If (datateigi.kaidata.shahoku <> 0) And (datateigi.kojindata.shashahoku <> 2) Then
            Call CsmDocument1.hyoujitext(20, 122 + row, "(参考）", dum0, lm, tm, sfont, sdrawformat, 0, g)
            moji = "厚生年金保険料率" & Str(datateigi.shahodata(Val(Mid(datateigi.shouyo.shikyuhi, 3, 2))).kouseiritu) & "/1000/2  健康保険料率" & Str(datateigi.shahodata(Val(Mid(datateigi.shouyo.shikyuhi, 3, 2))).kenporitu) & "/1000/ 2  介護保険料率" & Str(datateigi.shahodata(Val(Mid(datateigi.shouyo.shikyuhi, 3, 2))).kaigoritu) & "/1000/2"
            Call CsmDocument1.hyoujitext(20, 126 + row, moji, dum0, lm, tm, sfont, sdrawformat, 0, g)
        End If
    End Sub

    ''' <summary>
    ''' Writes one employee's amounts into the grid drawn by Hyoujiwaku. The five columns are at x
    ''' 50 to 190, and the value rows are at 38, 53, 68 and 83 plus row, each raised by y = 1 so
    ''' they sit under the heading strips.
    ''' </summary>
    Private Sub Hyoujidata(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As System.Drawing.Font, ByVal sdrawformat As System.Drawing.StringFormat, ByVal g As Graphics)
        ' 表示データ　VB6toVB.net 2010
        Dim flg As Integer = 0
        Dim y As Single = 1
        Dim moji As String
        Call CsmDocument1.setsuumoji(1, sdrawformat)
        Call CsmDocument1.setfont(sfont, 9, 0, 0, 0)

        Call CsmDocument1.hyoujinum(50, 38 + row + y, datateigi.shouyo.kihonkyu, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(85, 38 + row + y, datateigi.shouyo.teate1, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(120, 38 + row + y, datateigi.shouyo.teate2, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(155, 38 + row + y, datateigi.shouyo.teate3, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(190, 38 + row + y, datateigi.shouyo.teate4, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(50, 53 + row + y, datateigi.shouyo.kintaigaku, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(85, 53 + row + y, datateigi.shouyo.sougaku, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(120, 53 + row + y, datateigi.shouyo.kenpo, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(155, 53 + row + y, datateigi.shouyo.kousei, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(190, 53 + row + y, datateigi.shouyo.koyou, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(50, 68 + row + y, datateigi.shouyo.shakei, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(85, 68 + row + y, datateigi.shouyo.genkazei, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(120, 68 + row + y, datateigi.shouyo.huyou, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        ' The rate is divided by 1000 and printed as text: 6126 shows as " 6.126".
        moji = Str(datateigi.shouyo.gensenritu / 1000)
        Call CsmDocument1.hyoujitext(140, 68 + row + y, moji, flg, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(190, 68 + row + y, datateigi.shouyo.gensen, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(50, 83 + row + y, datateigi.shouyo.koujo1, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(85, 83 + row + y, datateigi.shouyo.koujo2, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(120, 83 + row + y, datateigi.shouyo.koujo3, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        ' This cell shows koujokei plus shakei, not koujokei alone.
        Call CsmDocument1.hyoujinum(155, 83 + row + y, datateigi.shouyo.koujokei + datateigi.shouyo.shakei, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(190, 83 + row + y, datateigi.shouyo.shikyukingaku, flg, 12, lm, tm, sfont, sdrawformat, 0, g)

        ' Headings for the lower box, placed at 111, inside its 110 to 115 strip.
        Call CsmDocument1.hyoujitext(25, 111 + row + y, "賞与基本額", flg, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujitext(50, 111 + row + y, "賞与支給率", flg, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujitext(70, 111 + row + y, "賞与基本給", flg, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujitext(90, 111 + row + y, "勤怠基本額", flg, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujitext(110, 111 + row + y, "勤怠数", flg, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujitext(130, 111 + row + y, "勤怠金額", flg, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujitext(150, 111 + row + y, "前月社保控除後給与", flg, lm, tm, sfont, sdrawformat, 0, g)

        '------ 2024.4追加
        '---- 定額減税追加 2024.4
        If "7" = 6 Then
            If Gznyusen.teigendata.nyukakunin = 1 And Gznyusen.teigengaku.nyukakunin = 1 And Gznyusen.teigengaku.toukoujo >= 1 Then
                Call CsmDocument1.hyoujitext(30, 100 + row + y, "☆☆ 定額減税　              　円 ☆☆", flg, lm, tm, sfont, sdrawformat, 0, g)
                Call CsmDocument1.hyoujinum(68, 100 + row + y, Gznyusen.teigengaku.toukoujo, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
                If Gznyusen.teigengaku.touzanteigen = 0 Then
                    Call CsmDocument1.hyoujitext(85, 100 + row + y, "残額           0 円", flg, lm, tm, sfont, sdrawformat, 0, g)
                Else
                    Call CsmDocument1.hyoujitext(85, 100 + row + y, "残額           　円", flg, lm, tm, sfont, sdrawformat, 0, g)
                    Call CsmDocument1.hyoujinum(105, 100 + row + y, Gznyusen.teigengaku.touzanteigen, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
                End If
            End If
        End If
        ' Values under those headings; kihonkyu also appears in the grid above.
        Call CsmDocument1.hyoujinum(40, 116 + row + y, datateigi.shouyo.kihongaku, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        moji = Str(datateigi.shouyo.shikyuritu)
        Call CsmDocument1.hyoujitext(53, 116 + row + y, moji, flg, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(85, 116 + row + y, datateigi.shouyo.kihonkyu, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(105, 116 + row + y, datateigi.shouyo.kintaikihon, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(122, 116 + row + y, datateigi.shouyo.kintairitu, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        Call CsmDocument1.hyoujinum(145, 116 + row + y, datateigi.shouyo.kintaigaku, flg, 12, lm, tm, sfont, sdrawformat, 0, g)
        ' zenkyuyo is copied in PrintPage from the load made with dummytuki set to the month
        ' before the pay date.
        Call CsmDocument1.hyoujinum(175, 116 + row + y, datateigi.zenkyuyo.genkazei, flg, 12, lm, tm, sfont, sdrawformat, 0, g)

    End Sub

    ''' <summary>
    ''' Each call draws up to two slips, reading the next employee from shainbangou. It sets
    ''' HasMorePages so that printing goes on until shano2 is reached.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage

        '帳票出力　VB6toVB.net  2010
        Dim g As Graphics = e.Graphics
        Dim lm, tm As Single
        Dim sdrawformat As New System.Drawing.StringFormat
        Dim wpen As Single = 0.2
        Dim spen As New System.Drawing.Pen(Drawing.Color.Black, wpen)
        Dim sbrush As New System.Drawing.SolidBrush(Color.Green)
        Dim sfontsize As Integer = 10
        Dim sfont As New System.Drawing.Font("ＭＳ Ｐ明朝", sfontsize, FontStyle.Regular)
        Dim sfontkosa As Integer = 0
        Dim sitalic As Integer = 0
        Dim sumonary As Integer = 0
        ' lm and tm are passed to kihonsettei before anything is drawn, and then to every drawing
        ' call.
        Call CsmDocument1.kihonsettei(lm, tm, g)
        Call CsmDocument1.setfont(sfont, sfontsize, sfontkosa, sitalic, sumonary)
        Dim row As String
        row = 0
        CsmDocument1.DefaultPageSettings.Landscape = False

        ' 共通出力メッセージクリア
        Call Nyusen.Datanyusen(10)
        Do While True
            If "7" = 6 Then
                Gznyusen.teigengaku.nyukakunin = 0

                'VB6追加 2016.6.5
                datateigi.kojindata.shano = datateigi.namae(datateigi.shainbangou).shano   '2010
                'VB6追加 2016.7.10
                Call Gznyusen.Gzdatanyusen(2)

                Call Gznyusen.Gzdatanyusen(19)

            End If
            ' The employee's shano is taken from namae(shainbangou) before Namaenyusen(2).
            ' dummytuki is then set to the chosen title index for the loads with 7 and 19.
            datateigi.sentakushano = datateigi.namae(datateigi.shainbangou).shano
            Call Namaefile.Namaenyusen(2)   '2010
            datateigi.dummytuki = datateigi.keisantuki
            Call Nyusen.Datanyusen(7)
            Call Nyusen.Datanyusen(19)

            ' dummytuki becomes the pay month minus one, and January wraps to 13. "060715" gives
            ' 6, and "060115" gives 0 and then 13.
            datateigi.dummytuki = Val(Mid(datateigi.shouyo.shikyuhi, 3, 2)) - 1
            If datateigi.dummytuki = 0 Then
                datateigi.dummytuki = 13
            End If
            Call Nyusen.Datanyusen(9)
            ' The copy follows the load with 9, so zenkyuyo holds that earlier month's data while
            ' kyuyo may later be reloaded.
            datateigi.zenkyuyo = datateigi.kyuyo
            Call Hyoujiwaku(row, lm, tm, sfont, sdrawformat, spen, sbrush, g)

            ' dummytuki goes back to the title index after the earlier month was used for the load
            ' with 9.
            datateigi.dummytuki = datateigi.keisantuki
            Call Hyoujidata(row, lm, tm, sfont, sdrawformat, g)

            ' row switches between 0 and 150, so the second slip on a page sits below the first.
            If row = 0 Then
                row = 150
            Else
                row = 0
            End If
            ' Two slips share a page: the first is drawn at row 0 and the second at row 150, so
            ' the second outer box spans 160 to 285. The loop stops after every second employee
            ' counted from shano1, or at or past shano2. For example, shano1 = 3 and shano2 = 7
            ' gives pages of 3–4, 5–6 and 7.
            If ((datateigi.shainbangou - datateigi.shano1 + 1) Mod 2 = 0) Or (datateigi.shainbangou >= datateigi.shano2) Then
                Exit Do
            End If
            datateigi.shainbangou = datateigi.shainbangou + 1
        Loop
        ' Once shano2 or a later employee has printed, shainbangou goes back to shano1 so a later
        ' Print starts from the first employee again. Otherwise the next page starts at the
        ' employee after the last one drawn.
        If datateigi.shainbangou >= datateigi.shano2 Then
            datateigi.shainbangou = datateigi.shano1
            e.HasMorePages = False
        Else
            datateigi.shainbangou = datateigi.shainbangou + 1
            e.HasMorePages = True
        End If
        ' Pen, brush, font and format are made anew on each call, so each call releases its own
        ' set.
        sdrawformat.Dispose()
        spen.Dispose()
        sbrush.Dispose()
        sfont.Dispose()
        g.Dispose()

    End Sub

    Private Sub Meisentaku_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles meisentaku.TextChanged

    End Sub

    ''' <summary>
    ''' Copies the start number into the end box, so one employee is printed unless the end is
    ''' changed.
    ''' </summary>
    Private Sub Suutinyu1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu1.LostFocus
        suutinyu2.Text = suutinyu1.Text

    End Sub

    Private Sub Suutinyu1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu1.TextChanged

    End Sub

    ''' <summary>
    ''' Stores the range from the two boxes and points shainbangou at the first employee before
    ''' printing, so PrintPage starts there.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        datateigi.shano1 = Val(suutinyu1.Value)
        datateigi.shano2 = Val(suutinyu2.Value)
        datateigi.shainbangou = datateigi.shano1
        CsmDocument1.DefaultPageSettings.Landscape = False
        ' New printer settings are made on each click, so earlier dialog choices do not carry
        ' over.
        PrintDialog1.PrinterSettings = New Drawing.Printing.PrinterSettings
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            CsmDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            ' Print is reached only when the dialog returns OK.
            CsmDocument1.Print()
        End If
        Button2.Focus()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()

    End Sub

End Class
