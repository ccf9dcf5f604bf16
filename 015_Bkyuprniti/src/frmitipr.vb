' Prints a monthly payroll listing on landscape pages, seven employees to a page, and shows a
' 14-name on-screen preview for choosing which pages to print. The month typed in Textex1 loads
' the name list. Textex2 and Textex3 set the start and end page, and the arrow keys step the
' preview. Button1 sets the shared counter datateigi.shainbangou to the first name of the start
' page and calls Print. CsmDocument1_PrintPage1 then draws the grid with hyoujiwaku, loads and
' draws each employee with hyoujidata, and once the last name is passed it sums every employee in
' goukei and draws that sum with hyoujigoukei. All state passes through datateigi fields such as
' namaemax, shano1, shano2, kyuyo and goukeikyuyo.
Imports System.Drawing.Printing
Public Class frmitipr
    ''' <summary>
    ''' Runs once when the form opens. It stops a second copy of the program, rescales the controls
    ''' to the maximized window, and sets a fixed caption.
    ''' </summary>
    Private Sub frmitipr_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Dim maesize As Size
        Dim gosize As Size

        '2重起動のチェック
        Dim selfPs As Process = Process.GetCurrentProcess()
        Dim myName As String = selfPs.ProcessName
        Dim ps() As Process = Process.GetProcessesByName(myName)
        ' GetProcessesByName includes this process itself, so one match gives UBound 0. A value
        ' above 0 means another process with the same name is running, and End then stops this
        ' program outright.
        If UBound(ps) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If
        ' The pre-maximize size must be read before WindowState changes, because kakudai is given
        ' the old and new sizes as a pair.
        maesize = Me.ClientSize
        datateigi.maeheight = maesize.Height
        datateigi.maewidth = maesize.Width
        WindowState = FormWindowState.Maximized
        gosize = Me.ClientSize
        datateigi.goheight = gosize.Height
        datateigi.gowidth = gosize.Width
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth
        '画面の大きさを自動的に倍率を計算する。
        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)
        ' This literal caption stays only until Textex1 gets focus; its GotFocus and LostFocus
        ' handlers overwrite Label7.
        Label7.Text = "令和 7 年"
    End Sub
    ''' <summary>
    ''' Prints the selected page range. Print raises PrintPage once per page until a page sets
    ''' HasMorePages to False, and all of that happens before Print returns.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        datateigi.dummytuki = datateigi.keisantuki
        ' A new PrinterSettings each time means the dialog opens on the defaults, not on the
        ' choices made for the last printout.
        PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings()
        Dim result As DialogResult = Me.PrintDialog1.ShowDialog()
        If result = DialogResult.OK Then
            CsmDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            '用紙の向きを指定
            CsmDocument1.DefaultPageSettings.Landscape = True
            ' PrintPage moves shainbangou forward by one for each printed name, so without this
            ' reset a second printout would start where the first stopped. For example, shano1 = 1
            ' gives name 1 and shano1 = 2 gives name 8.
            datateigi.shainbangou = datateigi.shano1 * 7 - 6
            'ユーザーが用紙で"OK"を押せば印刷
            CsmDocument1.Print()
        End If
        ' Focus moves to the close button whether the dialog was confirmed or cancelled.
        Button2.Focus()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Moves the preview start namaeno by one block of seven names and redraws the 14 labels. Right
    ''' is allowed while the new start is at most namaemax, and Left while it stays at 0 or more;
    ''' otherwise it beeps and keeps the start. For example, with namaemax = 10, Right from 1 goes
    ''' to 8, and a second Right (15) beeps. Any other code, such as the 0 sent from
    ''' Textex1_LostFocus1, only redraws.
    ''' </summary>
    Private Sub hyousentaku(ByVal w As Int32)
        Dim m As Int32
        Select Case w
            Case Keys.Right
                If datateigi.namaeno + 7 <= datateigi.namaemax Then
                    datateigi.namaeno = datateigi.namaeno + 7
                Else
                    Beep()
                End If
            Case Keys.Left
                If datateigi.namaeno - 7 >= 0 Then
                    datateigi.namaeno = datateigi.namaeno - 7
                Else
                    Beep()
                End If
        End Select
        m = 0
        ' The two page captions are cleared first because hyounamaeitiran sets them only when the
        ' first or eighth slot holds a name, so a stale page number would otherwise remain.
        Label11.Text = ""
        Label12.Text = ""
        Call hyounamaeitiran(datateigi.namaeno)
    End Sub
    ''' <summary>
    ''' Fills lblnamae1 to lblnamae14 with consecutive names starting at number x, as "number.name".
    ''' Label11 gets the page of the first slot and Label12 the page of the eighth. x is passed
    ''' ByVal, so stepping it here leaves the caller's namaeno unchanged.
    ''' </summary>
    Private Sub hyounamaeitiran(ByVal x As Integer)
        Dim m As String
        Dim namaecount As Int32
        m = ""
        For namaecount = 1 To 14
            ' Once x passes namaemax, every remaining slot is set blank, which also clears names
            ' left from an earlier, longer list.
            If x > datateigi.namaemax Then
                m = ""
            Else
                m = Str(x) & "." & RTrim(datateigi.namae(x).shanamae)
                Select Case namaecount
                    Case 1
                        ' Page is Int(x / 7 + 1). For x = 8, 8 / 7 + 1 is about 2.14, which gives
                        ' page 2; for x = 15 it gives page 3. This matches the 7-name pages used
                        ' for printing.
                        Label11.Text = Str(Int(x / 7 + 1)) & "ページ"
                    Case 8
                        Label12.Text = Str(Int(x / 7 + 1)) & "ページ"
                End Select
            End If
            Select Case namaecount
                Case 1
                    lblnamae1.Text = m
                Case 2
                    lblnamae2.Text = m
                Case 3
                    lblnamae3.Text = m
                Case 4
                    lblnamae4.Text = m
                Case 5
                    lblnamae5.Text = m
                Case 6
                    lblnamae6.Text = m
                Case 7
                    lblnamae7.Text = m
                Case 8
                    lblnamae8.Text = m
                Case 9
                    lblnamae9.Text = m
                Case 10
                    lblnamae10.Text = m
                Case 11
                    lblnamae11.Text = m
                Case 12
                    lblnamae12.Text = m
                Case 13
                    lblnamae13.Text = m
                Case 14
                    lblnamae14.Text = m
            End Select
            x = x + 1
        Next namaecount
    End Sub
    ''' <summary>
    ''' Draws the parts of a page that do not depend on an employee: the two tables, the 25 item
    ''' labels, the title and the insurance rates. Coordinates are in CsmDocument1's drawing units,
    ''' offset by lm and tm. It also reads rate data through nyusen.datanyusen(10), so it reloads
    ''' that data on every page.
    ''' </summary>
    Private Sub hyoujiwaku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)
        Dim vtate As Single
        Dim vsuu As Single
        Dim vyoko As Single
        Dim kekacount As Single
        Dim sfontsize As Integer
        Dim shikatu As Integer
        Dim vbold As Integer
        Dim vitalic As Integer
        Dim wscrip As Single
        With CsmDocument1
            shikatu = 0
            vbold = 1
            vitalic = 0
            sfontsize = 0
            ' The outer border comes first, then the upper table from x 30 to 275 and y 29 to 165,
            ' with its top header rule at y 39.
            .hyouRectangle(15, 10, 285, 207, shikatu, sfontsize, lm, tm, spen, sbrush, g)
            .hyouRectangle(30, 29, 275, 165, shikatu, sfontsize, lm, tm, spen, sbrush, g)
            '横線を引く。
            .hyouLine(30, 39, 275, 39, shikatu, sfontsize, lm, tm, spen, sbrush, g)
            ' There are 24 rules, 5 units apart, from y 44 to 159. Rules 11, 12, 16, 17, 23 and 24
            ' (y 94, 99, 119, 124, 154 and 159) start at x 30 instead of 36. This closes the
            ' full-width rows between the three heading blocks that the x = 36 lines below leave
            ' open (39 to 94, 99 to 119, 124 to 154).
            For kekacount = 1 To 24
                vtate = 39 + kekacount * 5
                Select Case kekacount
                    Case 11, 12, 16, 17, 23, 24
                        wscrip = 6
                    Case Else
                        wscrip = 0
                End Select
                .hyouLine(36 - wscrip, vtate, 275, vtate, shikatu, sfontsize, lm, tm, spen, sbrush, g)
            Next kekacount
            '項目縦線
            .hyouLine(36, 39, 36, 94, shikatu, sfontsize, lm, tm, spen, sbrush, g)
            .hyouLine(36, 99, 36, 119, shikatu, sfontsize, lm, tm, spen, sbrush, g)
            .hyouLine(36, 124, 36, 154, shikatu, sfontsize, lm, tm, spen, sbrush, g)
            '縦線を引く
            .hyouLine(65, 29, 65, 165, shikatu, sfontsize, lm, tm, spen, sbrush, g)
            ' Column lines sit at x 65 and then at 64 + 30k for k = 1 to 6, that is 94, 124, 154,
            ' 184, 214 and 244. This gives seven columns about 30 wide, one per employee, which
            ' hyoujidata fills using 36 + row * 30.
            For kekacount = 1 To 6
                vyoko = 64 + kekacount * 30
                .hyouLine(vyoko, 29, vyoko, 165, shikatu, sfontsize, lm, tm, spen, sbrush, g)
            Next kekacount
            ' The lower reference table spans y 169 to 204, with six rules 5 units apart (174 to
            ' 199) and the same column lines as the upper table.
            .hyouRectangle(30, 169, 275, 204, shikatu, sfontsize, lm, tm, spen, sbrush, g)
            For kekacount = 1 To 6
                vsuu = 169 + kekacount * 5
                .hyouLine(30, vsuu, 275, vsuu, shikatu, sfontsize, lm, tm, spen, sbrush, g)
            Next kekacount
            .hyouLine(65, 169, 65, 204, shikatu, sfontsize, lm, tm, spen, sbrush, g)
            '縦線を引く
            For kekacount = 1 To 6
                vyoko = 64 + kekacount * 30
                .hyouLine(vyoko, 169, vyoko, 204, shikatu, sfontsize, lm, tm, spen, sbrush, g)
            Next kekacount
            ' Item labels 1 to 25 of kyuyoteate land at y 41 to 161, the same rows where
            ' hyoujidata and hyoujigoukei draw the 25 amounts.
            For kekacount = 1 To 25
                .hyoujitext(40, 36 + (kekacount * 5), datateigi.kyuyoteate(kekacount), shikatu, lm, tm, sfont, sdrawformat, 0, g)
            Next kekacount
            .hyoujitext(30, 25, "商号：" & datateigi.kaidata.shogo, shikatu, lm, tm, sfont, sdrawformat, 0, g)
            ' Only the title uses the size 13 bold font; the font is set back to size 10 regular
            ' right after it.
            .setfont(sfont, 13, vbold, vitalic, 0)
            .hyoujitext(100, 15, "令和 " & Trim(datateigi.kaidata.nen) & " 年 " & Trim(Str(datateigi.keisantuki)) & " 月分　給 料 明 細 一 覧 表 ", shikatu, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 10, 0, 0, 0)
            .hyoujitext(36, 33, "氏      名", shikatu, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(2, sdrawformat)
            .hyoujitate(31, 50, "支　給　額", shikatu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(31, 102, "社保控除", shikatu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(31, 130, "各種控除額", shikatu, lm, tm, sfont, sdrawformat, 0, g)
            ' When cdnen is 6, two extra labels in size 5 type are fitted into the 4-unit gap (y
            ' 166.25 and 168) between the upper table's bottom at 165 and the lower table's top at
            ' 169. hyoujidata writes the matching values in the same gap.
            If datateigi.cdnen = 6 Then
                .setsuumoji(0, sdrawformat)
                .setfont(sfont, 5, 0, 0, 0)
                .hyoujitext(55, 166.25, "定額減税", shikatu, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(55, 168, "残　　額", shikatu, lm, tm, sfont, sdrawformat, 0, g)
            End If
            .setsuumoji(0, sdrawformat)
            .setfont(sfont, 8, 0, 0, 0)
            .hyoujitext(35, 167, "参考資料", shikatu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 171, "給与形態", shikatu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 176, "税区分", shikatu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 181, "生年月日", shikatu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 186, "標準報酬", shikatu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 191, "勤務日数", shikatu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 196, "出勤時間", shikatu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(35, 201, "支給月日", shikatu, lm, tm, sfont, sdrawformat, 0, g)
            Dim mtuki As Integer
            Dim mtext As String
            Call nyusen.datanyusen(10)
            ' keisantuki must be at least 1, because the rate lookups index shahodata by the month
            ' number and by one less. Textex1_LostFocus1 keeps the month between 1 and 12.
            mtuki = datateigi.keisantuki
            mtext = "健康保険料率：" & Str(datateigi.shahodata(mtuki - 1).kenporitu)
            .hyoujitext(210, 20, mtext, shikatu, lm, tm, sfont, sdrawformat, 0, g)
            mtext = "介護保険料率：" & Str(datateigi.shahodata(mtuki - 1).kaigoritu)
            .hyoujitext(245, 20, mtext, shikatu, lm, tm, sfont, sdrawformat, 0, g)
            mtext = "厚生年金保険料率：" & Str(datateigi.shahodata(mtuki - 1).kouseiritu)
            .hyoujitext(210, 25, mtext, shikatu, lm, tm, sfont, sdrawformat, 0, g)
            ' koyouku = 1 selects the A employment-insurance rate; any other value selects B.
            If datateigi.kaidata.koyouku = 1 Then
                mtext = "雇用保険A料率：" & Str(datateigi.shahodata(mtuki).koyourituA)
            Else
                mtext = "雇用保険B料率：" & Str(datateigi.shahodata(mtuki).koyourituB)
            End If
            .hyoujitext(245, 25, mtext, shikatu, lm, tm, sfont, sdrawformat, 0, g)
        End With
    End Sub
    ''' <summary>
    ''' Draws one employee into column row, which runs from 1 to 7. It reads datateigi.kojindata and
    ''' datateigi.kyuyo, so the caller must load that employee first, as PrintPage does with
    ''' namaenyusen(2) and datanyusen(9). Text starts at x = 36 + row * 30 and amounts use hyoko =
    ''' 62 + row * 30. For row 1 these are 66 and 92, inside the column from 65 to 94; for row 7
    ''' they are 246 and 272, inside 244 to 275.
    ''' </summary>
    Private Sub hyoujidata(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)
        Dim hmoji As String
        Dim hmoji2 As String
        Dim haa1 As String
        Dim haa2 As String
        Dim haa3 As String
        Dim hsuu As String
        Dim shikatu As Integer
        Dim hyoko As Single
        Dim hTmp As String
        shikatu = 0
        With CsmDocument1
            hyoko = 62 + (row * 30)
            '社員№
            hmoji = Str(datateigi.kojindata.shacode)
            hsuu = ""
            .setsuumoji(0, sdrawformat)
            .setfont(sfont, 8, 0, 0, 0)
            ' The header shows the employee code between dashes, followed by a commute flag:
            ' shatuukinku = 1 prints 同 and any other value prints 別.
            If datateigi.kojindata.shatuukinku = 1 Then
                hmoji = "-" & hmoji & "-　通勤＝同"
            Else
                hmoji = "-" & hmoji & "-　通勤＝別"
            End If
            '所属記号を入れる
            .hyoujitext(36 + (row * 30), 31, hmoji, shikatu, lm, tm, sfont, sdrawformat, 0, g)
            '社員名前
            .setfont(sfont, 9, 0, 0, 0)
            .hyoujitext(36 + (row * 30), 35, Trim(datateigi.kojindata.shanamae), shikatu, lm, tm, sfont, sdrawformat, 0, g)
            '数字を表示する場合は、フォントを移動する
            .setsuumoji(1, sdrawformat)
            '基本給
            .hyoujinum(hyoko, 41, datateigi.kyuyo.kihongaku, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '残業
            .hyoujinum(hyoko, 46, datateigi.kyuyo.zangyou, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '休日
            .hyoujinum(hyoko, 51, datateigi.kyuyo.kyugitu, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '皆勤
            .hyoujinum(hyoko, 56, datateigi.kyuyo.kaikin, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '住宅
            .hyoujinum(hyoko, 61, datateigi.kyuyo.juutaku, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '家族
            .hyoujinum(hyoko, 66, datateigi.kyuyo.kazoku, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            'その他１
            .hyoujinum(hyoko, 71, datateigi.kyuyo.sonota1, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            'その他２
            .hyoujinum(hyoko, 76, datateigi.kyuyo.sonota2, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '通勤費
            .hyoujinum(hyoko, 81, datateigi.kyuyo.tuukingaku, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '総額
            .hyoujinum(hyoko, 86, datateigi.kyuyo.sougaku, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '非課税込
            .hyoujinum(hyoko, 91, datateigi.kyuyo.hikazei0, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '課税対象額
            .hyoujinum(hyoko, 96, datateigi.kyuyo.kazei, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '計算上の順をしめす。

            '健康保険
            .hyoujinum(hyoko, 101, datateigi.kyuyo.kenpo + datateigi.kyuyo.kaigo, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '厚生年金
            .hyoujinum(hyoko, 106, datateigi.kyuyo.kousei, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '雇用保険
            .hyoujinum(hyoko, 111, datateigi.kyuyo.koyou, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '社会保険計
            .hyoujinum(hyoko, 116, datateigi.kyuyo.shakei, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '源泉所得税
            .hyoujinum(hyoko, 121, datateigi.kyuyo.genkazei, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '結婚費用
            .hyoujinum(hyoko, 126, datateigi.kyuyo.huyou, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '控除計
            .hyoujinum(hyoko, 131, datateigi.kyuyo.gensen, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '住民税
            .hyoujinum(hyoko, 136, datateigi.kyuyo.juumin, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            'その他１
            .hyoujinum(hyoko, 141, datateigi.kyuyo.koujo1, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            'その他２
            .hyoujinum(hyoko, 146, datateigi.kyuyo.koujo2, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            'その他２
            .hyoujinum(hyoko, 151, datateigi.kyuyo.koujo3, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '控除額構計
            .hyoujinum(hyoko, 156, datateigi.kyuyo.koujokei, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '支給額合計
            .hyoujinum(hyoko, 161, datateigi.kyuyo.shikyugaku, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '定額減税のデータ
            If datateigi.cdnen = 6 Then
                Dim sakugentext As String
                ' Both loads run before teigengaku is tested, and they run again for each
                ' employee.
                Call gznyusen.gzdatanyusen(2)
                Call gznyusen.gzdatanyusen(9)
                ' The reduction amounts print only when nyukakunin is 1 and the deducted amount is
                ' at least 1; otherwise the two small rows under the table stay empty for this
                ' employee.
                If gznyusen.teigengaku.nyukakunin = 1 And gznyusen.teigengaku.toukoujo >= 1 Then
                    .setfont(sfont, 5, 0, 0, 0)
                    .hyoujinum(hyoko, 166.25, gznyusen.teigengaku.toukoujo, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
                    ' A zero remainder is written as the literal text "0", placed 1.5 units left
                    ' of the number position, instead of going through hyoujinum.
                    If gznyusen.teigengaku.touzanteigen = 0 Then
                        sakugentext = "0"
                        .hyoujitext(hyoko - 1.5, 168, sakugentext, shikatu, lm, tm, sfont, sdrawformat, 0, g)
                    Else
                        .hyoujinum(hyoko, 168, gznyusen.teigengaku.touzanteigen, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
                    End If
                End If
            End If
            .setfont(sfont, 9, 0, 0, 0)
            ' The lower reference table uses x = 37 + row * 30, and most entries are indented a
            ' further 10. The standard remuneration is printed divided by 1000, so 300000 shows as
            ' 300.
            hyoko = 37 + (row * 30)
            '給与形態
            Select Case datateigi.kojindata.shakyuku
                Case 1
                    hmoji = "月給"
                Case 2
                    hmoji = "日給"
                Case 3
                    hmoji = "時給"
                Case Else
                    hmoji = ""
            End Select
            '給与形態
            .hyoujitext(hyoko + 10, 171, hmoji, shikatu, lm, tm, sfont, sdrawformat, 0, g)
            Select Case datateigi.kojindata.shazeiku
                Case 1
                    hmoji = "甲欄"
                Case 2
                    hmoji = "乙欄"
                Case 3
                    hmoji = "手入力"
                Case Else
                    hmoji = ""
            End Select
            .hyoujitext(hyoko + 10, 176, hmoji, shikatu, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 8, 0, 0, 0)
            Select Case datateigi.kojindata.shaseigen
                Case 1
                    hmoji = "明治"
                Case 2
                    hmoji = "大正"
                Case 3
                    hmoji = "昭和"
                Case 4
                    hmoji = "平成"
                Case Else
                    hmoji = ""
            End Select
            ' shaseinen is taken as six characters in pairs for year, month and day. For example,
            ' era 3 with "450312" prints 昭和45年03月12日, and an era code outside 1 to 4 leaves only
            ' the digits.
            haa1 = Mid(datateigi.kojindata.shaseinen, 1, 2)
            haa2 = Mid(datateigi.kojindata.shaseinen, 3, 2)
            haa3 = Mid(datateigi.kojindata.shaseinen, 5, 2)
            hmoji = hmoji & haa1 & "年" & haa2 & "月" & haa3 & "日"
            .setfont(sfont, 8, 0, 0, 0)
            .hyoujitext(hyoko, 181, hmoji, shikatu, lm, tm, sfont, sdrawformat, 0, g)
            '健康保険標準報酬
            .hyoujinum(hyoko + 20, 186, datateigi.kyuyo.hyoujunkenpo / 1000, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '勤務日数
            hTmp = Trim(Str(datateigi.kyuyo.kinmuhi))
            .hyoujitext(hyoko + 10, 191, hTmp, shikatu, lm, tm, sfont, sdrawformat, 0, g)
            ' Hours worked print only when hours plus minutes is at least 1. Zero minutes print as
            ' "00", but other minutes are not padded, so 8 hours 5 minutes prints as 8:5.
            If datateigi.kyuyo.jikesuu + datateigi.kyuyo.jikehun >= 1 Then
                If datateigi.kyuyo.jikehun = 0 Then
                    hTmp = "00"
                Else
                    hTmp = Str(datateigi.kyuyo.jikehun)
                End If
                hTmp = Trim(Str(datateigi.kyuyo.jikesuu)) & ":" & Trim(hTmp)
                '時給の場合は文字を上にずらす
                If datateigi.kojindata.shakyuku = 3 Then
                    .hyoujitext(hyoko + 10, 196, hTmp, shikatu, lm, tm, sfont, sdrawformat, 0, g)
                Else
                    .hyoujitext(hyoko + 10, 196, hTmp, shikatu, lm, tm, sfont, sdrawformat, 0, g)
                End If
            End If
            ' This writes to the shared field genshikyutuki only when the first two characters of
            ' shikyuhi are a number of 1 or more; otherwise the value from an earlier employee or
            ' run is kept.
            If Val(Mid(datateigi.kyuyo.shikyuhi, 1, 2)) >= 1 Then
                datateigi.genshikyutuki = "令和 " & Mid(datateigi.kyuyo.shikyuhi, 1, 2) & " 年"
            End If
            ' The printed pay date takes its year from kaidata.nen and its month and day from
            ' characters 3-4 and 5-6 of shikyuhi. For example, "070425" gives a date with month 04
            ' and day 25.
            hmoji2 = "令和 " & Trim(datateigi.kaidata.nen) & " 年" & Mid(datateigi.kyuyo.shikyuhi, 3, 2) & "月" & Mid(datateigi.kyuyo.shikyuhi, 5, 2) & "日"
            '支給月日
            .hyoujitext(hyoko, 201, hmoji2, shikatu, lm, tm, sfont, sdrawformat, 0, g)
        End With
    End Sub
    ''' <summary>
    ''' Draws the totals column at column row, which PrintPage sets to the column after the last
    ''' employee. The amounts come from datateigi.kyuyo, which PrintPage overwrites with goukeikyuyo
    ''' just before this call. The heading starts at 45 + row * 30, 9 units right of where names
    ''' start. The reduction rows and the lower reference table stay empty for this column.
    ''' </summary>
    Private Sub hyoujigoukei(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)
        Dim hyoko As Single
        Dim shikatu As Integer
        hyoko = 62 + (row * 30)
        shikatu = 0
        With CsmDocument1
            '見出し
            .hyoujitext(45 + (row * 30), 35, "合　　計", shikatu, lm, tm, sfont, sdrawformat, 0, g)
            '数字を表示する場合は、フォントを移動する
            .setsuumoji(1, sdrawformat)
            '基本給
            .hyoujinum(hyoko, 41, datateigi.kyuyo.kihongaku, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '残業
            .hyoujinum(hyoko, 46, datateigi.kyuyo.zangyou, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '休日
            .hyoujinum(hyoko, 51, datateigi.kyuyo.kyugitu, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '皆勤
            .hyoujinum(hyoko, 56, datateigi.kyuyo.kaikin, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '住宅
            .hyoujinum(hyoko, 61, datateigi.kyuyo.juutaku, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '家族
            .hyoujinum(hyoko, 66, datateigi.kyuyo.kazoku, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            'その他１
            .hyoujinum(hyoko, 71, datateigi.kyuyo.sonota1, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            'その他２
            .hyoujinum(hyoko, 76, datateigi.kyuyo.sonota2, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '通勤費
            .hyoujinum(hyoko, 81, datateigi.kyuyo.tuukingaku, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '総額
            .hyoujinum(hyoko, 86, datateigi.kyuyo.sougaku, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '非課税込
            .hyoujinum(hyoko, 91, datateigi.kyuyo.hikazei0, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '課税対象額
            .hyoujinum(hyoko, 96, datateigi.kyuyo.kazei, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)

            '健康保険
            .hyoujinum(hyoko, 101, datateigi.kyuyo.kenpo + datateigi.kyuyo.kaigo, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '厚生年金
            .hyoujinum(hyoko, 106, datateigi.kyuyo.kousei, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '雇用保険
            .hyoujinum(hyoko, 111, datateigi.kyuyo.koyou, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '社会保険計
            .hyoujinum(hyoko, 116, datateigi.kyuyo.shakei, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '源泉所得税
            .hyoujinum(hyoko, 121, datateigi.kyuyo.genkazei, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '結婚費用
            .hyoujinum(hyoko, 126, datateigi.kyuyo.huyou, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '控除計A
            .hyoujinum(hyoko, 131, datateigi.kyuyo.gensen, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '住民税
            .hyoujinum(hyoko, 136, datateigi.kyuyo.juumin, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            'その他１
            .hyoujinum(hyoko, 141, datateigi.kyuyo.koujo1, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            'その他２
            .hyoujinum(hyoko, 146, datateigi.kyuyo.koujo2, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            'その他２
            .hyoujinum(hyoko, 151, datateigi.kyuyo.koujo3, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '控除額構計
            .hyoujinum(hyoko, 156, datateigi.kyuyo.koujokei, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '支給額合計
            .hyoujinum(hyoko, 161, datateigi.kyuyo.shikyugaku, shikatu, 12, lm, tm, sfont, sdrawformat, 0, g)
        End With
    End Sub
    ''' <summary>
    ''' Sums the 25 amounts over every name from 1 to namaemax, not only the pages being printed,
    ''' into datateigi.goukeikyuyo. For each name it reloads the employee's record and pay data and
    ''' adds each field in turn. With namaemax at 0 or less, the loop does not run and the totals
    ''' stay zero. It leaves kojindata and kyuyo holding the last employee's data, which is why
    ''' PrintPage assigns goukeikyuyo to kyuyo afterwards.
    ''' </summary>
    Sub goukei()
        Dim namaecount As Int32
        Dim kojinfile As String
        datateigi.goukeikyuyo.kihongaku = 0
        datateigi.goukeikyuyo.zangyou = 0
        datateigi.goukeikyuyo.kyugitu = 0
        datateigi.goukeikyuyo.kaikin = 0
        datateigi.goukeikyuyo.juutaku = 0
        datateigi.goukeikyuyo.kazoku = 0
        datateigi.goukeikyuyo.sonota1 = 0
        datateigi.goukeikyuyo.sonota2 = 0
        datateigi.goukeikyuyo.tuukingaku = 0
        datateigi.goukeikyuyo.sougaku = 0
        datateigi.goukeikyuyo.hikazei0 = 0
        datateigi.goukeikyuyo.kazei = 0
        datateigi.goukeikyuyo.kenpo = 0
        datateigi.goukeikyuyo.kaigo = 0
        datateigi.goukeikyuyo.kousei = 0
        datateigi.goukeikyuyo.koyou = 0
        datateigi.goukeikyuyo.shakei = 0
        datateigi.goukeikyuyo.genkazei = 0
        datateigi.goukeikyuyo.gensen = 0
        datateigi.goukeikyuyo.juumin = 0
        datateigi.goukeikyuyo.koujo1 = 0
        datateigi.goukeikyuyo.koujo2 = 0
        datateigi.goukeikyuyo.koujo3 = 0
        datateigi.goukeikyuyo.koujokei = 0
        datateigi.goukeikyuyo.shikyugaku = 0
        ' The base-record file path is built from the data folder datateigi.Fname.
        kojinfile = datateigi.Fname & "\" & "kojinkiso.kyu"
        For namaecount = 1 To datateigi.namaemax
            datateigi.sentakushano = datateigi.namae(namaecount).shano
            '所属＝0人員＝１他全て＝2
            Call namaefile.namaenyusen(2)
            ' File number 1 is fixed and is closed again before the next pass, so it must not
            ' already be open elsewhere when the totals are built. Records are fixed-length, sized
            ' to kojindata, and read by the employee number sentakushano.
            FileOpen(1, kojinfile, OpenMode.Random, , , Len(datateigi.kojindata))
            '個人基本ファイルの初期化
            Call datateigi.datashoki(5)
            FileGet(1, datateigi.kojindata, datateigi.sentakushano)
            FileClose(1)
            'データのコピー
            Call nyusen.datanyusen(9)
            ' kenpo and kaigo are summed separately here, while hyoujigoukei prints them added
            ' together in one row.
            datateigi.goukeikyuyo.kihongaku = datateigi.goukeikyuyo.kihongaku + datateigi.kyuyo.kihongaku
            datateigi.goukeikyuyo.zangyou = datateigi.goukeikyuyo.zangyou + datateigi.kyuyo.zangyou
            datateigi.goukeikyuyo.kyugitu = datateigi.goukeikyuyo.kyugitu + datateigi.kyuyo.kyugitu
            datateigi.goukeikyuyo.kaikin = datateigi.goukeikyuyo.kaikin + datateigi.kyuyo.kaikin
            datateigi.goukeikyuyo.juutaku = datateigi.goukeikyuyo.juutaku + datateigi.kyuyo.juutaku
            datateigi.goukeikyuyo.kazoku = datateigi.goukeikyuyo.kazoku + datateigi.kyuyo.kazoku
            datateigi.goukeikyuyo.sonota1 = datateigi.goukeikyuyo.sonota1 + datateigi.kyuyo.sonota1
            datateigi.goukeikyuyo.sonota2 = datateigi.goukeikyuyo.sonota2 + datateigi.kyuyo.sonota2
            datateigi.goukeikyuyo.tuukingaku = datateigi.goukeikyuyo.tuukingaku + datateigi.kyuyo.tuukingaku
            datateigi.goukeikyuyo.sougaku = datateigi.goukeikyuyo.sougaku + datateigi.kyuyo.sougaku
            datateigi.goukeikyuyo.hikazei0 = datateigi.goukeikyuyo.hikazei0 + datateigi.kyuyo.hikazei0
            datateigi.goukeikyuyo.kazei = datateigi.goukeikyuyo.kazei + datateigi.kyuyo.kazei
            datateigi.goukeikyuyo.kenpo = datateigi.goukeikyuyo.kenpo + datateigi.kyuyo.kenpo
            datateigi.goukeikyuyo.kaigo = datateigi.goukeikyuyo.kaigo + datateigi.kyuyo.kaigo
            datateigi.goukeikyuyo.kousei = datateigi.goukeikyuyo.kousei + datateigi.kyuyo.kousei
            datateigi.goukeikyuyo.koyou = datateigi.goukeikyuyo.koyou + datateigi.kyuyo.koyou
            datateigi.goukeikyuyo.shakei = datateigi.goukeikyuyo.shakei + datateigi.kyuyo.shakei
            datateigi.goukeikyuyo.genkazei = datateigi.goukeikyuyo.genkazei + datateigi.kyuyo.genkazei
            datateigi.goukeikyuyo.gensen = datateigi.goukeikyuyo.gensen + datateigi.kyuyo.gensen
            datateigi.goukeikyuyo.juumin = datateigi.goukeikyuyo.juumin + datateigi.kyuyo.juumin
            datateigi.goukeikyuyo.koujo1 = datateigi.goukeikyuyo.koujo1 + datateigi.kyuyo.koujo1
            datateigi.goukeikyuyo.koujo2 = datateigi.goukeikyuyo.koujo2 + datateigi.kyuyo.koujo2
            datateigi.goukeikyuyo.koujo3 = datateigi.goukeikyuyo.koujo3 + datateigi.kyuyo.koujo3
            datateigi.goukeikyuyo.koujokei = datateigi.goukeikyuyo.koujokei + datateigi.kyuyo.koujokei
            datateigi.goukeikyuyo.shikyugaku = datateigi.goukeikyuyo.shikyugaku + datateigi.kyuyo.shikyugaku
        Next namaecount
    End Sub
    ''' <summary>
    ''' Runs each time the month box gets focus. It reloads the base data, sets the preview start
    ''' back to the first name and changes the caption to a prompt.
    ''' </summary>
    Private Sub Textex1_GotFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex1.GotFocus
        datateigi.drvkakunin()
        'ファイルをよみだす
        Call datateigi.kaidatanyusen(1)
        datateigi.namaeno = 1
        Call nyusen.datanyusen(6)
        Label7.Text = "印刷　月"
    End Sub
    ''' <summary>
    ''' A month from 1 to 12 is accepted and copied into the three month fields, the name list is
    ''' reloaded, and the preview is redrawn from namaeno without paging. Any other value, including
    ''' an empty box that Val reads as 0, beeps and sets the month to 1 without reloading.
    ''' </summary>
    Private Sub Textex1_LostFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex1.LostFocus
        If Val(Textex1.Value) >= 1 And Val(Textex1.Value) <= 12 Then
            datateigi.keisantuki = Val(Textex1.Value)
            datateigi.genkeisantuki = "令和 " & datateigi.kaidata.nen & " 年 "
            Label7.Text = datateigi.genkeisantuki
            datateigi.dummytuki = datateigi.keisantuki
            datateigi.shikyutuki = datateigi.keisantuki
            Call namaefile.namaenyusen(11)
            Call namaefile.namaenyusen(12)
            Call hyousentaku(0)
        Else
            Beep()
            datateigi.keisantuki = 1
        End If
        ' If no names were found, focus jumps to the close button and the page boxes are skipped.
        If datateigi.namaemax <= 0 Then Button2.Focus()
    End Sub
    ''' <summary>
    ''' Enter moves on to the end-page box, and Left and Right page the preview by seven names.
    ''' </summary>
    Private Sub Textex2_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textex2.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Enter
                Textex3.Focus()
            Case System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Right
                hyousentaku(e.KeyCode)
        End Select
    End Sub
    ''' <summary>
    ''' Checks the start page. A page whose seven slots would go past namaemax beeps and is replaced
    ''' by namaemax \ 7 + 1. For example, with namaemax = 20, entering 5 gives 3. A start page of 0
    ''' sends focus to the close button.
    ''' </summary>
    Private Sub Textex2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex2.LostFocus

        If Val(Textex2.Value) * 7 > datateigi.namaemax Then
            Beep()
            Textex2.Text = Str(datateigi.namaemax \ 7 + 1)
        End If
        datateigi.shano1 = Val(Textex2.Value)
        'データがない場合はボタンへ
        If datateigi.shano1 = 0 Then Button2.Focus()

    End Sub
    Private Sub Textex3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textex3.KeyDown
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Enter
                Button1.Focus()
            Case System.Windows.Forms.Keys.Left, System.Windows.Forms.Keys.Right
                hyousentaku(e.KeyCode)
        End Select
    End Sub
    ''' <summary>
    ''' Checks the end page like the start page, then raises it to the start page if it was lower,
    ''' so shano2 is never below shano1.
    ''' </summary>
    Private Sub Textex3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex3.LostFocus
        If Val(Textex3.Value) * 7 > datateigi.namaemax Then
            Beep()
            Textex3.Text = Str(datateigi.namaemax \ 7 + 1)
        End If
        If datateigi.shano1 > Val(Textex3.Value) Then Textex3.Text = Str(datateigi.shano1)

        datateigi.shano2 = Textex3.Value
        ' This is the first name on the start page. For example, page 3 gives 3 * 7 - 6 = 15.
        ' Button1 sets it the same way again before each printout.
        datateigi.shainbangou = datateigi.shano1 * 7 - 6

    End Sub
    ''' <summary>
    ''' Prints one page. PrintPage runs again while HasMorePages is True, and it continues from the
    ''' shared counter shainbangou. Each page draws the frame, then up to seven employees into
    ''' columns 1 to 7. When the names run out on a page that is not full, it adds the totals column
    ''' after them and ends. For example, with namaemax = 14 and pages 1 to 2, the first two pages
    ''' are full, and a third page holds only the totals in column 1. With namaemax = 20 and end
    ''' page 1, printing stops after names 1 to 7 and no totals are printed.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage1(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage
        Dim rownum As Integer
        Dim g As Graphics
        Dim fontsize As Integer
        Dim vaitetu As Boolean
        Dim lm As Single
        Dim tm As Single
        Dim row As Single
        Dim shikatu As Integer
        Dim vbold As Integer
        Dim vitalic As Integer
        Dim senhaba As Single
        Dim sfont As Font
        Dim sdrawformat As New StringFormat()
        Dim spen As Pen
        Dim sbrush As SolidBrush
        row = 0
        g = e.Graphics
        senhaba = 0.2
        ' The pen, brush, font and StringFormat are created again on every page and disposed at
        ' the end of it.
        spen = New Pen(Color.Black, senhaba)
        sbrush = New SolidBrush(Color.Green)
        fontsize = 10
        sfont = New Font("ＭＳ Ｐ明朝", fontsize, FontStyle.Regular)
        vbold = 0
        vitalic = 0
        shikatu = 0
        ' kihonsettei is called with the page graphics before any drawing, and lm and tm are then
        ' passed to every draw call.
        Call CsmDocument1.kihonsettei(lm, tm, g)
        Call CsmDocument1.setfont(sfont, fontsize, vbold, vitalic, shikatu)
        'ページをカウントする
        rownum = 1
        With CsmDocument1
            Call hyoujiwaku(row, lm, tm, sfont, sdrawformat, spen, sbrush, g)
            Do
                ' namaemax + 1 marks the end of the list. The loop goes on only while names remain
                ' and fewer than seven have been drawn, and each name is loaded into kojindata and
                ' kyuyo before hyoujidata reads them.
                If datateigi.shainbangou <> datateigi.namaemax + 1 Then
                    datateigi.sentakushano = datateigi.namae(datateigi.shainbangou).shano
                    '所属＝0人員＝１他全て＝2
                    Call namaefile.namaenyusen(2)
                    Call nyusen.datanyusen(9)
                    row = row + 1
                    datateigi.shainbangou = datateigi.shainbangou + 1
                    Call hyoujidata(row, lm, tm, sfont, sdrawformat, g)
                    If row = 7 Then Exit Do
                    If datateigi.shainbangou <> datateigi.namaemax + 1 Then Continue Do
                End If
                Exit Do
            Loop
            rownum = rownum + 1
            ' A page with 1 to 6 names that reached the end has room for the totals in the next
            ' column. goukei must run before kyuyo is replaced, because goukei itself reloads
            ' kyuyo for each employee.
            If row >= 1 And row < 7 And datateigi.shainbangou = datateigi.namaemax + 1 Then
                Call goukei()
                datateigi.kyuyo = datateigi.goukeikyuyo
                Call hyoujigoukei(row + 1, lm, tm, sfont, sdrawformat, g)
                '次のページにはいかない設定
                e.HasMorePages = False
            ElseIf row = 0 And datateigi.shainbangou = datateigi.namaemax + 1 Then
                ' This case is a page that starts already past the last name, after a full final
                ' page; the totals alone go into column 1.
                Call goukei()
                datateigi.kyuyo = datateigi.goukeikyuyo
                Call hyoujigoukei(row + 1, lm, tm, sfont, sdrawformat, g)
                e.HasMorePages = False
            Else
                ' A full sheet with names still left, or a full sheet ending exactly on the last
                ' name, asks for one more page unless the end page has been printed; after the last
                ' name it always does. The totals are handled when that page is printed.
                row = 0
                'ページの数を調整するために一ページの数を＋＋する。
                e.HasMorePages = (datateigi.shainbangou <= datateigi.shano2 * 7 Or datateigi.shainbangou = datateigi.namaemax + 1)
            End If
        End With
        sdrawformat.Dispose()
        spen.Dispose()
        sbrush.Dispose()
        sfont.Dispose()
    End Sub
End Class
