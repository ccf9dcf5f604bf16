' A payslip printing form: on load it quits if another process with the same name is already
' running, then maximizes itself and rescales its controls through kakudai. The user enters a
' month in Textex1, which loads the name list; Textex2 and Textex3 then take a start and end
' number, and left/right arrows in either box page through the names ten at a time. Button1 sets
' shainbangou to shano1 and prints CsmDocument1. Its PrintPage handler loads each numbered record
' into shared state and draws it through hyoujiwaku (grid and headings), then hyoujidata
' (amounts), two slips per sheet. Month, range, paging position and all record data live in shared
' fields that these handlers read and write.
Imports NorraNex

Public Class frmmeipr
    Private Sub frmmeipr_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim aryPs() As Process
        Dim strModule As String

        ' GetProcessesByName includes the current process, so UBound above 0 means at least two
        ' processes share this name. With one instance running the array has one entry, UBound is
        ' 0 and loading goes on; otherwise End stops the whole application.
        strModule = Process.GetCurrentProcess.ProcessName
        aryPs = Process.GetProcessesByName(strModule)

        If UBound(aryPs) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If

        ' The client size is captured before and after maximizing, and kakudai gets both pairs, so
        ' these reads must stay on either side of the WindowState change.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized

        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width

        ' Height and Width are set from the client size measured while maximized, not from the
        ' outer window size.
        Me.Height = goheight
        Me.Width = gowidth

        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

        ' The era-year label is fixed text and does not change with the data.
        Label7.Text = "令和 7 年"

    End Sub
    ''' <summary>
    ''' Fills the ten name labels with entries a through a+9 of namae, blanking any label past
    ''' namaemax. With a = 11 and namaemax = 15, labels 1 to 5 show entries 11 to 15 and labels 6 to
    ''' 10 are emptied.
    ''' </summary>
    Private Sub namaehyouji(ByVal a As Integer)
        Dim no As String
        Dim i As Integer

        For i = 1 To 10

            If i + a - 1 > namaemax Then
                no = ""
            Else
                ' Str puts a leading space before a positive number, so the text reads like " 11."
                ' followed by the name.
                no = Str(i + a - 1) & "." & namae(i + a - 1).shanamae
            End If
            Select Case i
                Case 1
                    lblnamae1.Text = no
                Case 2
                    lblnamae2.Text = no
                Case 3
                    lblnamae3.Text = no
                Case 4
                    lblnamae4.Text = no
                Case 5
                    lblnamae5.Text = no
                Case 6
                    lblnamae6.Text = no
                Case 7
                    lblnamae7.Text = no
                Case 8
                    lblnamae8.Text = no
                Case 9
                    lblnamae9.Text = no
                Case 10
                    lblnamae10.Text = no
            End Select
        Next
    End Sub

    Private Sub Textex2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex2.GotFocus


    End Sub

    ''' <summary>
    ''' Enter moves on to the end-number box. Left and right step namaeno by ten within bounds; with
    ''' namaeno 1 and namaemax 25, Right gives 11, then 21, then beeps because 31 is past 25.
    ''' </summary>
    Private Sub Textex2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textex2.KeyDown

        Select Case e.KeyCode
            Case Keys.Return
                Textex3.Focus()
            Case Keys.Left, Keys.Right
                Select Case e.KeyCode
                    Case Keys.Right  '右カーソルボタン を押した時
                        If namaeno + 10 <= namaemax Then
                            namaeno = namaeno + 10
                        Else
                            Beep()
                        End If
                    Case Keys.Left  '左カーソルボタン を押した時
                        If namaeno - 10 >= 0 Then
                            namaeno = namaeno - 10
                        Else
                            Beep()
                        End If
                End Select
                ' The list is redrawn even after a beep, so an out-of-range key just repaints the
                ' same ten names.
                namaehyouji(namaeno)
        End Select

    End Sub

    ''' <summary>
    ''' Draws the fixed grid and text of one slip, with row shifting every y coordinate; PrintPage
    ''' passes 0 for the upper slip and 150 for the lower. x adds -1 to the y of the boxes and lines
    ''' but not to the text. kuchi and warifont are never set here, so every call gets 0.
    ''' </summary>
    Private Sub hyoujiwaku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)
        Dim strSy As String
        Dim warifont As Integer
        Dim hyo As String = ""
        Dim kuchi As Integer
        Dim retu As Single
        Dim senx As Single
        Dim sen As Single
        Dim gstrat As Single
        Dim gbr As Single = 0
        Dim x As Single = -1
        Dim i As Single
        Dim ik As Single
        Dim j As Single
        Dim k As Single


        ' The outer box spans 10 to 200 across and 10 to 135 down. The inner box from 30 to 105
        ' holds five bands of amounts.
        With CsmDocument1

            '枠線
            .hyouRectangle(10, 10 + row + x, 200, 135 + row + x, kuchi, warifont, lm, tm, spen, sbrush, g)
            '氏名以下
            .hyouRectangle(20, 30 + row + x, 195, 105 + row + x, kuchi, warifont, lm, tm, spen, sbrush, g)
            ' The two loops give lines at 45, 60, 75, 90 and at 35, 50, 65, 80, 95. Each 15-high
            ' band thus has a 5-high heading strip on top, where the labels at 31+ssy*15 fall, and
            ' a 10-high value area, where hyoujidata draws at 38, 53, 68, 83, 98.
            For i = 1 To 4
                sen = 30 + i * 15 + row
                .hyouLine(20, sen + x, 195, sen + x, kuchi, warifont, lm, tm, spen, sbrush, g)
            Next
            For i = 1 To 5
                sen = 20 + i * 15 + row
                .hyouLine(20, sen + x, 195, sen + x, kuchi, warifont, lm, tm, spen, sbrush, g)
            Next
            ' Vertical lines at 55, 90, 125 and 160 split the band into five 35-wide columns.
            ' Heading text starts 5 in from each column's left edge, and hyoujidata's amounts sit
            ' at x 50, 85, 120, 155, 190, 5 in from each right edge.
            For j = 1 To 4
                senx = 20 + j * 35
                .hyouLine(senx, 30 + row + x, senx, 105 + row + x, kuchi, warifont, lm, tm, spen, sbrush, g)
            Next

            ' The lower box from 110 to 130, with lines at 115, 120 and 125, gives four 5-high
            ' strips: headings in the first and third, values at 116 and 126 in the second and
            ' fourth.
            .hyouRectangle(20, 110 + row + x, 195, 130 + row + x, kuchi, warifont, lm, tm, spen, sbrush, g)

            For k = 1 To 3
                sen = 110 + k * 5 + row
                .hyouLine(20, sen + x, 195, sen + x, kuchi, warifont, lm, tm, spen, sbrush, g)
            Next

            .setfont(sfont, 9, 0, 0, 0)
            Dim ss As Single = 0
            Dim ssy As Single = 0
            ' Maps k = 0 to 24 onto a 5 by 5 grid, with ss resetting every fifth item and ssy
            ' moving down a band. k = 7 gives ss 2 and ssy 1, so kyuyoteate(8) is drawn at x 95, y
            ' 46+row.
            For k = 0 To 24
                If k Mod 5 = 0 And k <> 0 Then
                    ss = 0
                    ssy = ssy + 1
                End If
                .hyoujitext(25 + ss * 35, 31 + ssy * 15 + row, kyuyoteate(k + 1), kuchi, lm, tm, sfont, sdrawformat, 0, g)
                ss = ss + 1
            Next

            .setfont(sfont, 9, 1, 0, 0)
            .hyoujitext(20, 106 + row, "商号：" & kaidata.shogo, kuchi, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 12, 1, 0, 0)
            ' keisantuki, the month entered in Textex1, sets the title month. Str gives it a
            ' leading space.
            .hyoujitext(60, 15 + row, "令和 " & kaidata.nen & "年" & Str(keisantuki) & " 月分　給 料 明 細 書 ", kuchi, lm, tm, sfont, sdrawformat, 0, g)

            hyo = Str(kojindata.shacode)
            .setfont(sfont, 10, 1, 0, 0)

            .hyoujitext(20, 12 + row, "（" & hyo & "）", kuchi, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(20, 23 + row, "氏名： " & Trim(kojindata.shanamae) & "    様  ", kuchi, lm, tm, sfont, sdrawformat, 0, g)
            ' shikyuhi is read by position: characters 1-2 follow the era text as the year, 3-4
            ' are the month and 5-6 the day. With "070625" it prints year 07, month 06, day 25.
            ' genshikyutuki is a shared field and keeps this value after the slip is drawn.
            genshikyutuki = "令和 " & Mid(kyuyo.shikyuhi, 1, 2) & " 年"
            hyo = "支給日　" & genshikyutuki & Mid(kyuyo.shikyuhi, 3, 2) & "月" & Mid(kyuyo.shikyuhi, 5, 2) & "日"
            .hyoujitext(150, 23 + row, hyo, kuchi, lm, tm, sfont, sdrawformat, 0, g)

            ' The rate line prints only when all three tests hold. The month comes from
            ' shikyuhi, but the shahodata index uses keisantuki. With keisantuki 6 and shahoku 4
            ' it reads shahodata(3).
            If Val(Mid(kyuyo.shikyuhi, 3, 2)) - kaidata.shahoku + 1 >= 4 And
              kaidata.shahoku <> 0 And
                kojindata.shashahoku <> 2 Then
                ' The first test needs the shikyuhi month to be at least shahoku + 3. With shahoku
                ' 4, month 07 or later passes, and 06 gives 3 and skips the line.
                hyo = "厚生年金保険料率" & Str(shahodata(keisantuki - kaidata.shahoku + 1).kouseiritu) & "/1000" &
                      "/2" & "健康保険料率" & Str(shahodata(keisantuki - kaidata.shahoku + 1).kenporitu) & "/1000" &
                      "/ 2" &
                      "介護保険料率" & Str(shahodata(keisantuki - kaidata.shahoku + 1).kaigoritu) & "/1000" & "/2"

                ' Drawn at 131+row, below the lower box (ends at 130) but inside the outer box
                ' (ends at 135).
                .hyoujitext(20, 131 + row, hyo, kuchi, lm, tm, sfont, sdrawformat, 0, g)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Draws one slip's amounts into the grid hyoujiwaku drew at the same row. Each x and y here
    ''' must match that routine's column and strip positions, or values land on lines or in the
    ''' wrong cell. All input comes from the shared kyuyo, kojindata and gznyusen records.
    ''' </summary>
    Private Sub hyoujidata(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)
        Dim warifont As Integer
        Dim s As String
        Dim kuhi As Integer
        Dim jikekensuu As Integer = 0
        Dim jikekensuu100 As Integer = 0
        Dim sa As Integer = 0
        Dim kuchi As Integer
        Dim retu As Integer
        With CsmDocument1

            .setsuumoji(1, sdrawformat)
            .setfont(sfont, 10, 0, 0, 0)
            warifont = 0
            '基本給与
            .hyoujinum(50, 38 + row, kyuyo.kihongaku, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '残業
            .hyoujinum(85, 38 + row, kyuyo.zangyou, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '休日
            .hyoujinum(120, 38 + row, kyuyo.kyugitu, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '皆勤
            .hyoujinum(155, 38 + row, kyuyo.kaikin, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '住宅
            .hyoujinum(190, 38 + row, kyuyo.juutaku, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)

            '家族
            .hyoujinum(50, 53 + row, kyuyo.kazoku, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            'その他1
            .hyoujinum(85, 53 + row, kyuyo.sonota1, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            'その他２
            .hyoujinum(120, 53 + row, kyuyo.sonota2, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '通勤費
            .hyoujinum(155, 53 + row, kyuyo.tuukingaku, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '総額
            .hyoujinum(190, 53 + row, kyuyo.sougaku, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)

            '非課税
            .hyoujinum(50, 68 + row, kyuyo.hikazei0, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '課税額
            .hyoujinum(85, 68 + row, kyuyo.kazei, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '健康
            .hyoujinum(120, 68 + row, kyuyo.kenpo + kyuyo.kaigo, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '厚生
            .hyoujinum(155, 68 + row, kyuyo.kousei, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '雇用
            .hyoujinum(190, 68 + row, kyuyo.koyou, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '社会保険料計

            .hyoujinum(50, 83 + row, kyuyo.shakei, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '源泉課税
            .hyoujinum(85, 83 + row, kyuyo.genkazei, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '扶養
            .hyoujinum(120, 83 + row, kyuyo.huyou, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '源泉税
            .hyoujinum(155, 83 + row, kyuyo.gensen, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '住民税
            .hyoujinum(190, 83 + row, kyuyo.juumin, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '控除その他1
            .hyoujinum(50, 98 + row, kyuyo.koujo1, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '控除その他2
            .hyoujinum(85, 98 + row, kyuyo.koujo2, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '控除その他3
            .hyoujinum(120, 98 + row, kyuyo.koujo3, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '控除計
            .hyoujinum(155, 98 + row, kyuyo.koujokei, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            '支給額
            .hyoujinum(190, 98 + row, kyuyo.shikyugaku, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)

            ' The lower box's headings depend on kojindata.shakyuku being 1, 2 or 3. Any other
            ' value draws none of them, yet the values below are still drawn. Cases 2 and 3 draw
            ' empty text where a heading is unused.
            .setfont(sfont, 9, 0, 0, 0)
            Select Case kojindata.shakyuku
                Case 1
                    .hyoujitext(25, 111 + row, "勤務日数", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(50, 111 + row, "基本給与", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(70, 111 + row, "欠勤日数", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(90, 111 + row, "欠勤単価", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(110, 111 + row, "欠勤控除", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(130, 111 + row, "残業時間", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(150, 111 + row, "残業単価", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(25, 121 + row, "休日時間", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(60, 121 + row, "休日単価", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(80, 121 + row, "遅刻日数", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(97, 121 + row, "有給取得日数", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(120, 121 + row, "有給残日数", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(145, 121 + row, "介護保険料", kuhi, lm, tm, sfont, sdrawformat, 0, g)

                Case 2 '月額制
                    .hyoujitext(25, 111 + row, "出勤日数", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(50, 111 + row, "日給単価", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(70, 111 + row, "", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(90, 111 + row, "", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(110, 111 + row, "", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(130, 111 + row, "残業時間", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(150, 111 + row, "残業単価", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(25, 121 + row, "休日時間", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(60, 121 + row, "休日単価", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(80, 121 + row, "遅刻日数", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(97, 121 + row, "有給取得日数", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(120, 121 + row, "有給残日数", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(145, 121 + row, "介護保険料", kuhi, lm, tm, sfont, sdrawformat, 0, g)


                Case 3 '時間給制
                    .hyoujitext(25, 111 + row, "勤務日数", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(50, 111 + row, "", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(70, 111 + row, "出勤時間", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(90, 111 + row, "出勤単価", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(110, 111 + row, "", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(130, 111 + row, "", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(150, 111 + row, "", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(25, 121 + row, "", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(60, 121 + row, "", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(80, 121 + row, "遅刻時間", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(97, 121 + row, "有給取得時間", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(120, 121 + row, "有給残時間", kuhi, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(145, 121 + row, "", kuhi, lm, tm, sfont, sdrawformat, 0, g)

            End Select

            ' kinmuhi is drawn under the first lower heading for every shakyuku. The basic amount
            ' goes next to it only for shakyuku 1.
            Dim inum As Int64 = kyuyo.kinmuhi
            .hyoujinum(35, 116 + row, inum, warifont, 3, lm, tm, sfont, sdrawformat, 0, g)

            Select Case kojindata.shakyuku


                Case 1
                    inum = kyuyo.kihongaku
                    .hyoujinum(63, 116 + row, inum, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
            End Select



            ' Builds hours:minutes from jikesuu and jikehun. Zero minutes becomes "00", but other
            ' minutes are trimmed with no padding: 3 and 0 give "3:00", 3 and 5 give "3:5".
            ' Nothing is drawn unless the two add to at least 1.
            If kyuyo.jikesuu + kyuyo.jikehun >= 1 Then
                If kyuyo.jikehun = 0 Then
                    s = "00"
                Else
                    s = Str(kyuyo.jikehun)
                End If
                s = Trim(Str(kyuyo.jikesuu)) & ":" & Trim(s)
                .hyoujitext(72, 116 + row, s, warifont, lm, tm, sfont, sdrawformat, 0, g)
                Dim tanka As Int64 = kyuyo.jikehitanka
                .hyoujinum(102, 116 + row, tanka, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
                ' ketukoujo is added only for shakyuku 1 here.
                If kojindata.shakyuku = 1 Then
                    inum = kyuyo.ketukoujo
                    .hyoujinum(122, 116 + row, inum, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
                End If

            End If
            ' Same test as the block above and drawn at the same positions. This block draws
            ' ketukoujo whatever shakyuku is.
            If kyuyo.jikesuu + kyuyo.jikehun >= 1 Then
                If kyuyo.jikehun = 0 Then
                    s = "00"
                Else
                    s = Str(kyuyo.jikehun)
                End If
                s = Trim(Str(kyuyo.jikesuu)) & ":" & Trim(s)
                .hyoujitext(72, 116 + row, s, warifont, lm, tm, sfont, sdrawformat, 0, g)
                inum = kyuyo.jikehitanka
                .hyoujinum(102, 116 + row, inum, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
                inum = kyuyo.ketukoujo
                .hyoujinum(122, 116 + row, inum, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)

            End If
            ' zanji and zanhun are strings read through Val. Minutes of 0 or blank are written
            ' back into kyuyo.zanhun as "00", so the shared record changes: "2" and "" print as
            ' "2:00".
            If Val(kyuyo.zanji) >= 1 Or Val(kyuyo.zanhun) >= 1 Then
                If Val(Trim(kyuyo.zanhun)) <= 0 Then
                    kyuyo.zanhun = "00"
                End If
                s = Trim(kyuyo.zanji) & ":" & Trim(kyuyo.zanhun)
                .hyoujitext(135, 116 + row, s, warifont, lm, tm, sfont, sdrawformat, 0, g)
            End If

            ' zantanka is drawn whether or not any overtime time was printed.
            inum = kyuyo.zantanka
            .hyoujinum(163, 116 + row, inum, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)

            s = ""

            ' kyuhi holds hours times 100 plus minutes: 1230 gives retu 12 and jikekensuu 30. Str
            ' adds leading spaces, so the text is " 12: 30", and 1205 gives " 12: 5". Below 1, s
            ' stays empty and an empty string is drawn.
            If kyuyo.kyuhi >= 1 Then
                kuchi = 0
                retu = 0
                sa = 0
                jikekensuu = 0
                jikekensuu100 = 0
                kuchi = Val(kyuyo.kyuhi)
                retu = Val(kyuyo.kyuhi) \ 100
                jikekensuu100 = Val(retu) * 100
                jikekensuu = kuchi - jikekensuu100
                s = Str(retu) & ":" & Str(jikekensuu)
            End If

            ' These positions fall in the last value strip, under the second row of lower
            ' headings.
            .hyoujitext(28, 126 + row, s, warifont, lm, tm, sfont, sdrawformat, 0, g)
            Dim tannka As Int64 = kyuyo.kyutanka
            .hyoujinum(73, 126 + row, tannka, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(90, 126 + row, kyuyo.tikoku, warifont, 3, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(110, 126 + row, kyuyo.yukyuhi, warifont, 3, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujinum(130, 126 + row, kyuyo.yukyuzan, warifont, 3, lm, tm, sfont, sdrawformat, 0, g)

            inum = kyuyo.kaigo
            .hyoujinum(160, 126 + row, inum, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)

            ' Only when cdnen is 6, nyukakunin is 1 and toukoujo is at least 1 does this line go
            ' into the gap at 106. It starts at x 70, right of the text hyoujiwaku draws at x 20.
            ' The fixed text leaves blank space where the amount is then drawn at 108.
            If cdnen = 6 Then
                If gznyusen.teigengaku.nyukakunin = 1 And gznyusen.teigengaku.toukoujo >= 1 Then

                    .hyoujitext(70, 106 + row, "☆☆ 定額減税　              　円 ☆☆", warifont, lm, tm, sfont, sdrawformat, 0, g)

                    Dim zz As Int64 = gznyusen.teigengaku.toukoujo
                    .hyoujinum(108, 106 + row, zz, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)
                    ' A zero remainder is part of the fixed text. Any other remainder is drawn as
                    ' a number at 145 inside the blank space of the second text.
                    If gznyusen.teigengaku.touzanteigen = 0 Then
                        .hyoujitext(125, 106 + row, "残額           0 円", warifont, lm, tm, sfont, sdrawformat, 0, g)
                    Else
                        .hyoujitext(125, 106 + row, "残額           　円", warifont, lm, tm, sfont, sdrawformat, 0, g)
                        Dim tg As Int64 = gznyusen.teigengaku.touzanteigen
                        .hyoujinum(145, 106 + row, tg, warifont, 12, lm, tm, sfont, sdrawformat, 0, g)

                    End If

                End If
            End If

        End With
    End Sub


    ''' <summary>
    ''' Draws up to two slips per call and keeps HasMorePages true until shano2 (or a later slip) has been drawn.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage
        ' Pen, brush, font and format are created on every page and disposed at the end of the
        ' handler.
        Dim g As Graphics = e.Graphics

        Dim sdrawformat As New StringFormat
        Dim lm As Single
        Dim tm As Single
        Dim spen As New Pen(Color.Black, 0.2)
        Dim sbrush As New SolidBrush(Color.Green)
        Dim ssize As Integer = 10
        Dim sfont As New Font("ＭＳ Ｐ明朝", ssize, FontStyle.Regular)
        Dim intrevision As Single
        Dim sbold As Integer = 0
        Dim sitalic As Integer = 0
        Dim sunderline As Integer = 0

        ' kihonsettei runs before any drawing, and the lm and tm given to it are then passed to
        ' every drawing call on this page.
        CsmDocument1.kihonsettei(lm, tm, g)

        CsmDocument1.setfont(sfont, ssize, sbold, sitalic, sunderline)

        ' row is local, so each page starts with the upper slip whatever happened on the previous
        ' page.
        Dim row As Single = 0
        With CsmDocument1
            .DefaultPageSettings.Landscape = False
            ' datanyusen(10) runs once per page. The loads inside the loop run once per slip.
            datanyusen(10)
            Do

                ' sentakushano, and kojindata.shano when cdnen is 6, come from the name entry at
                ' shainbangou before any load runs. Changing this order would load data for the
                ' wrong entry.
                sentakushano = namae(shainbangou).shano
                If cdnen = 6 Then
                    kojindata.shano = namae(shainbangou).shano
                    gznyusen.gzdatanyusen(2)
                    gznyusen.gzdatanyusen(9)
                End If


                ' hyoujiwaku and hyoujidata read only shared records, so every load for this slip
                ' must finish before they run.
                namaenyusen(2)
                datanyusen(9)

                datanyusen(37)

                ' The grid is drawn first and the amounts after it, on the same row.
                hyoujiwaku(row, lm, tm, sfont, sdrawformat, spen, sbrush, g)
                hyoujidata(row, lm, tm, sfont, sdrawformat, g)

                ' At row 0 the upper slip is drawn and at 150 the lower one, alternating slip by
                ' slip.
                If row = 0 Then
                    row = 150
                Else
                    row = 0
                End If
                ' Two slips go on each sheet. The loop stops after the second slip counted from
                ' shano1, or at or past shano2. With shano1=3 and shano2=7 the pages hold 3-4, 5-6 and 7.
                If (shainbangou - shano1 + 1) Mod 2 = 0 Or shainbangou >= shano2 Then
                    Exit Do
                End If
                shainbangou = shainbangou + 1
            Loop


            ' Reaching or passing shano2 ends the job, so a shano1 above shano2 prints shano1 alone.
            ' At the end shainbangou goes back to shano1. Otherwise it moves past the last slip
            ' drawn, ready for the next page.
            If shainbangou >= shano2 Then
                shainbangou = shano1
                e.HasMorePages = False
            Else
                shainbangou = shainbangou + 1
                e.HasMorePages = True
            End If
        End With

        ' These objects were created in this handler and are used by nothing after it, so they are
        ' disposed before it returns.
        sdrawformat.Dispose()
        spen.Dispose()
        sbrush.Dispose()
        sfont.Dispose()

    End Sub

    ''' <summary>
    ''' shainbangou is reset to shano1 before printing, since PrintPage advances it and leaves it
    ''' wherever the last job stopped. Print raises PrintPage again for as long as HasMorePages is
    ''' set true.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CsmDocument1.DefaultPageSettings.Landscape = False
        shainbangou = shano1
        ' A new PrinterSettings is set before the dialog opens, so it starts from default settings
        ' and not the last job's choice.
        PrintDialog1.PrinterSettings = New Printing.PrinterSettings
        Dim dlgResult As DialogResult = PrintDialog1.ShowDialog
        If dlgResult = DialogResult.OK Then
            CsmDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            CsmDocument1.Print()
        End If
        ' Focus goes to the close button whether the dialog was confirmed or cancelled.
        Button2.Focus()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Each time the month box gets focus, drvkakunin, kaidatanyusen(1) and datanyusen(6) run
    ''' again. namaeno is reset to 1, so name paging starts from the top.
    ''' </summary>
    Private Sub Textex1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex1.GotFocus
        drvkakunin()
        kaidatanyusen(1)
        datanyusen(6)
        namaeno = 1

    End Sub
    ''' <summary>
    ''' A month of 1 to 12 goes into three shared month fields. The names are then reloaded with
    ''' namaenyusen(7) and the first ten shown. Any other value beeps and sets only keisantuki to 1,
    ''' so the names are not reloaded and dummytuki and shikyutuki keep their old values.
    ''' </summary>
    Private Sub Textex1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex1.LostFocus
        If Val(Textex1.Value) >= 1 And Val(Textex1.Value) <= 12 Then
            keisantuki = Textex1.Value
            dummytuki = keisantuki
            shikyutuki = keisantuki
            namaenyusen(7)
            namaehyouji(1)
        Else
            Beep()
            keisantuki = 1
        End If
        ' This check also runs after invalid input, against whatever namaemax already holds. With
        ' no names, focus jumps to the close button.
        If namaemax <= 0 Then
            Button2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' A start number above namaemax beeps and the box text is replaced with Str(namaemax). shano1
    ''' is then read from Value, and 0 sends focus to the close button.
    ''' </summary>
    Private Sub Textex2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex2.LostFocus
        If Val(Textex2.Value) > namaemax Then
            Beep()
            Textex2.Text = Str(namaemax)
        End If

        shano1 = Val(Textex2.Value)
        If shano1 = 0 Then
            Button2.Focus()
        End If
    End Sub

    Private Sub Textex2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex2.TextChanged

    End Sub

    ''' <summary>
    ''' Same paging as the start box, except Enter moves focus to the print button.
    ''' </summary>
    Private Sub Textex3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textex3.KeyDown
        Select Case e.KeyCode
            Case Keys.Return
                Button1.Focus()
            Case Keys.Left, Keys.Right
                Select Case e.KeyCode
                    Case Keys.Right  '右カーソルボタン を押した時
                        If namaeno + 10 <= namaemax Then
                            namaeno = namaeno + 10
                        Else
                            Beep()
                        End If
                    Case Keys.Left  '左カーソルボタン を押した時
                        If namaeno - 10 >= 0 Then
                            namaeno = namaeno - 10
                        Else
                            Beep()
                        End If
                End Select
                namaehyouji(namaeno)
        End Select
    End Sub

    ''' <summary>
    ''' The end number is limited first to namaemax and then to no less than shano1. With shano1 5
    ''' and 3 typed, the text becomes " 5", with Str's leading space.
    ''' </summary>
    Private Sub Textex3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex3.LostFocus
        If Val(Textex3.Value) > namaemax Then
            Beep()
            Textex3.Text = Str(namaemax)
        End If

        If shano1 > Val(Textex3.Value) Then
            Textex3.Text = Str(shano1)
        End If
        ' A start number typed again afterwards can still exceed shano2; the print then ends
        ' after shano1.
        shano2 = Val(Textex3.Value)
    End Sub

    Private Sub Textex3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex3.TextChanged

    End Sub

    Private Sub Textex1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex1.TextChanged

    End Sub
End Class
