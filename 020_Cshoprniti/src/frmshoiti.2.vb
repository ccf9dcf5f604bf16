' Lets the user pick one of four entries of shomeishou and a range of employee numbers, then
' prints a landscape list sheet with up to seven employees per page, one column each, plus a
' totals column after the last employee. The focus handlers load company, name and per-employee
' figures into shared module-level variables (kaidata, namae, namaemax, shouyo, kojindata) by
' calling Kaidatanyusen, Nyusen and Namaefile, and the print code reads those same variables.
' meisentaku and the two suutinyu controls must lose focus before printing, because that is when
' keisantuki, shano1 and shano2 are set. Button1_Click resets the shared cursor shainbangou and
' starts the print job. Each page draws the grid with Hyoujiwaku and one column per employee with
' Hyoujidata, and the last page adds sums from Goukei drawn by Hyoujigoukei.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports NorraNex
Public Class Frmshoiti
    Private Sub Frmshoiti_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GetProcessesByName returns every process with this executable's name, this one included,
        ' so an upper bound above 0 means another copy is already running and this one ends
        ' itself.
        If UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If
        ' The client size is recorded before maximizing and again after it, and both pairs go to
        ' Kakudai so it can relate the designed layout to the maximized one.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth
        Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)
    End Sub

    Private Sub Meisentaku_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles meisentaku.GotFocus
        Drvkakunin()
        Kaidatanyusen(1)
        ' A stored year of 31 or more is reduced by 30 for the label: 32 gives " 2" (Str adds a
        ' leading space), while 5 stays "5".
        If Val(kaidata.nen) >= 31 Then
            keisannen = Str(Val(kaidata.nen) - 30)
        Else
            keisannen = kaidata.nen
        End If
        Label7.Text = "令和" & keisannen & "年"
        ' Datanyusen(16) fills shomeishou, and its first four entries label the four choices that
        ' meisentaku can select.
        Nyusen.Datanyusen(16)
        meisyou1.Text = "１．" & shomeishou(1)
        meisyou2.Text = "２．" & shomeishou(2)
        meisyou3.Text = "３．" & shomeishou(3)
        meisyou4.Text = "４．" & shomeishou(4)
    End Sub

    Private Sub Meisentaku_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles meisentaku.LostFocus
        ' A value of 0 is treated as choice 1, so shomei always gets a title before the range
        ' check below.
        keisantuki = meisentaku.Value
        If keisantuki = 0 Then
            keisantuki = 1
        End If
        shomei.Text = shomeishou(keisantuki)
        ' Only choices 1 to 4 are accepted; they copy into dummytuki and shikyutuki and reload the
        ' name list. Any other value beeps and falls back to 1.
        If Val(meisentaku.Value) >= 1 And Val(meisentaku.Value) <= 4 Then
            keisantuki = Val(meisentaku.Value)
            dummytuki = keisantuki
            shikyutuki = keisantuki
            Namaefile.Namaenyusen(9)
            ' 0 matches neither PageDown nor PageUp in Hyousentaku, so this call only clears the
            ' page labels and redraws the name list at the current namaeno.
            Hyousentaku(0)
        Else
            Beep()
            keisantuki = 1
        End If
        ' With no names loaded there is nothing to print, so focus jumps to the exit button.
        If namaemax <= 0 Then
            Button2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Draws the fixed grid and captions for one page in the coordinate units of CsmDocument1. The
    ''' detail area runs from y=40 to 140 in 5-unit rows, one per shouyoteate title. Columns start
    ''' at x=65 and are 30 wide, which gives seven data columns up to 275. Hyoujidata and
    ''' Hyoujigoukei place values to fit these rows and columns.
    ''' </summary>
    Private Sub Hyoujiwaku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)
        Dim keta As Integer
        Dim tab As Integer
        Dim wy As Single
        Dim y As Single
        Dim ty As Single
        Dim ty2 As Single
        wy = 1
        With CsmDocument1
            ' 外枠
            .hyouRectangle(15, 10, 285, 200, tab, keta, lm, tm, spen, sbrush, g)
            ' 明細枠
            .hyouRectangle(30, 30, 275, 140, tab, keta, lm, tm, spen, sbrush, g)
            .hyouLine(30, 40, 275, 40, tab, keta, lm, tm, spen, sbrush, g)
            For ty = 1 To 19                   ' 横線
                y = 40 + ty * 5
                Select Case ty
                    ' Rows 6, 7, 11, 12, 18 and 19 fall at y=70, 75, 95, 100, 130 and 135. These
                    ' lines start at x=30 instead of 37, crossing the narrow label column to close
                    ' off the three vertical group captions.
                    Case 6, 7, 11, 12, 18, 19
                        ty2 = 7
                    Case Else
                        ty2 = 0
                End Select
                .hyouLine(37 - ty2, y, 275, y, tab, keta, lm, tm, spen, sbrush, g)
            Next
            ' These three x=37 segments (40–70, 75–95, 100–130) bound the vertical captions drawn
            ' at x=31 further down.
            .hyouLine(37, 40, 37, 70, tab, keta, lm, tm, spen, sbrush, g)  ' 縦線
            .hyouLine(37, 75, 37, 95, tab, keta, lm, tm, spen, sbrush, g)   ' 縦線
            .hyouLine(37, 100, 37, 130, tab, keta, lm, tm, spen, sbrush, g)   ' 縦線
            .hyouLine(65, 30, 65, 140, tab, keta, lm, tm, spen, sbrush, g)   ' 縦線
            ' Column dividers at x=95, 125, … 245. With the line at 65 and the right edge at 275
            ' they make seven 30-unit columns.
            For ty = 1 To 6
                y = 65 + ty * 30
                .hyouLine(y, 30, y, 140, tab, keta, lm, tm, spen, sbrush, g)
            Next
            ' 給与要素枠
            .hyouRectangle(30, 150, 275, 185, tab, keta, lm, tm, spen, sbrush, g)
            ' The reference block below the detail area has seven 5-unit rows from 150 to 185,
            ' with the same column dividers.
            For ty = 1 To 6
                y = 150 + ty * 5
                .hyouLine(30, y, 275, y, tab, keta, lm, tm, spen, sbrush, g)
            Next
            .hyouLine(65, 150, 65, 185, tab, keta, lm, tm, spen, sbrush, g)   ' 縦線
            For ty = 1 To 6
                y = 65 + ty * 30
                .hyouLine(y, 150, y, 185, tab, keta, lm, tm, spen, sbrush, g)
            Next
            ' タイトル等
            For ty = 1 To 20
                ' Title ty lands at 37 + ty×5: ty=1 at 42, just under the line at 40, and ty=20 at
                ' 137.
                .hyoujitext(40, 36 + ty * 5 + wy, shouyoteate(ty), tab, lm, tm, sfont, sdrawformat, 0, g)
            Next
            .setfont(sfont, 10, 1, 0, 0)
            .hyoujitext(30, 25, "商号：" & Trim(kaidata.shogo), tab, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 13, 1, 0, 0)
            Dim keisannen As String
            If kaidata.nen >= 31 Then
                keisannen = Str(Val(kaidata.nen) - 30)
            Else
                keisannen = kaidata.nen
            End If
            keisannen = Trim(keisannen)
            ' The title year is padded to two digits: a stored 32 becomes "2" after subtracting
            ' and trimming, then "02".
            If Len(keisannen) = 1 Then
                keisannen = "0" & keisannen
            End If
            .hyoujitext(100, 15 + row, " 令和" & keisannen & "年" & "  " & Trim(shomeishou(keisantuki)) & "   明 細 一 覧 表 ", tab, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 9, 0, 0, 0)
            .hyoujitext(36, 33 + wy, "氏  名", tab, lm, tm, sfont, sdrawformat, 0, g)
            ' Switches the string format to mode 2 before the hyoujitate calls, which write the
            ' three group captions in the 30–37 column.
            .setsuumoji(2, sdrawformat)
            .hyoujitate(31, 45, "支　給　額", tab, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(31, 77 + wy, "社保控除", tab, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(31, 105 + wy, "各種控除額", tab, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 145 + wy, "参考資料", tab, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 151 + wy, "給与形態", tab, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 156 + wy, "税区分", tab, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 161 + wy, "基本給", tab, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 166 + wy, "支給率（月）", tab, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 171 + wy, "勤怠基本額", tab, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 176 + wy, "勤怠率（日）", tab, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 181 + wy, "支給月日", tab, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 186 + wy, "前月社保控除後", tab, lm, tm, sfont, sdrawformat, 0, g)
            If "7" = 6 Then
                .hyoujitext(35, 191 + wy, "定額減税", tab, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(35, 196 + wy, "残額", tab, lm, tm, sfont, sdrawformat, 0, g)
            End If

        End With
    End Sub
    ''' <summary>
    ''' Draws one employee's figures into column number row, taken from shouyo, kojindata and
    ''' zenkyuyo as loaded by the caller. keta = 62 + row×30 puts numbers just left of that column's
    ''' right divider: row 1 gives 92, next to the divider at 95. Each y offset matches a title row
    ''' drawn by Hyoujiwaku.
    ''' </summary>
    Private Sub Hyoujidata(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)
        Dim tab As Integer = 0
        Dim wy As Single
        wy = 1
        Dim keta As Double
        Dim y As Double
        keta = 62 + row * 30
        Dim moji As String

        With CsmDocument1

            moji = Str(kojindata.shacode)
            .setfont(sfont, 9, 0, 0, 0)
            .setsuumoji(0, sdrawformat)
            .hyoujitext(36 + row * 30, 31 + wy, "コード：" & moji, tab, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(36 + row * 30, 35 + wy, Trim(kojindata.shanamae), tab, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(1, sdrawformat)
            .hyoujinum(keta, 41 + wy, shouyo.kihonkyu, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 46 + wy, shouyo.teate1, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 51 + wy, shouyo.teate2, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 56 + wy, shouyo.teate3, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 61 + wy, shouyo.teate4, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 66 + wy, shouyo.kintaigaku, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 71 + wy, shouyo.sougaku, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 76 + wy, shouyo.kenpo, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 81 + wy, shouyo.kousei, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 86 + wy, shouyo.koyou, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 91 + wy, shouyo.shakei, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 96 + wy, shouyo.genkazei, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            .hyoujinum(keta, 101 + wy, shouyo.huyou, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            ' gensenritu is held in thousandths and shown as text, e.g. 10210 becomes " 10.21".
            moji = Str(shouyo.gensenritu / 1000)

            .hyoujitext(keta - 10, 106 + wy, moji, tab, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(keta, 111 + wy, shouyo.gensen, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 116 + wy, shouyo.koujo1, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 121 + wy, shouyo.koujo2, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 126 + wy, shouyo.koujo3, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            ' The deductions total shown for an employee adds shakei to koujokei. Goukei folds
            ' shakei in the same way, which is why Hyoujigoukei prints koujokei alone.
            .hyoujinum(keta, 131 + wy, shouyo.koujokei + shouyo.shakei, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 136 + wy, shouyo.shikyukingaku, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            .hyoujinum(keta, 161 + wy, shouyo.kihongaku, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 171 + wy, shouyo.kintairitu, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            .hyoujinum(keta, 176 + wy, shouyo.kintaikihon, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 186 + wy, zenkyuyo.genkazei, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            If "7" = 6 Then
                Gznyusen.Gzdatanyusen(2)
                Gznyusen.Gzdatanyusen(19)
                If teigengaku.toukoujo >= 1 Then
                    .hyoujinum(keta, 191 + wy, teigengaku.toukoujo, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                    If teigengaku.touzanteigen = 0 Then
                        moji = "0"
                        .hyoujitext(keta - 2.5, 196 + wy, moji, tab, lm, tm, sfont, sdrawformat, 0, g)
                    Else
                        .hyoujinum(keta, 196 + wy, teigengaku.touzanteigen, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
                    End If
                End If
            End If
            y = 37 + row * 30
            moji = ""
            ' moji is cleared first, so a shakyuku outside 1–3 prints an empty pay-type cell.
            Select Case kojindata.shakyuku
                Case 1
                    moji = "月給"
                Case 2
                    moji = "日給"
                Case 3
                    moji = "時給"
            End Select
            .hyoujitext(y + 10, 151 + wy, moji, tab, lm, tm, sfont, sdrawformat, 0, g)
            Select Case kojindata.shazeiku
                Case 1
                    moji = "甲欄"
                Case 2
                    moji = "乙欄"
            End Select
            .hyoujitext(y + 10, 156 + wy, moji, tab, lm, tm, sfont, sdrawformat, 0, g)
            moji = Str(shouyo.shikyuritu)
            .hyoujitext(y + 10, 166 + wy, moji, tab, lm, tm, sfont, sdrawformat, 0, g)
            ' shikyuhi holds year, month and day as two characters each; a year of 31 or more is
            ' reduced by 30. If the year field evaluates below 1, genshikyutuki is not reassigned
            ' and keeps whatever text it already held.
            If Val(Mid(shouyo.shikyuhi, 1, 2)) >= 1 Then
                If Val(Mid(shouyo.shikyuhi, 1, 2)) >= 31 Then
                    genshikyutuki = "令和 " & Str(Val(Mid(shouyo.shikyuhi, 1, 2) - 30)) & " 年"
                Else
                    genshikyutuki = "令和 " & Mid(shouyo.shikyuhi, 1, 2) & " 年"
                End If
            End If
            moji = genshikyutuki & Mid(shouyo.shikyuhi, 3, 2) & "月" & Mid(shouyo.shikyuhi, 5, 2) & "日"
            .hyoujitext(y, 181 + wy, moji, tab, lm, tm, sfont, sdrawformat, 0, g)
        End With
    End Sub
    ''' <summary>
    ''' Draws the totals column at column position row, using shouyo after the caller has replaced
    ''' it with goukeishouyo. The rows at 101 and 106 are not drawn here, and Goukei does not
    ''' accumulate those two fields.
    ''' </summary>
    Private Sub Hyoujigoukei(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)
        Dim tab As Integer
        Dim keta As Double
        keta = 62 + row * 30
        With CsmDocument1
            .setsuumoji(0, sdrawformat)
            .hyoujitext(45 + row * 30, 35, "合　　計", tab, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 10, 0, 0, 0)
            .setsuumoji(1, sdrawformat)
            .hyoujinum(keta, 41, shouyo.kihonkyu, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 46, shouyo.teate1, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 51, shouyo.teate2, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 56, shouyo.teate3, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 61, shouyo.teate4, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 66, shouyo.kintaigaku, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 71, shouyo.sougaku, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 76, shouyo.kenpo, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 81, shouyo.kousei, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 86, shouyo.koyou, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 91, shouyo.shakei, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 96, shouyo.genkazei, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 111, shouyo.gensen, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 116, shouyo.koujo1, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 121, shouyo.koujo2, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 126, shouyo.koujo3, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 131, shouyo.koujokei, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(keta, 136, shouyo.shikyukingaku, tab, 12, lm, tm, sfont, sdrawformat, 0.0, g)
        End With
    End Sub
    ''' <summary>
    ''' Sums the figures of every name from 1 to namaemax, not only the printed range, into
    ''' goukeishouyo. For each name it repeats the load sequence PrintPage uses, so shouyo is
    ''' overwritten on each pass and ends up holding the last employee's data.
    ''' </summary>
    Public Sub Goukei()
        Dim filename As String
        goukeishouyo.kihonkyu = 0
        goukeishouyo.teate1 = 0
        goukeishouyo.teate2 = 0
        goukeishouyo.teate3 = 0
        goukeishouyo.teate4 = 0
        goukeishouyo.kintaigaku = 0
        goukeishouyo.sougaku = 0
        goukeishouyo.kenpo = 0
        goukeishouyo.kousei = 0
        goukeishouyo.koyou = 0
        goukeishouyo.shakei = 0
        goukeishouyo.genkazei = 0
        goukeishouyo.huyou = 0
        goukeishouyo.gensenritu = 0
        goukeishouyo.gensen = 0
        goukeishouyo.koujo1 = 0
        goukeishouyo.koujo2 = 0
        goukeishouyo.koujo3 = 0
        goukeishouyo.koujokei = 0
        goukeishouyo.shikyukingaku = 0
        filename = datadrv & "7kyuyo" & "\kojinkiso.kyu"
        ' The counter is a Single, but it only takes whole values from 1, so namae(e) indexes
        ' entries 1 through namaemax; if namaemax is 0 or less, the loop body never runs.
        For e As Single = 1 To namaemax
            sentakushano = namae(e).shano
            Namaefile.Namaenyusen(2)
            Nyusen.Datanyusen(19)
            With goukeishouyo
                .kihonkyu = .kihonkyu + shouyo.kihonkyu
                .teate1 = .teate1 + shouyo.teate1
                .teate2 = .teate2 + shouyo.teate2
                .teate3 = .teate3 + shouyo.teate3
                .teate4 = .teate4 + shouyo.teate4
                .kintaigaku = .kintaigaku + shouyo.kintaigaku
                .sougaku = .sougaku + shouyo.sougaku
                .kenpo = .kenpo + shouyo.kenpo
                .kousei = .kousei + shouyo.kousei
                .koyou = .koyou + shouyo.koyou
                .shakei = .shakei + shouyo.shakei
                .genkazei = .genkazei + shouyo.genkazei
                .gensen = .gensen + shouyo.gensen
                .koujo1 = .koujo1 + shouyo.koujo1
                .koujo2 = .koujo2 + shouyo.koujo2
                .koujo3 = .koujo3 + shouyo.koujo3
                ' shakei is added into koujokei here, giving the same combined figure each
                ' employee column shows.
                .koujokei = .koujokei + shouyo.koujokei + shouyo.shakei
                .shikyukingaku = .shikyukingaku + shouyo.shikyukingaku
            End With
        Next
    End Sub

    ''' <summary>
    ''' Called once per page. Printing starts at shainbangou, which Button1_Click sets to shano1,
    ''' and shainbangou carries over between pages. Each call advances it by up to seven.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage

        ' フォント、ブラシ、印刷用データクラス
        Dim g As System.Drawing.Graphics = e.Graphics
        Dim sdrawformat As New System.Drawing.StringFormat
        Dim pw As Single
        Dim pw2 As Single
        Dim sPen As New System.Drawing.Pen(Color.Black, 0.2)
        Dim sbrush As New SolidBrush(Color.Green)
        Dim pt As Integer = 10
        Dim sfont As New Font("ＭＳ Ｐ明朝", pt, FontStyle.Regular)
        Dim sb As Integer = 0
        Dim sI As Integer = 0
        Dim su As Integer = 0
        ' 基本設定
        CsmDocument1.kihonsettei(pw, pw2, g)
        CsmDocument1.setfont(sfont, pt, sb, sI, su)
        Dim y As Single = 0
        Dim hj As Integer = 1
        Dim filenum As Integer = FreeFile()
        Dim filename As String
        With CsmDocument1
            ' Reloads the name data so namae and namaemax are current for this page, then draws
            ' the empty grid with the title placed at row offset 0.
            Nyusen.Datanyusen(7)
            Hyoujiwaku(y, pw, pw2, sfont, sdrawformat, sPen, sbrush, g)
            Do
                ' 個人共通データ取得
                If shainbangou = namaemax + 1 Then
                    Exit Do
                End If
                sentakushano = namae(shainbangou).shano
                Namaefile.Namaenyusen(2)
                Nyusen.Datanyusen(19)
                ' 賞与データ読込部分
                Dim lblsibori As Integer
                ' Characters 3–4 of shikyuhi minus 1 choose the monthly file: a month of "12"
                ' reads tukikyuyo.t11, and "01" reads tukikyuyo.t0.
                lblsibori = Val(Trim(Mid(shouyo.shikyuhi, 3, 2))) - 1
                datateigi.Datashoki(1)
                filename = Fname & "\tukikyuyo.t" & Trim(Str(lblsibori))
                ' Random-access read with record length Len(kyuyo); the record number is the
                ' employee's shano. The record is copied into zenkyuyo for the row at y=186.
                FileOpen(filenum, filename, OpenMode.Random, , , Len(kyuyo))
                FileGet(filenum, kyuyo, kojindata.shano)
                FileClose(filenum)
                zenkyuyo = kyuyo
                y = y + 1
                shainbangou = shainbangou + 1
                Hyoujidata(y, pw, pw2, sfont, sdrawformat, g)           'データ
                ' A page holds at most seven employee columns; y counts the columns drawn on this
                ' page.
                If y = 7 Or shainbangou = namaemax + 1 Then
                    Exit Do
                End If
            Loop
            hj = hj + 1
            ' When the last name is printed with a column still free, the totals go in column y+1
            ' and the job ends. A page filled exactly to seven takes the Else branch, and the next
            ' page then carries only the totals, in column 1.
            If y < 7 And shainbangou = namaemax + 1 Then
                Goukei()
                shouyo = goukeishouyo
                Hyoujigoukei(y + 1, pw, pw2, sfont, sdrawformat, g)     ' 合計
                e.HasMorePages = False
            ElseIf y < 7 And shainbangou = shano2 * 7 + 1 Then
                Goukei()
                shouyo = goukeishouyo
                Hyoujigoukei(y + 1, pw, pw2, sfont, sdrawformat, g)     ' 合計
                e.HasMorePages = False
            ElseIf y = 0 And shainbangou = namaemax + 1 Then
                Goukei()
                shouyo = goukeishouyo
                Hyoujigoukei(y + 1, pw, pw2, sfont, sdrawformat, g)     ' 合計
                e.HasMorePages = False
            Else
                ' Resets the column count so the next PrintPage call starts again at column 1.
                y = 0
                e.HasMorePages = True
            End If
        End With
        sdrawformat.Dispose()
        sPen.Dispose()
        sbrush.Dispose()
        sfont.Dispose()
        g.Dispose()
    End Sub
    Private Sub Suutinyu1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu1.GotFocus
        Drvkakunin()
        Kaidatanyusen(1)
        ' Starts the name list at entry 1 each time the start field gets focus.
        namaeno = 1
        Nyusen.Datanyusen(7)
        Hyounamaeitiran(namaeno)
    End Sub

    Private Sub Suutinyu1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suutinyu1.KeyDown
        Select Case e.KeyCode
            Case Keys.PageDown, Keys.PageUp
                Hyousentaku(e.KeyCode)
        End Select
    End Sub

    Private Sub Suutinyu1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu1.LostFocus
        ' The end number is raised to match the start number whenever it is lower. shainbangou is
        ' set here as well, and Button1_Click sets it again before each print.
        shano1 = Val(suutinyu1.Value)
        If Val(suutinyu2.Value) < shano1 Then
            suutinyu2.Text = Str(shano1)
        End If
        shainbangou = shano1
    End Sub
    Private Sub Suutinyu2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu2.LostFocus
        If Val(suutinyu2.Value) < shano1 Then
            suutinyu2.Text = Str(shano1)
        End If
        shano2 = Val(suutinyu2.Value)
    End Sub

    ''' <summary>
    ''' Moves the 14-name view by one page of seven. PageDown is refused once namaeno+7 would pass
    ''' kaidata.maxsha, and PageUp is refused below 0: from 8 it goes to 1, and from 1 it beeps.
    ''' </summary>
    Private Sub Hyousentaku(ByVal w As Integer)
        Select Case w
            Case Keys.PageDown
                If namaeno + 7 <= kaidata.maxsha Then
                    namaeno = namaeno + 7
                Else
                    Beep()
                End If
            Case Keys.PageUp
                If namaeno - 7 >= 0 Then
                    namaeno = namaeno - 7
                Else
                    Beep()
                End If
        End Select
        Label11.Text = ""
        Label12.Text = ""
        Hyounamaeitiran(namaeno)
    End Sub
    '氏名
    Private Sub Hyounamaeitiran(ByVal x As Integer)
        Dim moji As String
        Dim e As Integer
        moji = ""
        For e = 1 To 14
            If x > namaemax Then
                moji = ""
            Else
                moji = Str(x) & "." & RTrim(namae(x).shanamae)
                Select Case e
                    Case 1
                        ' Int(x/7+1) gives the page of the first name shown: x=1 gives page 1, and
                        ' at slot 8 x=8 gives page 2. The two page labels therefore cover two
                        ' pages of seven.
                        Label11.Text = Str(Int(x / 7 + 1)) & "ページ"
                    Case 8
                        Label12.Text = Str(Int(x / 7 + 1)) & "ページ"
                End Select
            End If
            Select Case e
                Case 1
                    lblnamae1.Text = moji
                Case 2
                    lblnamae2.Text = moji
                Case 3
                    lblnamae3.Text = moji
                Case 4
                    lblnamae4.Text = moji
                Case 5
                    lblnamae5.Text = moji
                Case 6
                    lblnamae6.Text = moji
                Case 7
                    lblnamae7.Text = moji
                Case 8
                    lblnamae8.Text = moji
                Case 9
                    lblnamae9.Text = moji
                Case 10
                    lblnamae10.Text = moji
                Case 11
                    lblnamae11.Text = moji
                Case 12
                    lblnamae12.Text = moji
                Case 13
                    lblnamae13.Text = moji
                Case 14
                    lblnamae14.Text = moji
            End Select
            x = x + 1
        Next
    End Sub

    '  はいボタン
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        dummytuki = keisantuki
        ' A fresh PrinterSettings is given to the dialog on each click. The chosen settings are
        ' copied to the document, and pages are forced to landscape.
        PrintDialog1.PrinterSettings = New Printing.PrinterSettings
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            CsmDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            CsmDocument1.DefaultPageSettings.Landscape = True
            ' Resetting the cursor lets a second print job start from the chosen first number
            ' again. Otherwise it would continue from where the last job stopped.
            shainbangou = shano1
            CsmDocument1.Print()
        End If
        Button2.Focus()
    End Sub

    Private Sub Meisentaku_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles meisentaku.TextChanged

    End Sub
    '  終了ボタン
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Suutinyu1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles suutinyu1.TextChanged

    End Sub
End Class
