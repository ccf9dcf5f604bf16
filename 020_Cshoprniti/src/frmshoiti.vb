''' <summary>
''' Prints a landscape detail table of per-employee pay figures, seven employees per page in
''' columns, with a totals column after the last employee. The user picks an entry 1–4 in meisentaku
''' and a start and end page in suutinyu1/suutinyu2, and Button1 starts printing. PrintPage draws
''' the grid with hyoujiwaku and fills one column per employee with hyoujidata. When the range ends,
''' it sums all employees with goukei and draws the result with hyoujigoukei. Printing progress
''' lives in the shared shainbangou, which Button1_Click sets before Print and which each PrintPage
''' call advances.
''' </summary>
Public Class frmshoiti

    Private Sub frmshoiti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim strName As String
        Dim allProcesses() As Process

        strName = Process.GetCurrentProcess.ProcessName
        allProcesses = Process.GetProcessesByName(strName)

        ' UBound above 0 means at least two processes share this executable's name, so the newer
        ' copy closes itself and `End` stops the application.
        If UBound(allProcesses) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If
        ' The client size is read once before and once after maximizing, and both pairs go to
        ' kakudai, so the window must be maximized between the two reads.
        Dim sz As Size = Me.ClientSize
        maeheight = sz.Height
        maewidth = sz.Width
        Me.WindowState = FormWindowState.Maximized
        Dim sz1 As Size = Me.ClientSize
        goheight = sz1.Height
        gowidth = sz1.Width
        Me.Height = goheight
        Me.Width = gowidth

        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)
    End Sub


    Private Sub meisentaku_GotFocus(sender As Object, e As EventArgs) Handles meisentaku.GotFocus
        Dim i As Integer
        drvkakunin()
        kaidatanyusen(1)
        ' Years of 31 or more are reduced by 30 before being shown after the 令和 label, e.g. 36
        ' gives " 6" (Str keeps a leading space).
        If Val(kaidata.nen) >= 31 Then
            keisannen = Str(Val(kaidata.nen) - 30)
        Else
            keisannen = kaidata.nen
        End If

        Label7.Text = "令和" + keisannen + "年"
        datanyusen(16)
        meisyou1.Text = "１．" + shomeishou(1)
        meisyou2.Text = "２．" + shomeishou(2)
        meisyou3.Text = "３．" + shomeishou(3)
        meisyou4.Text = "４．" + shomeishou(4)
    End Sub

    Private Sub meisentaku_LostFocus(sender As Object, e As EventArgs) Handles meisentaku.LostFocus
        ' A value of 0 becomes 1 at once, and anything outside 1–4 beeps and falls back to 1. The
        ' label on the last line is therefore always filled from an index 1–4.
        keisantuki = meisentaku.Value
        If keisantuki = 0 Then
            keisantuki = 1
        End If
        If Val(meisentaku.Value) >= 1 And Val(meisentaku.Value) <= 4 Then
            keisantuki = Val(meisentaku.Value)
            ' The chosen entry is copied into dummytuki and shikyutuki as well. hyousentaku(0)
            ' matches neither page key, so it only clears the page labels and redraws the name
            ' list at the current namaeno.
            dummytuki = keisantuki
            shikyutuki = keisantuki
            namaenyusen(9)
            hyousentaku(0)


        Else
            Beep()
            keisantuki = 1
        End If
        shomei.Text = shomeishou(keisantuki)
        ' With no employees loaded, focus jumps to Button2, which closes the form.
        If namaemax <= 0 Then
            Button2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Draws the fixed grid and captions of one page in the units CsmDocument1 uses, with lm/tm as
    ''' the margin and row only shifting the title vertically. The main table spans x 30–275 and y
    ''' 30–140, and the reference block below spans y 150–185.
    ''' </summary>
    Private Sub hyoujiwaku(row As Single, lm As Single, tm As Single, sfont As Font, sdrawformat As StringFormat, spen As Pen, sbrush As SolidBrush, g As Graphics)
        With CsmDocument1
            Dim point As Single
            Dim hm As Single
            Dim tg As Integer
            Dim tf As Integer
            Dim i, j, k As Single
            Dim i1 As Integer
            Dim nen As String

            point = 1




            .hyouRectangle(15, 10, 285, 200, tf, tg, lm, tm, spen, sbrush, g)
            .hyouRectangle(30, 30, 275, 140, tf, tg, lm, tm, spen, sbrush, g)

            ' Horizontal rules run every 5 units from y 45 to 135, one per pay line. The rules
            ' with i = 6, 7, 11, 12, 18 and 19 (y 70, 75, 100, 105, 130, 135) start at x 30
            ' instead of 37 so they cross the narrow caption strip.
            .hyouLine(30, 40, 275, 40, tf, tg, lm, tm, spen, sbrush, g)
            For i = 1 To 19
                j = 40 + i * 5
                Select Case i
                    Case 6, 7, 11, 12, 18, 19
                        k = 7
                    Case Else
                        k = 0
                End Select

                .hyouLine(37 - k, j, 275, j, tf, tg, lm, tm, spen, sbrush, g)
            Next
            ' The strip divider at x 37 is drawn in three pieces (40–70, 75–95, 100–130) so it
            ' stops at the full-width rules above.
            .hyouLine(37, 40, 37, 70, tf, tg, lm, tm, spen, sbrush, g)
            .hyouLine(37, 75, 37, 95, tf, tg, lm, tm, spen, sbrush, g)
            .hyouLine(37, 100, 37, 130, tf, tg, lm, tm, spen, sbrush, g)
            .hyouLine(65, 30, 65, 140, tf, tg, lm, tm, spen, sbrush, g)


            ' Vertical lines at x 95, 125 … 245 together with x 65 and the frame at 275 make seven
            ' 30-unit columns. hyoujidata and hyoujigoukei address these columns as 62 + row*30
            ' for right-aligned numbers.
            For i = 1 To 6
                j = 65 + i * 30
                .hyouLine(j, 30, j, 140, tf, tg, lm, tm, spen, sbrush, g)
            Next

            '参考資料                                                                             
            .hyouRectangle(30, 150, 275, 185, tf, tg, lm, tm, spen, sbrush, g)

            For i = 1 To 6
                j = 150 + i * 5
                .hyouLine(30, j, 275, j, tf, tg, lm, tm, spen, sbrush, g)
            Next
            .hyouLine(65, 150, 65, 185, tf, tg, lm, tm, spen, sbrush, g)
            For i = 1 To 6
                j = 65 + i * 30
                .hyouLine(j, 150, j, 185, tf, tg, lm, tm, spen, sbrush, g)
            Next
            ' Line captions 1–20 come from shouyoteate and sit at y 42, 47 … 137, one per 5-unit
            ' row. These are the same y values hyoujidata uses for its numbers.
            For i = 1 To 20
                .hyoujitext(40, 36 + i * 5 + point, shouyoteate(i), tf, lm, tm, sfont, sdrawformat, 0, g)
            Next


            .setfont(sfont, 10, 1, 0, 0)
            .hyoujitext(30, 25, "商号：" + Trim(kaidata.shogo), tf, lm, tm, sfont, sdrawformat, 0, g)


            .setfont(sfont, 13, 1, 0, 0)

            ' The year gets the same minus-30 rule as the form label, then is trimmed and
            ' zero-padded to two digits, e.g. 34 → " 4" → "4" → "04".
            If kaidata.nen >= 31 Then
                nen = Str(Val(kaidata.nen) - 30)
            Else
                nen = kaidata.nen
            End If
            nen = Trim(nen)
            If Len(nen) = 1 Then
                nen = "0" + nen
            End If

            .hyoujitext(100, 15 + row, " 令和" + nen + "年  " + Trim(shomeishou(keisantuki)) + "   明 細 一 覧 表 ", tf, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 9, 0, 0, 0)

            .hyoujitext(36, 33 + point, "氏  名", tf, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(2, sdrawformat)
            .hyoujitate(31, 45, "支　給　額", tf, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(31, 77 + point, "社保控除", tf, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(31, 105 + point, "各種控除額", tf, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(35, 145 + point, "参考資料", tf, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 151 + point, "給与形態", tf, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 156 + point, "税区分", tf, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 161 + point, "基本給", tf, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 166 + point, "支給率（月）", tf, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 171 + point, "勤怠基本額", tf, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 176 + point, "勤怠率（日）", tf, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 181 + point, "支給月日", tf, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 186 + point, "前月社保控除後", tf, lm, tm, sfont, sdrawformat, 0, g)
            ' Two extra reference captions are drawn only when cdnen is 6, matching the extra
            ' figures hyoujidata prints under the same condition.
            If cdnen = 6 Then
                .hyoujitext(35, 191 + point, "定額減税", tf, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(35, 196 + point, "残額", tf, lm, tm, sfont, sdrawformat, 0, g)
            End If
        End With

    End Sub


    ''' <summary>
    ''' Fills one employee's column from the current kojindata, shouyo and zenkyuyo, so the caller
    ''' must load those records first. row is the column number 1–7, and numbers are right-aligned
    ''' at x 62 + row*30, e.g. row 3 → 152, inside the 125–155 column.
    ''' </summary>
    Private Sub hyoujidata(row As Single, lm As Single, tm As Single, sfont As Font, sdrawformat As StringFormat, g As Graphics)
        With CsmDocument1
            Dim kin As String
            Dim tg As Integer = 0
            Dim point As Single
            Dim hm As Double
            point = 1

            Dim shano As String
            hm = 62 + row * 30
            shano = Str(kojindata.shacode)
            .setfont(sfont, 9, 0, 0, 0)

            .setsuumoji(0, sdrawformat)
            .hyoujitext(36 + row * 30, 31 + point, "コード：" + shano, tg, lm, tm, sfont, sdrawformat, 0, g)


            .hyoujitext(36 + row * 30, 35 + point, Trim(kojindata.shanamae), tg, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(1, sdrawformat)

            .hyoujinum(hm, 41 + point, shouyo.kihonkyu, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 46 + point, shouyo.teate1, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 51 + point, shouyo.teate2, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 56 + point, shouyo.teate3, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 61 + point, shouyo.teate4, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 66 + point, shouyo.kintaigaku, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 71 + point, shouyo.sougaku, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 76 + point, shouyo.kenpo, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 81 + point, shouyo.kousei, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 86 + point, shouyo.koyou, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 91 + point, shouyo.shakei, tg, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(hm, 96 + point, shouyo.genkazei, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 101 + point, shouyo.huyou, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            ' The rate is shown as text divided by 1000, e.g. a stored 4084 prints as " 4.084".
            kin = Str(shouyo.gensenritu / 1000)
            .hyoujitext(hm - 10, 106 + point, kin, tg, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(hm, 111 + point, shouyo.gensen, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 116 + point, shouyo.koujo1, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 121 + point, shouyo.koujo2, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 126 + point, shouyo.koujo3, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            ' This row shows koujokei plus shakei, so the printed deduction total includes the
            ' social insurance sum shown higher up.
            .hyoujinum(hm, 131 + point, shouyo.koujokei + shouyo.shakei, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 136 + point, shouyo.shikyukingaku, tg, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(hm, 161 + point, shouyo.kihongaku, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 171 + point, shouyo.kintairitu, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 176 + point, shouyo.kintaikihon, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 186 + point, zenkyuyo.genkazei, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            ' When cdnen is 6 two more records are loaded for each employee. The first figure
            ' appears only if it is at least 1. A zero remainder is drawn as the literal text "0"
            ' at a hand-set offset instead of through hyoujinum.
            If cdnen = 6 Then
                gzdatanyusen(2)
                gzdatanyusen(19)
                If teigengaku.toukoujo >= 1 Then
                    .hyoujinum(hm, 191 + point, teigengaku.toukoujo, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
                    If teigengaku.touzanteigen = 0 Then
                        kin = "0"
                        .hyoujitext(hm - 2.5, 196 + point, kin, tg, lm, tm, sfont, sdrawformat, 0, g)
                    Else
                        .hyoujinum(hm, 196 + point, teigengaku.touzanteigen, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
                    End If
                End If

            End If
            ' Text items in the reference block are left-aligned from x 37 + row*30, the left part
            ' of the same column.
            hm = 37 + row * 30
            kin = ""

            ' Pay type codes 1–3 map to monthly, daily and hourly labels; any other code leaves
            ' kin empty from the line above.
            Select Case kojindata.shakyuku
                Case 1
                    kin = "月給"
                Case 2
                    kin = "日給"
                Case 3
                    kin = "時給"
            End Select
            .hyoujitext(hm + 10, 151 + point, kin, tg, lm, tm, sfont, sdrawformat, 0, g)

            Select Case kojindata.shazeiku
                Case 1
                    kin = "甲欄"
                Case 2
                    kin = "乙欄"
            End Select
            .hyoujitext(hm + 10, 156 + point, kin, tg, lm, tm, sfont, sdrawformat, 0, g)
            kin = Str(shouyo.shikyuritu)
            .hyoujitext(hm + 10, 166 + point, kin, tg, lm, tm, sfont, sdrawformat, 0, g)

            ' shikyuhi is read as two-digit year, month and day. With "360615" the year 36 passes
            ' the minus-30 rule and the text becomes "令和  6 年06月15日". If the year part is below 1,
            ' genshikyutuki keeps whatever it held from an earlier call.
            If Val(Mid(shouyo.shikyuhi, 1, 2)) >= 1 Then
                If Val(Mid(shouyo.shikyuhi, 1, 2)) >= 31 Then
                    genshikyutuki = "令和 " + Str(Val(Mid(shouyo.shikyuhi, 1, 2) - 30)) + " 年"
                Else
                    genshikyutuki = "令和 " + Mid(shouyo.shikyuhi, 1, 2) + " 年"
                End If

            End If

            kin = genshikyutuki + Mid(shouyo.shikyuhi, 3, 2) + "月" + Mid(shouyo.shikyuhi, 5, 2) + "日"
            .hyoujitext(hm, 181 + point, kin, tg, lm, tm, sfont, sdrawformat, 0, g)

        End With

    End Sub
    ''' <summary>
    ''' Draws the totals column at column row, using the same y positions as hyoujidata but without
    ''' the +1 offset and with a larger font. It reads shouyo, so the caller must copy goukeishouyo
    ''' into shouyo first.
    ''' </summary>
    Private Sub hyoujigoukei(row As Single, lm As Single, tm As Single, sfont As Font, sdrawformat As StringFormat, g As Graphics)


        Dim tg As Integer
        Dim hm As Double

        hm = 62 + row * 30

        With CsmDocument1
            .setsuumoji(0, sdrawformat)
            .hyoujitext(45 + row * 30, 35, "合　　計", tg, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 10, 0, 0, 0)
            .setsuumoji(1, sdrawformat)

            .hyoujinum(hm, 41, shouyo.kihonkyu, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 46, shouyo.teate1, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 51, shouyo.teate2, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 56, shouyo.teate3, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 61, shouyo.teate4, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 66, shouyo.kintaigaku, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 71, shouyo.sougaku, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 76, shouyo.kenpo, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 81, shouyo.kousei, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 86, shouyo.koyou, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 91, shouyo.shakei, tg, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(hm, 96, shouyo.genkazei, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 111, shouyo.gensen, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 116, shouyo.koujo1, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 121, shouyo.koujo2, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 126, shouyo.koujo3, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 131, shouyo.koujokei + shouyo.shakei, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(hm, 136, shouyo.shikyukingaku, tg, 12, lm, tm, sfont, sdrawformat, 0, g)
        End With
    End Sub
    ''' <summary>
    ''' Zeroes goukeishouyo, then loads every employee from 1 to namaemax in turn and adds each
    ''' amount. Totals therefore cover all employees, not just the printed page range. huyou and
    ''' gensenritu are reset but never added, so they stay 0.
    ''' </summary>
    Sub goukei()
        Dim namaim As String
        Dim dataim As String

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

        dataim = datadrv + "7kyuyo"
        namaim = dataim + "\kojinkiso.kyu"

        For i As Single = 1 To namaemax
            ' sentakushano must be set before namaenyusen(2) and datanyusen(19), because those
            ' calls leave the employee's data in shouyo for the sums below.
            sentakushano = namae(i).shano

            namaenyusen(2)
            datanyusen(19)
            goukeishouyo.kihonkyu += shouyo.kihonkyu
            goukeishouyo.teate1 += shouyo.teate1
            goukeishouyo.teate2 += shouyo.teate2
            goukeishouyo.teate3 += shouyo.teate3
            goukeishouyo.teate4 += shouyo.teate4
            goukeishouyo.kintaigaku += shouyo.kintaigaku
            goukeishouyo.sougaku += shouyo.sougaku

            goukeishouyo.kenpo += shouyo.kenpo
            goukeishouyo.kousei += shouyo.kousei
            goukeishouyo.koyou += shouyo.koyou
            goukeishouyo.shakei += shouyo.shakei
            goukeishouyo.genkazei += shouyo.genkazei
            goukeishouyo.gensen += shouyo.gensen
            goukeishouyo.koujo1 += shouyo.koujo1
            goukeishouyo.koujo2 += shouyo.koujo2
            goukeishouyo.koujo3 += shouyo.koujo3
            goukeishouyo.koujokei += shouyo.koujokei

            goukeishouyo.shikyukingaku += shouyo.shikyukingaku
        Next
    End Sub

    ''' <summary>
    ''' Each call prints one page: the grid, then up to seven employees starting at shainbangou,
    ''' then either the totals or a request for another page. Pens, brushes, format and font are
    ''' created per page and disposed at the end.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage
        Dim sfont As Font
        Dim g As Graphics
        Dim sdrawformat As New StringFormat()
        Dim top As Single
        Dim left As Single
        Dim i As Integer
        Dim koteisen As Single = 0.2
        Dim spen As New Pen(Color.Black, koteisen)
        Dim sbrush As New SolidBrush(Color.Green)
        Dim r As Integer
        Dim fontsize As Integer
        Dim point As Single
        Dim filoutuki As Integer
        Dim filnama As String
        Dim filnum As Integer
        Dim fm As Integer
        Dim tuki As Integer
        Dim futicount As Integer
        Dim futisyokei As Double
        Dim futigokei As Double
        Dim futigyokei As Double
        Dim x As Single
        Dim data As String
        Dim koe As Decimal
        Dim tg As Integer
        Dim shikyugkei As Integer
        Dim bold As Integer
        Dim kazari As Integer
        Dim underline As Integer
        Dim y As Single
        Dim front As Integer
        Dim m As Integer
        Dim num As Integer

        Dim kin As String
        fontsize = 10
        sfont = New Font("ＭＳ Ｐ明朝", fontsize, FontStyle.Regular)
        g = e.Graphics
        bold = 0
        top = 0

        left = 0
        kazari = 0
        underline = 0

        CsmDocument1.kihonsettei(left, top, g)
        CsmDocument1.setfont(sfont, fontsize, bold, kazari, underline)


        Dim row As Single = 0
        Dim futicount2 As Integer = 1
        Dim ff As Integer
        ff = FreeFile()

        With CsmDocument1

            datanyusen(7)

            hyoujiwaku(row, left, top, sfont, sdrawformat, spen, sbrush, g)

            ' The loop stops at the last employee or at the end of page shano2, which covers
            ' employees up to shano2*7. With shano1 = 2 and shano2 = 3, printing runs from 8 to 21
            ' over two pages.
            Do Until shainbangou = namaemax + 1 Or shainbangou = shano2 * 7 + 1


                sentakushano = namae(shainbangou).shano
                namaenyusen(2)
                datanyusen(19)

                ' The previous month's record comes from the random-access file named by month
                ' minus one. For shikyuhi "360615" that is "tukikyuyo.t5". The record is read at
                ' position kojindata.shano with length Len(kyuyo) and kept in zenkyuyo for
                ' hyoujidata.
                num = Val(Trim(Mid(shouyo.shikyuhi, 3, 2))) - 1
                '前月

                datashoki(1)
                filnama = Fname + "\tukikyuyo.t" + Trim(Str(num))
                FileOpen(ff, filnama, OpenMode.Random, , , Len(kyuyo))
                FileGet(ff, kyuyo, kojindata.shano)
                FileClose(ff)
                zenkyuyo = kyuyo

                ' Both counters advance before drawing so the first employee goes in column 1 and
                ' the loop ends at namaemax+1 or shano2*7+1.
                row += 1
                shainbangou += 1
                hyoujidata(row, left, top, sfont, sdrawformat, g)
                If row = 7 Then
                    Exit Do
                End If

            Loop


            futicount2 += 1
            ' If fewer than seven columns were used and the range ended, totals go into the next
            ' free column and printing stops. When a page fills exactly at the last employee, the
            ' next page's loop draws nothing, row stays 0, and the totals land in column 1 of that
            ' new page.
            If row < 7 And shainbangou = namaemax + 1 Then
                goukei()
                shouyo = goukeishouyo
                hyoujigoukei(row + 1, left, top, sfont, sdrawformat, g)
                e.HasMorePages = False
            ElseIf row < 7 And shainbangou = shano2 * 7 + 1 Then
                goukei()
                shouyo = goukeishouyo
                hyoujigoukei(row + 1, left, top, sfont, sdrawformat, g)
                e.HasMorePages = False
            ElseIf row = 0 And shainbangou = namaemax + 1 Then
                goukei()
                shouyo = goukeishouyo
                hyoujigoukei(row + 1, left, top, sfont, sdrawformat, g)
                e.HasMorePages = False
            Else
                '7人 
                row = 0
                e.HasMorePages = True
            End If


            sdrawformat.Dispose()
            spen.Dispose()
            sbrush.Dispose()
            sfont.Dispose()

        End With
    End Sub

    Private Sub suutinyu1_GotFocus(sender As Object, e As EventArgs) Handles suutinyu1.GotFocus
        drvkakunin()
        kaidatanyusen(1)

        ' Each focus on the start-page field resets the name list to begin at employee 1.
        namaeno = 1
        datanyusen(7)

        hyounamaeitiran(namaeno)

    End Sub

    Private Sub suutinyu1_KeyDown(sender As Object, e As KeyEventArgs) Handles suutinyu1.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.PageUp
                hyousentaku(Keys.PageUp)

            Case System.Windows.Forms.Keys.PageDown
                hyousentaku(Keys.PageDown)
        End Select
    End Sub
    ''' <summary>
    ''' The end page is raised to match a larger start page. shainbangou becomes the first employee
    ''' of the start page, e.g. page 3 → 15.
    ''' </summary>
    Private Sub suutinyu1_LostFocus(sender As Object, e As EventArgs) Handles suutinyu1.LostFocus
        shano1 = Val(suutinyu1.Value)
        If shano1 > Val(suutinyu2.Value) Then
            suutinyu2.Text = Str(shano1)
        End If
        shainbangou = (shano1 - 1) * 7 + 1

    End Sub
    Private Sub suutinyu2_LostFocus(sender As Object, e As EventArgs) Handles suutinyu2.LostFocus
        If shano1 > Val(suutinyu2.Value) Then
            suutinyu2.Text = Str(shano1)
        End If
        shano2 = Val(suutinyu2.Value)
    End Sub

    ''' <summary>
    ''' Moves the 14-name preview by one page of seven for PageDown or PageUp, beeping at the
    ''' limits, e.g. namaeno 8 → 1 on PageUp. Any other w just redraws. The page labels are cleared
    ''' first because hyounamaeitiran only sets them for slots that hold a name.
    ''' </summary>
    Private Sub hyousentaku(ByVal w As Integer)
        Dim javakodo As Integer = 0

        Select Case w
            Case System.Windows.Forms.Keys.PageDown
                If namaeno + 7 <= kaidata.maxsha Then
                    namaeno = namaeno + 7
                Else
                    Beep()


                End If
            Case System.Windows.Forms.Keys.PageUp
                If namaeno - 7 >= 0 Then
                    namaeno = namaeno - 7

                Else
                    Beep()

                End If

        End Select
        javakodo = 0

        Label11.Text = ""
        Label12.Text = ""
        hyounamaeitiran(namaeno)

    End Sub
    ''' <summary>
    ''' Fills 14 labels with employees x to x+13 as "number.name", blanking slots past namaemax.
    ''' Slots 1 and 8 also set the page labels from Int(x/7 + 1), e.g. x = 8 gives page 2.
    ''' </summary>
    Private Sub hyounamaeitiran(ByVal x As Integer)

        Dim i As Integer
        Dim j As Integer
        Dim kin As String
        kin = ""

        j = 1
        For i = 1 To 14
            If x > namaemax Then
                kin = ""
            Else
                kin = Str(x) + "." + RTrim(namae(x).shanamae)
                Select Case j

                    Case Is = 1
                        Label11.Text = Str(Int(x / 7 + 1)) + "ページ"
                    Case Is = 8
                        Label12.Text = Str(Int(x / 7 + 1)) + "ページ"
                End Select

            End If
            Select Case j
                Case Is = 1
                    lblnamae1.Text = kin
                Case Is = 2
                    lblnamae2.Text = kin
                Case Is = 3
                    lblnamae3.Text = kin
                Case Is = 4
                    lblnamae4.Text = kin
                Case Is = 5
                    lblnamae5.Text = kin
                Case Is = 6
                    lblnamae6.Text = kin
                Case Is = 7
                    lblnamae7.Text = kin
                Case Is = 8
                    lblnamae8.Text = kin
                Case Is = 9
                    lblnamae9.Text = kin
                Case Is = 10
                    lblnamae10.Text = kin
                Case Is = 11
                    lblnamae11.Text = kin
                Case Is = 12
                    lblnamae12.Text = kin
                Case Is = 13
                    lblnamae13.Text = kin
                Case Is = 14
                    lblnamae14.Text = kin
            End Select

            x += 1
            j += 1

        Next


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim res As DialogResult

        dummytuki = keisantuki
        ' A fresh PrinterSettings is given to the dialog each time, so earlier printer choices are
        ' not carried over.
        PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings

        res = PrintDialog1.ShowDialog()
        If res = System.Windows.Forms.DialogResult.OK Then
            CsmDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            CsmDocument1.DefaultPageSettings.Landscape = True
            ' shainbangou and shano2 are set again here, just before printing, because PrintPage
            ' advances shainbangou and a previous print leaves it at the end of the range.
            shainbangou = (shano1 - 1) * 7 + 1
            shano2 = Val(suutinyu2.Value)
            CsmDocument1.Print()
        End If
        Button2.Focus()
        Exit Sub
    End Sub

    Private Sub meisentaku_TextChanged(sender As Object, e As EventArgs) Handles meisentaku.TextChanged

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
        Exit Sub
    End Sub

    Private Sub suutinyu1_TextChanged(sender As Object, e As EventArgs) Handles suutinyu1.TextChanged

    End Sub
End Class
