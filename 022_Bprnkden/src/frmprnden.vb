' Prepares and prints the payroll voucher. When the month field gets focus, data is reloaded and
' the on-screen voucher rows are blanked; when it loses focus, the chosen month is stored in
' keisantuki and denkei then okikae run. The year, month and day fields each copy their value into
' dennen, dentuki and denhi when they lose focus. hyoujidatatoku reads those shared values, along
' with kaidata, kyudentoutal, kyudenkamoku, kyuyoteate and goukeikyuyo, to draw the voucher
' through CsmDocument1: debit rows on the left and credit rows on the right, with the totals on
' the row after the longer side. On load the form ends the program if another process of the same
' name is running, then maximizes itself and passes the old and new sizes to kakudai.
Option Strict Off
Option Explicit On

Imports System.Drawing.Printing

Partial Public Class frmprnden
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs each time the month field gets focus, so the three calls below repeat and the entry
    ''' boxes are reset whenever the user returns to this field.
    ''' </summary>
    Private Sub dentukinyu_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dentukinyu.GotFocus

        drvkakunin()

        kaidatanyusen(1)

        nyusen.datanyusen(6)    '転記

        ' kaidata.nen is read only after the three calls above; the label puts it between the era
        ' name and the year mark, so a year of 5 gives 令和 5 年.
        Label2.Text = "令和 " & kaidata.nen & " 年"

        ' For rows 0 through 10, the amount boxes become "0" and the code, account and description
        ' boxes become empty.
        karikingaku0.Text = "0"
        karicode0.Text = ""
        karikamoku0.Text = ""
        karitekiyou0.Text = ""
        kasikingaku0.Text = "0"
        kasicode0.Text = ""
        kasikamoku0.Text = ""
        kasitekiyou0.Text = ""
        karikingaku1.Text = "0"
        karicode1.Text = ""
        karikamoku1.Text = ""
        karitekiyou1.Text = ""
        kasikingaku1.Text = "0"
        kasicode1.Text = ""
        kasikamoku1.Text = ""
        kasitekiyou1.Text = ""
        karikingaku2.Text = "0"
        karicode2.Text = ""
        karikamoku2.Text = ""
        karitekiyou2.Text = ""
        kasikingaku2.Text = "0"
        kasicode2.Text = ""
        kasikamoku2.Text = ""
        kasitekiyou2.Text = ""
        karikingaku3.Text = "0"
        karicode3.Text = ""
        karikamoku3.Text = ""
        karitekiyou3.Text = ""
        kasikingaku3.Text = "0"
        kasicode3.Text = ""
        kasikamoku3.Text = ""
        kasitekiyou3.Text = ""
        karikingaku4.Text = "0"
        karicode4.Text = ""
        karikamoku4.Text = ""
        karitekiyou4.Text = ""
        kasikingaku4.Text = "0"
        kasicode4.Text = ""
        kasikamoku4.Text = ""
        kasitekiyou4.Text = ""
        karikingaku5.Text = "0"
        karicode5.Text = ""
        karikamoku5.Text = ""
        karitekiyou5.Text = ""
        kasikingaku5.Text = "0"
        kasicode5.Text = ""
        kasikamoku5.Text = ""
        kasitekiyou5.Text = ""
        karikingaku6.Text = "0"
        karicode6.Text = ""
        karikamoku6.Text = ""
        karitekiyou6.Text = ""
        kasikingaku6.Text = "0"
        kasicode6.Text = ""
        kasikamoku6.Text = ""
        kasitekiyou6.Text = ""
        karikingaku7.Text = "0"
        karicode7.Text = ""
        karikamoku7.Text = ""
        karitekiyou7.Text = ""
        kasikingaku7.Text = "0"
        kasicode7.Text = ""
        kasikamoku7.Text = ""
        kasitekiyou7.Text = ""
        karikingaku8.Text = "0"
        karicode8.Text = ""
        karikamoku8.Text = ""
        karitekiyou8.Text = ""
        kasikingaku8.Text = "0"
        kasicode8.Text = ""
        kasikamoku8.Text = ""
        kasitekiyou8.Text = ""
        karikingaku9.Text = "0"
        karicode9.Text = ""
        karikamoku9.Text = ""
        karitekiyou9.Text = ""
        kasikingaku9.Text = "0"
        kasicode9.Text = ""
        kasikamoku9.Text = ""
        kasitekiyou9.Text = ""
        karikingaku10.Text = "0"
        karicode10.Text = ""
        karikamoku10.Text = ""
        karitekiyou10.Text = ""
        kasikingaku10.Text = "0"
        kasicode10.Text = ""
        kasikamoku10.Text = ""
        kasitekiyou10.Text = ""
        ' Row 11 only has its two amount boxes reset; its code, account and description boxes keep
        ' what they held.
        karikingaku11.Text = "0"
        kasikingaku11.Text = "0"

    End Sub

    ''' <summary>
    ''' keisantuki is set before denkei and okikae are called, in that order; hyoujidatatoku also
    ''' reads it for the title and for the salary row's description.
    ''' </summary>
    Private Sub dentukinyu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dentukinyu.LostFocus

        keisantuki = CInt(dentukinyu.Value)

        denkei()
        okikae()

    End Sub


    Private Sub frmprnden_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '処理の重複禁止

        Dim duplicate As String = Process.GetCurrentProcess().ProcessName
        ' The returned list includes this process itself, so UBound is 0 when it runs alone and 1
        ' or more once another copy exists; in that case this new copy closes, and End stops it at
        ' once.
        Dim Ps As Process() = Process.GetProcessesByName(duplicate)
        If 0 < UBound(Ps) Then
            Me.Close()
            Me.Dispose()
            End

        End If
        '初期処理
        maeheight = Me.ClientSize.Height
        ' The client size is taken both before and after maximizing so that kakudai receives the
        ' old and the new width and height.
        maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth
        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)    ' 画面の広がった比率

    End Sub

    ''' <summary>
    ''' denhi, dentuki and dennen are printed later with Str, which puts a leading space before a
    ''' non-negative number, so the date line reads with spaces around each part.
    ''' </summary>
    Private Sub hinyu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles hinyu.LostFocus

        denhi = hinyu.Value

    End Sub

    ''' <summary>
    ''' Leaving the year field also sets Label6 to the era name shown beside it.
    ''' </summary>
    Private Sub nennyu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nennyu.LostFocus

        Label6.Text = "令和"
        dennen = nennyu.Value

    End Sub

    Private Sub tukinyu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tukinyu.LostFocus

        dentuki = tukinyu.Value

    End Sub

    ''' <summary>
    ''' Draws one voucher through CsmDocument1 at offsets lm and tm, passing x and kotei as 0 on
    ''' every call. The header sits at 30, and the data rows start at 40 and step by 10, so the nth
    ''' row on either side, counting from 0, is at 40 + n*10.
    ''' </summary>
    Private Sub hyoujidatatoku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, _
                           ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)

        Dim x As Integer = 0
        Dim i As Integer = 0
        Dim y As Double
        Dim row1 As Single
        Dim kotei As Integer = 0

        With CsmDocument1
            ' setsuumoji gets 1 before each number and is set back to 0 before the text that
            ' follows, so every text call runs with the 0 setting.
            .setsuumoji(0, sdrawformat)
            ' タイトル
            .hyoujitext(110, 15, "【　令和 " & Trim(kaidata.nen) & " 年 " & Trim(Str(keisantuki)) & " 月分 給 料 伝 票　】", x, lm, tm, sfont, sdrawformat, 0, g)
            ' 日付
            .hyoujitext(40, 20, "令和 " & Str(dennen) & " 年" & Str(dentuki) & "月" & Str(denhi) & "日", x, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(40, 30, "借方金額", x, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(80, 30, "借方科目", x, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(125, 30, "摘    要", x, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(180, 30, "貸方科目", x, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(220, 30, "貸方金額", x, lm, tm, sfont, sdrawformat, 0, g)

            Dim denline As Single = 0
            ' Only entries 1 through 197 whose kakunin is 1 become debit rows, in index order,
            ' each on the next free line; their description uses dummytuki, not keisantuki.
            For i = 1 To 197
                If kyudentoutal(i).kakunin = 1 Then
                    ' 借方金額
                    .setsuumoji(1, sdrawformat)
                    ' Debit amounts are drawn at 72, and credit amounts later at 252, each with 12
                    ' as the extra hyoujinum argument.
                    .hyoujinum(72, 40 + denline * 10, kyudentoutal(i).kingaku, x, 12, lm, tm, sfont, sdrawformat, 0, g)
                    .setsuumoji(0, sdrawformat)
                    .hyoujitext(78, 40 + denline * 10, Trim(Str(kyudentoutal(i).kamokucode)), x, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(87, 40 + denline * 10, kyudentoutal(i).kamokumei, x, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(120, 40 + denline * 10, Str(dummytuki) & "月分", x, lm, tm, sfont, sdrawformat, 0, g)
                    denline = denline + 1
                End If
            Next

            ' 非課税分
            If goukeikyuyo.hikazei1 <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(72, 40 + denline * 10, goukeikyuyo.hikazei1, x, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(87, 40 + denline * 10, kyudenkamoku(1).kamokumei, x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(78, 40 + denline * 10, Trim(Str(kyudenkamoku(1).kamokucode)), x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(120, 40 + denline * 10, "通勤費", x, lm, tm, sfont, sdrawformat, 0, g)
                denline = denline + 1
            End If
            ' ダミー　非課税分
            If goukeikyuyo.dummyhikazei1 <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(72, 40 + denline * 10, goukeikyuyo.dummyhikazei1, x, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(87, 40 + denline * 10, kyudenkamoku(2).kamokumei, x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(78, 40 + denline * 10, Trim(Str(kyudenkamoku(2).kamokucode)), x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(120, 40 + denline * 10, "通勤費", x, lm, tm, sfont, sdrawformat, 0, g)
                denline = denline + 1
            End If

            ' row1 keeps the debit line count and denline restarts at 0, so the credit rows begin
            ' on the first data line beside the debits, not below them.
            row1 = denline
            denline = 0
            '左右分載せる
            If (goukeikyuyo.kenpo + goukeikyuyo.kaigo) <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + denline * 10, (goukeikyuyo.kenpo + goukeikyuyo.kaigo), x, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + denline * 10, kyudenkamoku(3).kamokumei, x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + denline * 10, Trim(Str(kyudenkamoku(3).kamokucode)), x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(150, 40 + denline * 10, "健康保険料", x, lm, tm, sfont, sdrawformat, 0, g)
                denline = denline + 1
            End If

            If goukeikyuyo.kousei <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + denline * 10, goukeikyuyo.kousei, x, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + denline * 10, kyudenkamoku(4).kamokumei, x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + denline * 10, Trim(Str(kyudenkamoku(4).kamokucode)), x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(150, 40 + denline * 10, "厚生年金料", x, lm, tm, sfont, sdrawformat, 0, g)
                denline = denline + 1
            End If
            If goukeikyuyo.koyou <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + denline * 10, goukeikyuyo.koyou, x, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + denline * 10, kyudenkamoku(5).kamokumei, x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + denline * 10, Trim(Str(kyudenkamoku(5).kamokucode)), x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(150, 40 + denline * 10, "雇用保険料", x, lm, tm, sfont, sdrawformat, 0, g)
                denline = denline + 1
            End If

            ' dummykoyou prints the same description as koyou but takes its account from slot 6.
            If goukeikyuyo.dummykoyou <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + denline * 10, goukeikyuyo.dummykoyou, x, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + denline * 10, kyudenkamoku(6).kamokumei, x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + denline * 10, Trim(Str(kyudenkamoku(6).kamokucode)), x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(150, 40 + denline * 10, "雇用保険料", x, lm, tm, sfont, sdrawformat, 0, g)
                denline = denline + 1
            End If

            If goukeikyuyo.gensen <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + denline * 10, goukeikyuyo.gensen, x, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + denline * 10, kyudenkamoku(7).kamokumei, x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + denline * 10, Trim(Str(kyudenkamoku(7).kamokucode)), x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(150, 40 + denline * 10, "源泉所得税", x, lm, tm, sfont, sdrawformat, 0, g)
                denline = denline + 1
            End If

            If goukeikyuyo.juumin <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + denline * 10, goukeikyuyo.juumin, x, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + denline * 10, kyudenkamoku(8).kamokumei, x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + denline * 10, Trim(Str(kyudenkamoku(8).kamokucode)), x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(150, 40 + denline * 10, "住民税", x, lm, tm, sfont, sdrawformat, 0, g)
                denline = denline + 1
            End If

            ' The three koujo rows take their descriptions from kyuyoteate entries 21, 22 and 23
            ' rather than from fixed text.
            If goukeikyuyo.koujo1 <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + denline * 10, goukeikyuyo.koujo1, x, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + denline * 10, kyudenkamoku(9).kamokumei, x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + denline * 10, Trim(Str(kyudenkamoku(9).kamokucode)), x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(150, 40 + denline * 10, kyuyoteate(21), x, lm, tm, sfont, sdrawformat, 0, g)
                denline = denline + 1
            End If

            If goukeikyuyo.koujo2 <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + denline * 10, goukeikyuyo.koujo2, x, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + denline * 10, kyudenkamoku(10).kamokumei, x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + denline * 10, Trim(Str(kyudenkamoku(10).kamokucode)), x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(150, 40 + denline * 10, kyuyoteate(22), x, lm, tm, sfont, sdrawformat, 0, g)
                denline = denline + 1
            End If

            If goukeikyuyo.koujo3 <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + denline * 10, goukeikyuyo.koujo3, x, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + denline * 10, kyudenkamoku(11).kamokumei, x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + denline * 10, Trim(Str(kyudenkamoku(11).kamokucode)), x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(150, 40 + denline * 10, kyuyoteate(23), x, lm, tm, sfont, sdrawformat, 0, g)
                denline = denline + 1
            End If

            ' The net amount row builds its description from keisantuki, so it shows the month
            ' chosen in dentukinyu.
            If goukeikyuyo.shikyugaku <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + denline * 10, goukeikyuyo.shikyugaku, x, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + denline * 10, kyudenkamoku(12).kamokumei, x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + denline * 10, Trim(Str(kyudenkamoku(12).kamokucode)), x, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(150, 40 + denline * 10, Str(keisantuki) & "月分 給料", x, lm, tm, sfont, sdrawformat, 0, g)
                denline += 1
            End If

            ' 合計ライン
            If row1 > denline Then
                denline = row1
            End If
            ' 借方合計
            .setsuumoji(1, sdrawformat)
            ' karitoutal and kasitoutal are printed as they stand; this method does not add up the
            ' rows it drew.
            .hyoujinum(72, 40 + denline * 10, karitoutal, x, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(252, 40 + denline * 10, kasitoutal, x, 12, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(0, sdrawformat)
            .hyoujitext(85, 40 + denline * 10, "合  計", x, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(190, 40 + denline * 10, "合  計", x, lm, tm, sfont, sdrawformat, 0, g)
            ' Continuing the example, denline becomes 6 here, so the trade name prints at 50 +
            ' 6*10 = 110.
            denline += 1
            ' 商号
            .hyoujitext(40, 50 + denline * 10, "商号：" & kaidata.shogo, x, lm, tm, sfont, sdrawformat, 0, g)
            ' Both frames are sized from the final denline; in the example the grid's lower value
            ' is 6*10 + 37 = 97 and the outer frame's is 6*10 + 45 = 105.
            .hyouRectangle(25, 10, 265, denline * 10 + 45, x, kotei, lm, tm, spen, sbrush, g)         'データ枠全
            .hyouRectangle(35, 27, 255, denline * 10 + 37, x, kotei, lm, tm, spen, sbrush, g)          '行列枠

            ' The horizontal lines fall at 27 + i*10 for i from 1 to denline + 1, so with denline
            ' 6 they are at 37, 47 and so on up to 97. The last line matches the grid's lower
            ' value, and each data row at 40 + n*10 lies between two of them. The header at 30
            ' sits between the grid top at 27 and the first line at 37.
            For i = 1 To denline + 1
                y = 27 + i * 10
                Call CsmDocument1.hyouLine(35, y, 255, y, x, kotei, lm, tm, spen, sbrush, g)
            Next
            ' The vertical rules at 74, 115, 175 and 215 split the columns: debit amounts left of
            ' 74, debit code and name before 115, descriptions from 120 and 150 before 175, credit
            ' code and name before 215, and credit amounts after it.
            Call .hyouLine(115, 27, 115, denline * 10 + 37, x, kotei, lm, tm, spen, sbrush, g)
            Call .hyouLine(175, 27, 175, denline * 10 + 37, x, kotei, lm, tm, spen, sbrush, g)
            Call .hyouLine(215, 27, 215, denline * 10 + 37, x, kotei, lm, tm, spen, sbrush, g)
            Call .hyouLine(74, 27, 74, denline * 10 + 37, x, kotei, lm, tm, spen, sbrush, g)
        End With


    End Sub
End Class
