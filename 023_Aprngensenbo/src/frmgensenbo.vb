''' <summary>
''' Prints a landscape withholding ledger, one page per employee, for a range of employees chosen by
''' their number in a name list. The user pages through a ten-row name list with the arrow keys in
''' Textex2 or Textex3, and leaving Textex3 stores the start and end numbers in shano1 and shano2.
''' Button1 opens the print dialog and starts printing from shano1. Each PrintPage call loads the
''' employee, clears hyoujidata with okikae and fills it with genbonyusen. It then draws the fixed
''' frame with hyoujiwaku, overlays the figures with hyoujiprndata and advances shainbangou.
''' hyoujidata is the shared state between these steps: slots 1-12 hold monthly pay, 13 their total,
''' 14-17 bonuses and 18 the bonus total.
''' </summary>
Public Class frmgensenbo


    ''' <summary>
    ''' Fills the ten name labels with entries kaishi through kaishi+9 of namae, each shown as its
    ''' index, a dot and shanamae. Str leaves a leading space for positive numbers, so kaishi 11
    ''' with namaemax 15 gives " 11." through " 15." in labels 1-5 and empty labels 6-10. The index
    ''' shown is the same number the user types into Textex2 and Textex3, and PrintPage uses it to
    ''' index namae.
    ''' </summary>
    Private Sub namaehyouji(ByVal kaishi As Integer)
        Dim c As Integer
        Dim s As String
        For c = 1 To 10

            ' Slots past namaemax are set to an empty string rather than skipped, so names left
            ' over from a previous page are cleared.
            If c + kaishi - 1 > namaemax Then
                s = ""
            Else
                s = Str(c + kaishi - 1) + "." + namae(c + kaishi - 1).shanamae
            End If
            ' The labels are separate controls, so the loop counter is mapped onto each one by
            ' hand.
            Select Case c
                Case 1
                    lblnamae1.Text = s
                Case 2
                    lblnamae2.Text = s
                Case 3
                    lblnamae3.Text = s
                Case 4
                    lblnamae4.Text = s
                Case 5
                    lblnamae5.Text = s
                Case 6
                    lblnamae6.Text = s
                Case 7
                    lblnamae7.Text = s
                Case 8
                    lblnamae8.Text = s
                Case 9
                    lblnamae9.Text = s
                Case 10
                    lblnamae10.Text = s
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Reloads the shared data each time the start field gains focus, calling drvkakunin,
    ''' kaidatanyusen(1), namaenyusen(1) and datanyusen(6) in that order. It then resets the list to
    ''' its first page, so paging always starts again from entry 1.
    ''' </summary>
    Private Sub Textex2_GotFocus(sender As Object, e As EventArgs) Handles Textex2.GotFocus
        drvkakunin()
        kaidatanyusen(1)
        namaenyusen(1)
        datanyusen(6)
        namaeno = 1
        ' The year label reads kaidata.nen after the load calls above.
        Label7.Text = "令和  " + kaidata.nen + "  年"

        namaehyouji(1)

    End Sub

    ''' <summary>
    ''' The arrow keys page the name list ten entries at a time, and Enter is accepted but does
    ''' nothing. Textex3_KeyDown repeats this logic on the same namaeno, so paging in one field
    ''' continues from where the other left off.
    ''' </summary>
    Private Sub Textex2_KeyDown(sender As Object, e As KeyEventArgs) Handles Textex2.KeyDown
        '社員情報と名前をセット
        Select Case e.KeyCode
            Case Keys.Enter
            Case Keys.Right, Keys.Left
                Select Case e.KeyCode

                    Case Keys.Right
                        ' The upper bound is kaidata.maxsha. With namaeno 1 and maxsha 25, Right
                        ' moves to 11 and then 21; the next press beeps because 31 exceeds 25.
                        If namaeno + 10 <= kaidata.maxsha Then
                            namaeno = namaeno + 10
                        Else
                            Beep()
                        End If
                    Case Keys.Left
                        ' Going left stops once subtracting 10 would go below zero. From 21 the
                        ' presses give 11, then 1, then a beep.
                        If namaeno - 10 >= 0 Then
                            namaeno = namaeno - 10

                        Else
                            Beep()
                        End If
                End Select
                ' The list is redrawn even after a beep, which simply repeats the current page.
                Call namaehyouji(namaeno)

        End Select
    End Sub

    ''' <summary>
    ''' Draws the part of the form that does not depend on any employee: the ruled boxes, the lines
    ''' and every caption. Coordinates are in the form's own units and are handed, together with the
    ''' margins lm and tm, to the hyou* and hyouji* helpers of CsmDocument1. These positions must
    ''' stay aligned with the ones hyoujiprndata writes to, or the figures will fall outside their
    ''' cells.
    ''' </summary>
    Sub hyoujiwaku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As System.Drawing.Font, ByVal sdrawformat As System.Drawing.StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)


        ' tnyusen and senshu are never assigned, so every helper call receives their default of 0.
        Dim senshu, tnyusen, c As Integer

        With CsmDocument1
            ' The two outer boxes and the divider at x 167 are drawn under this setsen setting.
            ' Everything after the next setsen call uses the second setting.
            .setsen(spen, sbrush, 1, 0.5)
            '項目部分の枠


            .hyouRectangle(33, 12, 281, 24, tnyusen, senshu, lm, tm, spen, sbrush, g)
            ' The body box spans y 24 to 200.5, under the header box at y 12 to 24. Both run the
            ' full width from 33 to 281.
            .hyouRectangle(33, 24, 281, 200.5, tnyusen, senshu, lm, tm, spen, sbrush, g)
            ' x 167 separates the monthly ledger on the left from the year-end adjustment area on
            ' the right.
            .hyouLine(167, 24, 167, 200.5, tnyusen, senshu, lm, tm, spen, sbrush, g)


            .setsen(spen, sbrush, 1, 0)

            ' Short header dividers frame the 所属, 職名, 住所 and 氏名 captions and the number box from
            ' 259 onward. Each pair, such as 70 and 75, encloses a narrow caption column in front
            ' of its value column.
            .hyouLine(43, 12, 43, 24, tnyusen, senshu, lm, tm, spen, sbrush, g)

            .hyouLine(70, 12, 70, 24, tnyusen, senshu, lm, tm, spen, sbrush, g)
            .hyouLine(75, 12, 75, 24, tnyusen, senshu, lm, tm, spen, sbrush, g)

            .hyouLine(103, 12, 103, 24, tnyusen, senshu, lm, tm, spen, sbrush, g)
            .hyouLine(108, 12, 108, 24, tnyusen, senshu, lm, tm, spen, sbrush, g)

            .hyouLine(192, 12, 192, 24, tnyusen, senshu, lm, tm, spen, sbrush, g)
            .hyouLine(197, 12, 197, 24, tnyusen, senshu, lm, tm, spen, sbrush, g)

            .hyouLine(246, 12, 246, 24, tnyusen, senshu, lm, tm, spen, sbrush, g)
            .hyouLine(259, 12, 259, 24, tnyusen, senshu, lm, tm, spen, sbrush, g)

            ' The verticals at 37, 40 and 45 split off the month-number and payment-date columns.
            ' They break between y 156 and 162 so the monthly 計 band stays open, and resume for
            ' the bonus rows from 162 to 186.
            .hyouLine(37, 24, 37, 156, tnyusen, senshu, lm, tm, spen, sbrush, g)
            .hyouLine(37, 162, 37, 186, tnyusen, senshu, lm, tm, spen, sbrush, g)

            .hyouLine(40, 24, 40, 156, tnyusen, senshu, lm, tm, spen, sbrush, g)
            .hyouLine(40, 162, 40, 186, tnyusen, senshu, lm, tm, spen, sbrush, g)


            ' This line starts at y 36 instead of 24, which leaves the 支給月日 caption cell above it
            ' unsplit.
            .hyouLine(45, 36, 45, 156, tnyusen, senshu, lm, tm, spen, sbrush, g)
            .hyouLine(45, 162, 45, 186, tnyusen, senshu, lm, tm, spen, sbrush, g)

            ' These verticals set the amount columns: 50-75 total pay, 75-100 social insurance,
            ' 100-125 pay after insurance, 125-140 dependents and 140-167 computed tax.
            ' hyoujiprndata writes into them at x 72, 97, 122, 135 and 163.
            .hyouLine(50, 24, 50, 200.5, tnyusen, senshu, lm, tm, spen, sbrush, g)
            .hyouLine(75, 24, 75, 200.5, tnyusen, senshu, lm, tm, spen, sbrush, g)
            .hyouLine(100, 24, 100, 200.5, tnyusen, senshu, lm, tm, spen, sbrush, g)
            .hyouLine(125, 24, 125, 200.5, tnyusen, senshu, lm, tm, spen, sbrush, g)
            .hyouLine(140, 24, 140, 200.5, tnyusen, senshu, lm, tm, spen, sbrush, g)

            .hyouLine(33, 36, 167, 36, tnyusen, senshu, lm, tm, spen, sbrush, g)
            ' Eleven rules at y 46 through 146, plus the rule at 36, give twelve 10-unit month
            ' rows. Month m occupies y 26+10m to 36+10m, so January is 36-46 and December is
            ' 146-156.
            For c = 1 To 11
                .hyouLine(37, 36 + c * 10, 167, 36 + c * 10, tnyusen, senshu, lm, tm, spen, sbrush, g)

            Next

            ' The 6-unit band from 156 to 162 holds the monthly 計 row.
            .hyouRectangle(33, 156, 167, 162, tnyusen, senshu, lm, tm, spen, sbrush, g)
            ' Three rules at 168, 174 and 180 divide 162-186 into four 6-unit bonus rows, one for
            ' each of the bonus slots 14-17 in hyoujidata.
            For c = 1 To 3
                .hyouLine(37, 162 + c * 6, 167, 162 + c * 6, tnyusen, senshu, lm, tm, spen, sbrush, g)

            Next
            ' The bonus 計 band is 186-192. The strip from 192 to 200.5 is the 合計 row for pay plus
            ' bonuses.
            .hyouRectangle(33, 186, 167, 192, tnyusen, senshu, lm, tm, spen, sbrush, g)
            .hyouLine(33, 192, 167, 192, tnyusen, senshu, lm, tm, spen, sbrush, g)

            .setfont(sfont, 8, 0, 0, 0)
            ' setsuumoji(2) is set before the hyoujitate calls and reset to 0 before plain
            ' hyoujitext, a pattern repeated through both drawing methods.
            .setsuumoji(2, sdrawformat)

            .hyoujitate(37, 15, "所属", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(71, 15, "職名", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(104, 15, "住所", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitate(193, 15, "氏名", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(0, sdrawformat)
            .hyoujitext(110, 14, "（郵便番号）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(199, 14, "（フリガナ）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            ' This caption opens a parenthesis for the birth date. The date string that
            ' hyoujiprndata prints at (218, 21) ends with 日) and closes it.
            .hyoujitext(203, 21, "（生年月日　", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(249, 15, "整　理", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(249, 19, "番　号", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            '年月日の表示
            .setfont(sfont, 12, 0, 0, 0)
            ' The ledger year from kaidata.nen is printed between the 令和 and 年分 captions in the
            ' left margin.
            .hyoujitext(26, 45, kaidata.nen, tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(2, sdrawformat)
            .hyoujitate(25, 35, "令和", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitate(25, 50, "年分", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitate(25, 78, "に 対 す る 源 泉 徴 収 簿", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 8, 0, 0, 0)
            .hyoujitate(24, 62, "給与所得", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitate(27, 62, "退職所得", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitate(34, 27, "区 分", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 7, 0, 0, 0)

            .hyoujitate(33.5, 54, "給 　 料 　・ 　手　 　当　 等", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitate(33.5, 167, "賞　 与　 等", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 6, 0, 0, 0)

            .hyoujitate(37.5, 26, "月区分", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(0, sdrawformat)
            ' The month numbers step by 10 from y 40 to 150, one per grid row. Months 10-12 start
            ' at x 37.25 instead of 38 so that two digits fit between the rules at 37 and 40.
            .hyoujitext(38, 40, "1", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(38, 50, "2", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(38, 60, "3", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(38, 70, "4", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(38, 80, "5", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(38, 90, "6", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(38, 100, "7", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(38, 110, "8", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(38, 120, "9", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(37.25, 130, "10", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(37.25, 140, "11", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(37.25, 150, "12", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            ' The two 計 labels sit in the monthly-total band (156-162) and the bonus-total band
            ' (186-192). 合計 sits in the bottom row.
            .hyoujitext(42, 158, "計", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(42, 188, "計", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(40, 196, "合計", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 8, 0, 0, 0)

            .hyoujitext(42, 26, "支給", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(42, 31, "月日", tnyusen, lm, tm, sfont, sdrawformat, 0, g)


            .hyoujitext(55, 29, "総支給金額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(78, 26, "社会保険", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(78, 29, "料等の", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(78, 32, "控除額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(105, 26, "社会保険料等", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(105, 29, "控除後の給与", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(105, 32, "等の金額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(128, 26, "扶養控", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(128, 29, "除等の", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(128, 32, "数", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(145, 29, "算出税額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            '年調枠

            .hyouLine(172, 49, 281, 49, tnyusen, senshu, lm, tm, spen, sbrush, g)
            ' On the right side, the rules at 49 and 66 divide the free-text area above the table.
            ' hyoujiprndata writes status and dependent lines at y 27-47, declared amounts at
            ' 51-63 and the 摘要 block from 67.
            .hyouLine(172, 66, 281, 66, tnyusen, senshu, lm, tm, spen, sbrush, g)

            .hyouLine(167, 80, 281, 80, tnyusen, senshu, lm, tm, spen, sbrush, g)
            ' The adjustment table uses 5-unit rows from y 80 downward. The rows at 85-100 and
            ' 160-190 run to x 281 for tax figures. The rows between 105 and 155 stop at 247,
            ' which leaves the column 247-281 free for the notes printed from y 101.
            For c = 1 To 4
                .hyouLine(172, 80 + c * 5, 281, 80 + c * 5, tnyusen, senshu, lm, tm, spen, sbrush, g)
            Next
            .hyouLine(172, 105, 247, 105, tnyusen, senshu, lm, tm, spen, sbrush, g)
            .hyouLine(172, 110, 247, 110, tnyusen, senshu, lm, tm, spen, sbrush, g)

            .hyouLine(172, 115, 247, 115, tnyusen, senshu, lm, tm, spen, sbrush, g)
            For c = 1 To 2
                .hyouLine(181, 115 + c * 5, 247, 115 + c * 5, tnyusen, senshu, lm, tm, spen, sbrush, g)
            Next
            For c = 1 To 6
                .hyouLine(172, 125 + c * 5, 247, 125 + c * 5, tnyusen, senshu, lm, tm, spen, sbrush, g)
            Next
            For c = 1 To 7
                .hyouLine(172, 155 + c * 5, 281, 155 + c * 5, tnyusen, senshu, lm, tm, spen, sbrush, g)
            Next

            .hyouLine(172, 24, 172, 200.5, tnyusen, senshu, lm, tm, spen, sbrush, g)
            ' The sub-column at x 181, between y 115 and 130, separates the three social-insurance
            ' rows from their shared 社会保険料等控除額 caption.
            .hyouLine(181, 115, 181, 130, tnyusen, senshu, lm, tm, spen, sbrush, g)

            ' x 217 separates captions from amounts down to y 165. x 247 separates amounts from
            ' the tax column for the full height.
            .hyouLine(217, 80, 217, 165, tnyusen, senshu, lm, tm, spen, sbrush, g)
            .hyouLine(247, 80, 247, 200.5, tnyusen, senshu, lm, tm, spen, sbrush, g)

            .setfont(sfont, 7, 0, 0, 0)

            .setsuumoji(2, sdrawformat)
            .hyoujitate(168, 35, "年　 調　 基　 礎", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(168, 100, "年　　　 末　　　 調　　 　整", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            ' hosei moves every caption in this table one unit below its rule. hyoujiprndata
            ' applies a matching offset, named add, to the values.
            Dim hosei As Single = 1

            .setsuumoji(0, sdrawformat)

            .setfont(sfont, 8, 0, 0, 0)
            .hyoujitext(183, 81 + hosei, "  区　　　　　分", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(222, 81 + hosei, "  金　　　　　額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(255, 81 + hosei, "  税　　　　　額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 7, 0, 0, 0)

            .hyoujitext(183, 87 + hosei, "給　料・手　当　等", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(183, 92 + hosei, "賞　　与　　等", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(183, 97 + hosei, "　　　　計", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(173, 102 + hosei, "給与所得控除後の給与等の金額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 4, 0, 0, 0)

            ' This note and ⑩ are squeezed into the 105-110 row at font sizes 4 and 5.
            .hyoujitext(220, 105.5 + hosei, "(1円未満切上げ、最高150,000円)", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 5, 0, 0, 0)
            .hyoujitext(217, 107 + hosei, "⑩", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(173, 105.5 + hosei, "所得金額調整控除額（＊）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(173, 108 + hosei, "（（⑦-8,500,000円）×10％.マイナスの場合は0）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(173, 112 + hosei, "給与所得控除後の給与等の金額（調整控除後）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 7, 0, 0, 0)


            .hyoujitext(173, 117 + hosei, "社会保", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(173, 122 + hosei, "険料等", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(173, 127 + hosei, "控除額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(181.5, 117 + hosei, "給与等からの控除分", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(181.5, 122 + hosei, "申告による社会保険料控除分", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 5, 0, 0, 0)
            .hyoujitext(181.5, 127 + hosei, "申告による小規模企業共済等掛金の控除分", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 7, 0, 0, 0)

            .hyoujitext(173, 132 + hosei, "生命保険料の控除額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(173, 137 + hosei, "地震保険料の控除額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(173, 142 + hosei, "配偶者(特別)控除額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)

            .hyoujitext(173, 147 + hosei, "扶養控除額及び障害者等の控除額の合計額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitext(173, 152 + hosei, "基礎控除額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(173, 157 + hosei, "所得控除額の合計額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(173, 162 + hosei, "差引課税給与所得金額及び算出年税額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(173, 167 + hosei, "住宅借入金等特別控除額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(173, 172 + hosei, "年調所得税額（マイナスの場合は　0）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(243, 172 + hosei, "㉔", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(173, 177 + hosei, "年調年税額（年調所得税額×102.1％）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(243, 177 + hosei, "㉕", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(173, 182 + hosei, "差引超過額又は不足額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(249, 101 + hosei, "所得金額調整控除の適用", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(249, 104 + hosei, "　　　有・無", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(249, 107 + hosei, "（※適用有の場合は⑩に記載）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(249, 115 + hosei, "配偶者の合計所得金額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(252, 118 + hosei, "（　　　　　　   　　　　　円）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(249, 121 + hosei, "旧長期損害保険料支払額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(252, 124 + hosei, "（　　　　　　　　   　　　円）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(249, 127, "⑩のうち小規模企業共", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(249, 130, "済等掛金の金額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(252, 133, "（　　　　　　　　   　　　円）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(249, 136 + hosei, "⑪のうち国民年金保険", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(249, 139 + hosei, "料等の金額", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(252, 142 + hosei, "（　　　　　　　　   　　　円）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

        End With
    End Sub

    ''' <summary>
    ''' Overlays one employee's figures on the frame: header fields from kojindata, monthly and
    ''' bonus rows from hyoujidata, and grand totals. If this employee's year-end record can be read
    ''' and has nentyouku 1, it also fills the whole adjustment area. It relies on genbonyusen
    ''' having filled hyoujidata and on the employee globals loaded by the PrintPage handler. sibu,
    ''' yaku, sigensenritu and syuyo are reused as scratch strings for unrelated values.
    ''' </summary>
    Private Sub hyoujiprndata(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As System.Drawing.Font, ByVal sdrawformat As System.Drawing.StringFormat, ByVal g As Graphics)

        Dim d3 As Single
        Dim tnyusen As Integer = 0
        Dim sibu, yaku, sigensenritu, syuyo As String
        Dim huyousu, kingaku, suuchi As Long
        Dim yhosei, goukeihosei As Single

        tnyusen = 0
        sibu = ""
        yaku = ""
        sigensenritu = ""
        syuyo = ""
        ' yhosei is a fixed offset of 2 added to the postal code, furigana and grand total
        ' rows.
        yhosei = 2
        With CsmDocument1
            .setfont(sfont, 10, 0, 0, 0)

            ' shazeiku 2 prints 乙欄. Every other value, including 0, prints 甲欄.
            Select Case kojindata.shazeiku

                Case 2
                    sibu = "乙欄"
                Case Else
                    sibu = "甲欄"
            End Select

            .hyoujitext(23.5, 16.5, sibu, tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            ' The hire date prints only when shanyugen is 5 (令和), the year in characters 1-2 of
            ' shanyusha equals the ledger year, and the month in characters 3-4 is at least 1.
            If kojindata.shanyugen = 5 And Val(Mid(kojindata.shanyusha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shanyusha, 3, 2)) >= 1 Then


                ' shanyusha is cut into two-character parts, so 050401 becomes 入社：R.05.04.01.
                syuyo = "入社：R." + Mid(kojindata.shanyusha, 1, 2) + "." + Mid(kojindata.shanyusha, 3, 2) + "." + Mid(kojindata.shanyusha, 5, 2)

            Else
                syuyo = ""
            End If

            .hyoujitext(40, 4, syuyo, tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            ' The leaving date uses the same test on shataigen and shataisha and prints on the
            ' right at x 150.
            If kojindata.shataigen = 5 And Val(Mid(kojindata.shataisha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shataisha, 3, 2)) >= 1 Then


                syuyo = "退社：R." + Mid(kojindata.shataisha, 1, 2) + "." + Mid(kojindata.shataisha, 3, 2) + "." + Mid(kojindata.shataisha, 5, 2)

            Else
                syuyo = ""
            End If
            .hyoujitext(150, 4, syuyo, tnyusen, lm, tm, sfont, sdrawformat, 0, g)


            ' The trimmed company name goes below the form at y 202.
            .hyoujitext(40, 202, "商号：" + Trim(kaidata.shogo), tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            ' The employee code goes in the number box at x 270 and the section code at x 45. Each
            ' passes through the Long variable suuchi first.
            suuchi = kojindata.shacode
            .hyoujinum(270, 18, suuchi, tnyusen, 4, lm, tm, sfont, sdrawformat, 0, g)
            suuchi = kojindata.shakubun
            .hyoujinum(45, 18, suuchi, tnyusen, 4, lm, tm, sfont, sdrawformat, 0, g)

            ' shayaku values 1-4 map to a title. Any other value prints an empty string.
            Select Case kojindata.shayaku
                Case 1
                    yaku = "代表取締役"
                Case 2
                    yaku = "取締役"
                Case 3
                    yaku = "監査役"
                Case 4
                    yaku = "社員"
                Case Else
                    yaku = ""
            End Select
            .hyoujitext(77, 18, yaku, tnyusen, lm, tm, sfont, sdrawformat, 0, g)


            .setfont(sfont, 8, 0, 0, 0)
            .hyoujitext(127, 12 + yhosei, kojindata.shayuu, tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            ' The two address parts are trimmed and joined. Above 20 characters the text prints at
            ' font 9 on two lines: a 26-character address puts characters 1-20 at y 17 and 21-26
            ' at y 20. Otherwise it prints on one line at y 19 with font 10.
            sibu = Trim(kojindata.shatokoro1) + Trim(kojindata.shatokoro2)
            If Len(sibu) > 20 Then
                .setfont(sfont, 9, 0, 0, 0)

                .hyoujitext(120, 17, Mid(sibu, 1, 20), tnyusen, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(120, 20, Mid(sibu, 21, Len(sibu)), tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            Else
                .setfont(sfont, 10, 0, 0, 0)

                .hyoujitext(120, 19, sibu, tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            End If

            .setfont(sfont, 6, 0, 0, 0)

            .hyoujitext(220, 13 + yhosei, kojindata.shahuri, tnyusen, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 10, 0, 0, 0)
            .hyoujitext(220, 17, kojindata.shanamae, tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            ' shaseigen 1-4 selects the era name. Other values leave the era blank, but the
            ' numbers still print.
            Select Case kojindata.shaseigen

                Case 1
                    sibu = "明治"
                Case 2
                    sibu = "大正"
                Case 3
                    sibu = "昭和"
                Case 4
                    sibu = "平成"
                Case Else

                    sibu = ""
            End Select


            ' shaseinen is split into two-character parts. For example, era 3 with 550401 yields
            ' 昭和55年04月01日), and the closing parenthesis completes the caption drawn by hyoujiwaku.
            yaku = Mid(kojindata.shaseinen, 1, 2)
            sigensenritu = Mid(kojindata.shaseinen, 3, 2)
            syuyo = Mid(kojindata.shaseinen, 5, 2)
            sibu = sibu + yaku + "年" + sigensenritu + "月" + syuyo + "日)"


            .setfont(sfont, 8, 0, 0, 0)

            .hyoujitext(218, 21, sibu, tnyusen, lm, tm, sfont, sdrawformat, 0, g)

            '給与部分表示

            For d3 = 1 To 13

                ' Only slots flagged by genbonyusen print. Slot 13 is flagged whenever any month
                ' had data.
                If hyoujidata(d3).nyukakunin = 1 Then
                    ' Slot 13, the monthly total, sits in the 6-unit band from 156 to 162. 31 +
                    ' 130 = 161 would touch its lower edge, so goukeihosei = 2 lifts it to 159.
                    If d3 <> 13 Then

                        goukeihosei = 0
                    Else
                        goukeihosei = 2
                    End If
                    ''5/21追加

                    .setsuumoji(1, sdrawformat)

                    ' The row is at y 31+10·d3: month 1 at 41 and month 12 at 151, the middle of
                    ' each grid row hyoujiwaku draws.
                    .hyoujinum(72, 31 + (d3 * 10) - goukeihosei, hyoujidata(d3).kazei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujinum(97, 31 + (d3 * 10) - goukeihosei, hyoujidata(d3).shakei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujinum(122, 31 + (d3 * 10) - goukeihosei, hyoujidata(d3).genkazei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                    ' Case 0 To 12 leaves out slot 13, so the total row shows amounts and tax but
                    ' no date or dependent count.
                    Select Case d3

                        Case 0 To 12

                            .setsuumoji(0, sdrawformat)

                            ' shikyutuki and shikyuhi hold the month and day strings that
                            ' genbonyusen cut from the pay record.
                            .hyoujitext(41, 31 + (d3 * 10) - goukeihosei, hyoujidata(d3).shikyutuki, tnyusen, lm, tm, sfont, sdrawformat, 0, g)
                            .hyoujitext(46, 31 + (d3 * 10) - goukeihosei, hyoujidata(d3).shikyuhi, tnyusen, lm, tm, sfont, sdrawformat, 0, g)


                            huyousu = hyoujidata(d3).huyou
                            .setsuumoji(1, sdrawformat)
                            .hyoujinum(135, 31 + (d3 * 10) - goukeihosei, huyousu, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                    End Select


                    .hyoujinum(163, 31 + (d3 * 10) - goukeihosei, hyoujidata(d3).gensen, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                End If
            Next

            '''ここまで

            '賞与部分表示
            For d3 = 0 To 4

                ' d3 from 0 to 4 covers slots 14-18, with rows at y 165+6·d3. Bonuses land at 165,
                ' 171, 177 and 183, and the bonus total (slot 18) at 189, inside the 186-192 band.
                If hyoujidata(d3 + 14).nyukakunin = 1 Then
                    .setsuumoji(1, sdrawformat)
                    .setfont(sfont, 8, 0, 0, 0)
                    .hyoujinum(72, 165 + (d3 * 6), hyoujidata(d3 + 14).kazei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujinum(97, 165 + (d3 * 6), hyoujidata(d3 + 14).shakei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujinum(122, 165 + (d3 * 6), hyoujidata(d3 + 14).genkazei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                    ' Only individual bonuses (14-17) show date, dependents and rate. Slot 18 gets
                    ' amounts and tax only.
                    Select Case d3 + 14
                        Case 14 To 17
                            .setsuumoji(0, sdrawformat)

                            .hyoujitext(41, 165 + (d3 * 6), hyoujidata(d3 + 14).shikyutuki, tnyusen, lm, tm, sfont, sdrawformat, 0, g)
                            .hyoujitext(46, 165 + (d3 * 6), hyoujidata(d3 + 14).shikyuhi, tnyusen, lm, tm, sfont, sdrawformat, 0, g)


                            huyousu = hyoujidata(d3 + 14).huyou
                            .setsuumoji(1, sdrawformat)
                            .hyoujinum(135, 165 + (d3 * 6), huyousu, tnyusen, 3, lm, tm, sfont, sdrawformat, 0, g)
                            ' gensenritu is divided by 1000 and followed by %, so 20420 gives the
                            ' label (税率20.42%). Trim removes the leading space that Str adds to a
                            ' positive number.
                            sigensenritu = "(税率" + Trim(Str(hyoujidata(d3 + 14).gensenritu / 1000)) + "%)"
                            .setsuumoji(0, sdrawformat)
                            .setfont(sfont, 5, 0, 0, 0)

                            .hyoujitext(127, 164 + (d3 * 6), sigensenritu, tnyusen, lm, tm, sfont, sdrawformat, 0, g)
                    End Select
                    ' Font and alignment are reset here because the rate label switched to font 5
                    ' and setsuumoji(0).
                    .setfont(sfont, 8, 0, 0, 0)

                    .setsuumoji(1, sdrawformat)
                    .hyoujinum(164, 165 + (d3 * 6), hyoujidata(d3 + 14).gensen, tnyusen, 9, lm, tm, sfont, sdrawformat, 0, g)
                End If

            Next

            ' Each grand total adds the monthly total (slot 13) and the bonus total (slot 18) and
            ' prints in the bottom row at y 197.
            .hyoujinum(72, 195 + yhosei, hyoujidata(13).kazei + hyoujidata(18).kazei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(97, 195 + yhosei, hyoujidata(13).shakei + hyoujidata(18).shakei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(122, 195 + yhosei, hyoujidata(13).genkazei + hyoujidata(18).genkazei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(164, 195 + yhosei, hyoujidata(13).gensen + hyoujidata(18).gensen, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

            '年調印字

            Dim infilename As String

            ' On any failure here the file is closed and the year-end area prints only the frame.
            Try

                ' The year-end record comes from nentyousei.kyu in the folder Fname. The file is
                ' opened for random access with a record length equal to the size of nentyoudata,
                ' and FileGet loads record number kojindata.shano into it.
                infilename = Fname + "\nentyousei." + "kyu"
                FileOpen(9, infilename, OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(nentyoudata))
                namaenyusen(2)
                FileGet(9, nentyoudata, kojindata.shano)
                FileClose(9)
            Catch ex As Exception
                ' File number 9 is closed on failure too, so a later page can open it again.
                ' Setting nentyouku to 0 suppresses the whole year-end section below.
                FileClose(9)
                nentyoudata.nentyouku = 0
            End Try

            ' Everything from here to the end of the method prints only when the record carries
            ' nentyouku 1.
            If nentyoudata.nentyouku = 1 Then

                .setfont(sfont, 8, 0, 0, 0)
                .setsuumoji(1, sdrawformat)

                ' add matches hosei in hyoujiwaku, which puts each value on the line of its
                ' caption. x 245 lies just left of the 247 divider and x 278 just left of 281.
                Dim add As Single = 1

                .hyoujinum(245, 87 + add, nentyoudata.kyuyo, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(245, 92 + add, nentyoudata.shouyo, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(278, 87 + add, nentyoudata.kyugen, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(278, 92 + add, nentyoudata.shougen, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(245, 97 + add, nentyoudata.kyukei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(278, 97 + add, nentyoudata.genkei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(245, 102 + add, nentyoudata.tyou_mae_kyukoujogo, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(245, 107 + add, nentyoudata.kyu_tyou_koujo, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(245, 112 + add, nentyoudata.kyukoujogo, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                .setfont(sfont, 8, 0, 0, 0)
                .hyoujinum(245, 117 + add, nentyoudata.kyushaho, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(245, 122 + add, nentyoudata.sinkokushaho, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(245, 127 + add, nentyoudata.shoukibo, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujinum(245, 132 + add, nentyoudata.seimeikoujo, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                ' The 地震保険料 row shows the sum of sontankikoujo and sontyoukikoujo.
                .hyoujinum(245, 137 + add, nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                ' The spouse deduction and the special spouse deduction share the row at y 143.
                ' haiguugaku prints when haiguu is nonzero, and haitokugaku prints when haitokuku
                ' is 1.
                If nentyoudata.haiguu <> 0 Then
                    .hyoujinum(245, 142 + add, nentyoudata.haiguugaku, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                End If


                If nentyoudata.haitokuku = 1 Then

                    .hyoujinum(245, 142 + add, nentyoudata.haitokugaku, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                End If

                ' The dependents-and-disability deduction total is not stored; it is derived as
                ' koujokei minus every other deduction. With koujokei 1,500,000 and the others
                ' summing to 1,120,000, the row shows 380,000.
                suuchi = nentyoudata.koujokei - (nentyoudata.kyushaho + nentyoudata.sinkokushaho + nentyoudata.shoukibo + nentyoudata.seimeikoujo + nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo + nentyoudata.haiguugaku + nentyoudata.haitokugaku + nentyoudata.kisokoujyo)


                .hyoujinum(245, 147 + add, suuchi, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(245, 152 + add, nentyoudata.kisokoujyo, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                .setfont(sfont, 8, 0, 0, 0)
                .hyoujinum(245, 157 + add, nentyoudata.koujokei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                ' Taxable income is pay after deductions rounded down to the thousand: 2,256,789
                ' minus its remainder 789 gives 2,256,000. For a negative difference, VB's Mod
                ' keeps the sign of the dividend, so -5,500 becomes -5,000, and the check below
                ' turns it into 0.
                suuchi = (nentyoudata.kyukoujogo - nentyoudata.koujokei) - ((nentyoudata.kyukoujogo - nentyoudata.koujokei) Mod 1000)
                If suuchi <= 0 Then
                    suuchi = 0
                End If
                .hyoujinum(245, 162 + add, suuchi, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(278, 162 + add, nentyoudata.nenzei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(278, 167 + add, nentyoudata.zyuutaku, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(278, 172 + add, nentyoudata.nenshotokuzei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                '正式分

                If "6" = 6 Then

                    ' The reduction figures for ㉔-2 to ㉔-4 are read from gznyusen.nenteigendata
                    ' after gzdatanyusen(31) runs. All three print on one line along the bottom at
                    ' y 203.
                    gznyusen.gzdatanyusen(31)
                    sibu = "年調減税額㉔-2               円"

                    .hyoujitext(170, 202 + add, sibu, tnyusen, lm, tm, sfont, sdrawformat, 0, g)

                    ' A zero amount is written as the literal text 0, placed 3 units left of where
                    ' hyoujinum puts a nonzero amount. The next two values follow the same
                    ' pattern.
                    If gznyusen.nenteigendata.genzeigaku = 0 Then
                        sibu = "0"
                        .hyoujitext(200, 202 + add, sibu, tnyusen, lm, tm, sfont, sdrawformat, 0, g)
                    Else
                        .hyoujinum(203, 202 + add, gznyusen.nenteigendata.genzeigaku, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                    End If


                    sibu = "減税控除後㉔-3               円"

                    .hyoujitext(210, 202 + add, sibu, tnyusen, lm, tm, sfont, sdrawformat, 0, g)

                    If gznyusen.nenteigendata.nenshotokuzei = 0 Then
                        sibu = "0"
                        .hyoujitext(239, 202 + add, sibu, tnyusen, lm, tm, sfont, sdrawformat, 0, g)
                    Else
                        .hyoujinum(242, 202 + add, gznyusen.nenteigendata.nenshotokuzei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                    End If

                    sibu = "控除外額㉔-4                 円"

                    .hyoujitext(247, 202 + add, sibu, tnyusen, lm, tm, sfont, sdrawformat, 0, g)

                    If gznyusen.nenteigendata.zangaku = 0 Then
                        sibu = "0"
                        .hyoujitext(277, 202 + add, sibu, tnyusen, lm, tm, sfont, sdrawformat, 0, g)
                    Else
                        .hyoujinum(280, 202 + add, gznyusen.nenteigendata.zangaku, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                    End If

                End If
                ' The excess or shortfall is the annual tax minus the tax already withheld
                ' (genkei). An annual tax of 100,000 against 120,000 withheld prints -20,000.
                .hyoujinum(278, 177 + add, nentyoudata.sasihikinenzei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(278, 182 + add, nentyoudata.sasihikinenzei - nentyoudata.genkei, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                ' These amounts at x 270 fill the parenthesised blanks that hyoujiwaku draws in
                ' the note column, for spouse income, old long-term insurance, small-business
                ' mutual aid and national pension.
                kingaku = nentyoudata.haisyotoku
                .setsuumoji(1, sdrawformat)

                .hyoujinum(270, 118 + add, kingaku, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                kingaku = nentyoudata.sontyoukisisyutu

                .hyoujinum(270, 123 + add, kingaku, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                kingaku = nentyoudata.utishoukibo

                .hyoujinum(270, 131 + add, kingaku, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                kingaku = nentyoudata.utikokunenkin

                .hyoujinum(270, 141 + add, kingaku, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)


                Select Case nentyoudata.honsyougai
                    Case 1
                        sibu = "・・(◎)一般"
                    Case 2
                        sibu = "・・(◎)特別"
                    Case Else
                        sibu = "(　)"

                End Select
                .setsuumoji(0, sdrawformat)
                .setfont(sfont, 7, 0, 0, 0)

                .hyoujitext(175, 27, "障害者" + sibu, tnyusen, lm, tm, sfont, sdrawformat, 0, g)
                Select Case nentyoudata.honkahu
                    Case 1
                        sibu = "・・(◎)一般"
                    Case Else
                        sibu = "(　)"

                End Select
                .hyoujitext(220, 27, "寡婦" + sibu, tnyusen, lm, tm, sfont, sdrawformat, 0, g)
                Select Case nentyoudata.honhitorioya
                    Case 1
                        sibu = "・・(◎)"
                    Case Else
                        sibu = "(　)"

                End Select
                .hyoujitext(250, 27 + add, "ひとり親" + sibu, tnyusen, lm, tm, sfont, sdrawformat, 0, g)

                Select Case nentyoudata.honkinrou
                    Case 1
                        sibu = "・・該当"
                    Case Else
                        sibu = "(　)"

                End Select
                .hyoujitext(175, 31, "勤労学生" + sibu, tnyusen, lm, tm, sfont, sdrawformat, 0, g)


                ' haiguu 1-4 select general or elderly spouse, with or without disability. The
                ' same haiguu decides whether haiguugaku prints at y 143.
                Select Case nentyoudata.haiguu
                    Case 1
                        sibu = "・・(◎)一般"
                    Case 2
                        sibu = "・・(◎)老人"
                    Case 3
                        sibu = "・・(◎)一般(障害者)"
                    Case 4
                        sibu = "・・(◎)老人（特別障害）"
                    Case Else
                        sibu = "(　)"
                End Select
                .hyoujitext(220, 31, "配偶者控除" + sibu, tnyusen, lm, tm, sfont, sdrawformat, 0, g)
                If nentyoudata.haitokuku = 1 Then
                    sibu = "・・(◎)"
                Else
                    sibu = "(　)"
                End If
                ' The spouse income goes inside this caption's parentheses only when the special
                ' spouse deduction applies.
                .hyoujitext(175, 35, "配偶者特別控除" + sibu + "--所得金額（　  　　　　　　　　円）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

                .setsuumoji(1, sdrawformat)

                If nentyoudata.haitokuku = 1 Then
                    kingaku = nentyoudata.haisyotoku
                    .hyoujinum(223, 35, kingaku, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                End If

                ' Each dependent line prints a caption with blank parentheses and then places the
                ' counts into them at x 190, 210 or 211, 231 and 251.
                .hyoujitext(175, 39, "特定扶養（  　　人）-一般障害（  　　人）特別障害（　  　人）-うち同居（　  　人）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

                huyousu = nentyoudata.tokutei
                .setsuumoji(1, sdrawformat)
                .hyoujinum(190, 39, huyousu, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                huyousu = nentyoudata.tokuitushougai
                .hyoujinum(211, 39, huyousu, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                huyousu = nentyoudata.tokutokushougai
                .hyoujinum(231, 39, huyousu, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                huyousu = nentyoudata.tokudoutokushougai
                .hyoujinum(251, 39, huyousu, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(175, 43, "老人扶養（  　　人）-うち同居（　  　人）-一般障害（　  　人）特別障害（　  　人）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
                huyousu = nentyoudata.roujin
                .setsuumoji(1, sdrawformat)
                .hyoujinum(190, 43, huyousu, tnyusen, 2, lm, tm, sfont, sdrawformat, 0, g)
                huyousu = nentyoudata.douroujin
                .hyoujinum(210, 43, huyousu, tnyusen, 2, lm, tm, sfont, sdrawformat, 0, g)
                huyousu = nentyoudata.rouitushougai
                .hyoujinum(231, 43, huyousu, tnyusen, 2, lm, tm, sfont, sdrawformat, 0, g)
                huyousu = nentyoudata.routokushougai
                .hyoujinum(251, 43, huyousu, tnyusen, 2, lm, tm, sfont, sdrawformat, 0, g)

                .setsuumoji(0, sdrawformat)
                .hyoujitext(175, 47, "一般扶養（  　　人）-一般障害（  　　人）特別障害（　  　人）-うち同居（　  　人）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)

                .setsuumoji(1, sdrawformat)
                huyousu = nentyoudata.sonotahuyou
                .hyoujinum(190, 47, huyousu, tnyusen, 2, lm, tm, sfont, sdrawformat, 0, g)
                huyousu = nentyoudata.taitushougai
                .hyoujinum(211, 47, huyousu, tnyusen, 2, lm, tm, sfont, sdrawformat, 0, g)

                huyousu = nentyoudata.tatokushougai
                .hyoujinum(231, 47, huyousu, tnyusen, 2, lm, tm, sfont, sdrawformat, 0, g)

                huyousu = nentyoudata.tadoutokushougai
                .hyoujinum(251, 47, huyousu, tnyusen, 2, lm, tm, sfont, sdrawformat, 0, g)

                .setsuumoji(0, sdrawformat)
                .hyoujitext(175, 51, "申告社会保険料（　　　　     　　円）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(1, sdrawformat)
                huyousu = nentyoudata.sinkokushaho
                .hyoujinum(207, 51, huyousu, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(220, 51, "小規模企業共済（　　     　　　　円）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
                huyousu = nentyoudata.shoukibo
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 51, huyousu, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)

                .hyoujitext(175, 55, "生命保険料支出額-一般（　　　  　　　     　円）介護（　  　　　     　　円）年金（　  　　　     　　円）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(1, sdrawformat)
                ' The general and annuity life insurance amounts each add the new-contract figure
                ' (sin_) and the old-contract figure (kyu_).
                huyousu = nentyoudata.sin_seiitupansisyutu + nentyoudata.kyu_seiitupansisyutu
                .hyoujinum(217, 55, huyousu, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                huyousu = nentyoudata.seikaigosisyutu
                .hyoujinum(245, 55, huyousu, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                huyousu = nentyoudata.sin_seinenkinsisyutu + nentyoudata.kyu_seinenkinsisyutu
                .hyoujinum(270, 55, huyousu, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)

                .hyoujitext(175, 59, "地震保険料支出額-地震（　　　     　　  　　円）旧長期（    　  　　　　　円）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
                huyousu = nentyoudata.sontankisisyutu
                .setsuumoji(1, sdrawformat)
                .hyoujinum(217, 59, huyousu, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                huyousu = nentyoudata.sontyoukisisyutu
                .hyoujinum(245, 59, huyousu, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(175, 63, "住宅特別控除額（　　　　  　　　　円）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)
                huyousu = nentyoudata.zyuutaku
                .setsuumoji(1, sdrawformat)
                .hyoujinum(208, 63, huyousu, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(175, 67, "（　摘　　要　）", tnyusen, lm, tm, sfont, sdrawformat, 0, g)






                ' Previous-employer details go into the 摘要 area only when zenshokudata is flagged.
                ' The three amounts at x 245, 260 and 275 line up under the 支払金額, 社会保険料 and 源泉税
                ' caption.
                If zenshokudata.nyukakunin = 1 Then

                    syuyo = "[ 前 職 ]"

                    .hyoujitext(230, 67, syuyo, tnyusen, lm, tm, sfont, sdrawformat, 0, g)

                    syuyo = "会社：" + zenshokudata.shogo

                    .hyoujitext(230, 69.5, syuyo, tnyusen, lm, tm, sfont, sdrawformat, 0, g)

                    syuyo = "住所：" + zenshokudata.tokoro

                    .hyoujitext(230, 72, syuyo, tnyusen, lm, tm, sfont, sdrawformat, 0, g)

                    syuyo = "支払金額　 　社会保険料　 　源泉税"

                    .hyoujitext(237, 74.5, syuyo, tnyusen, lm, tm, sfont, sdrawformat, 0, g)

                    huyousu = zenshokudata.kazei

                    .setsuumoji(1, sdrawformat)

                    .hyoujinum(245, 77, huyousu, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                    huyousu = zenshokudata.shakei

                    .hyoujinum(260, 77, huyousu, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                    huyousu = zenshokudata.gensen

                    .hyoujinum(275, 77, huyousu, tnyusen, 12, lm, tm, sfont, sdrawformat, 0, g)

                End If

            End If
        End With
    End Sub

    ''' <summary>
    ''' Prints one employee per page. shainbangou, which Button1_Click sets to shano1, picks the
    ''' namae entry. HasMorePages stays true until the page for shano2 has been drawn, and
    ''' shainbangou is advanced for the next call. With shano1 3 and shano2 5, the handler runs
    ''' three times, for entries 3, 4 and 5.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage
        Dim g As Graphics = e.Graphics

        Dim penhaba As Single = 0
        ' The pen, brush, font and format are created for each page and disposed at the end of the
        ' handler.
        Dim spen As New Pen(Color.Black, penhaba)

        Dim sbrush As New SolidBrush(Color.Green)
        Dim fs As Integer = 10

        Dim sfont As New Font("ＭＳ Ｐ明朝", fs, Drawing.FontStyle.Regular)

        Dim sdrawformat As StringFormat = New StringFormat()

        Dim lmargin As Single
        Dim tmargin As Single
        Dim bold As Integer

        Dim row As Single

        bold = 0


        Dim i As Integer

        CsmDocument1.kihonsettei(lmargin, tmargin, g)
        CsmDocument1.setfont(sfont, fs, bold, 0, 0)


        i = 1
        row = 0


        With CsmDocument1
            .DefaultPageSettings.Landscape = True

            '9/3変更
            sentakushano = namae(shainbangou).shano

            namaenyusen(2)
            ' okikae must run before genbonyusen, because genbonyusen adds into slots 13 and 18.
            ' Without the reset, each page's totals would include the previous employee's figures.
            okikae()
            Call genbonyusen()
            ' The frame is drawn before the data, so the figures land on top of the ruled form.
            Call hyoujiwaku(row, lmargin, tmargin, sfont, sdrawformat, spen, sbrush, g)
            Call hyoujiprndata(row, lmargin, tmargin, sfont, sdrawformat, g)
            ' The job ends on the page whose number equals shano2. Textex3_LostFocus raises the
            ' end number to the start number when it is smaller.
            If shainbangou = shano2 Then
                e.HasMorePages = False


            Else
                e.HasMorePages = True

            End If
            i = i + 1
            shainbangou = shainbangou + 1

        End With

        sdrawformat.Dispose()
        spen.Dispose()
        sbrush.Dispose()
        sfont.Dispose()
    End Sub

    ''' <summary>
    ''' Resets shainbangou to the start number before printing, because PrintPage advances it on
    ''' every page. The chosen printer name is copied to CsmDocument1 and printing starts only when
    ''' the dialog returns OK. Focus moves to Button2 in either case.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        shainbangou = shano1

        Dim der As DialogResult

        'データの印刷


        CsmDocument1.DefaultPageSettings.Landscape = True

        PrintDialog1.Document = CsmDocument1

        der = PrintDialog1.ShowDialog()

        If der = DialogResult.OK Then
            CsmDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            CsmDocument1.Print()

        End If

        Button2.Focus()


    End Sub

    ''' <summary>
    ''' Closes and disposes the form.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Fills hyoujidata for the current employee. For each month 1-12 it sets dummytuki, calls
    ''' datanyusen(9) and, if kyuyo is flagged, copies it into slot m and adds it into total slot
    ''' 13. Bonuses are then gathered into slots 14 onward in order of payment month. The slots must
    ''' be cleared by okikae first, because the totals accumulate.
    ''' </summary>
    Public Sub genbonyusen()
        Dim tukicnt As Integer
        Dim cnt As Integer
        Dim tukino As Integer

        For tukicnt = 1 To 12
            dummytuki = tukicnt
            datanyusen(9)

            If kyuyo.nyukakunin = 1 Then

                hyoujidata(tukicnt).nyukakunin = kyuyo.nyukakunin
                ' Characters 3-4 of shikyuhi become the month and characters 5-6 the day.
                hyoujidata(tukicnt).shikyutuki = Mid(kyuyo.shikyuhi, 3, 2)
                hyoujidata(tukicnt).shikyuhi = Mid(kyuyo.shikyuhi, 5, 2)
                hyoujidata(tukicnt).kazei = kyuyo.kazei
                hyoujidata(tukicnt).shakei = kyuyo.shakei
                hyoujidata(tukicnt).genkazei = kyuyo.genkazei
                hyoujidata(tukicnt).huyou = kyuyo.huyou
                hyoujidata(tukicnt).gensen = kyuyo.gensen

                '合計用ゾーン
                hyoujidata(13).nyukakunin = 1
                ' Slot 13 gets no date, dependents or rate; it only sums the four amounts.
                hyoujidata(13).kazei = hyoujidata(13).kazei + hyoujidata(tukicnt).kazei
                hyoujidata(13).shakei = hyoujidata(13).shakei + hyoujidata(tukicnt).shakei
                hyoujidata(13).genkazei = hyoujidata(13).genkazei + hyoujidata(tukicnt).genkazei
                hyoujidata(13).gensen = hyoujidata(13).gensen + hyoujidata(tukicnt).gensen

            End If
        Next

        ' tukicnt restarts at 13 and is incremented before each store, so the first bonus lands in
        ' slot 14.
        tukicnt = 13
        ' The outer month loop orders bonuses by payment month. If bonus 1 was paid in month 12
        ' and bonus 2 in month 6, cnt 6 stores bonus 2 in slot 14 and cnt 12 stores bonus 1 in
        ' slot 15. A record's month matches only one cnt, so at most four slots (14-17) fill, and
        ' datanyusen(19) runs 48 times.
        For cnt = 1 To 12
            For tukino = 1 To 4
                dummytuki = tukino

                datanyusen(19)

                If shouyo.nyukakunin = 1 And Val(Mid(shouyo.shikyuhi, 3, 2)) = cnt Then

                    tukicnt = tukicnt + 1
                    hyoujidata(tukicnt).nyukakunin = shouyo.nyukakunin
                    hyoujidata(tukicnt).shikyutuki = Mid(shouyo.shikyuhi, 3, 2)
                    hyoujidata(tukicnt).shikyuhi = Mid(shouyo.shikyuhi, 5, 2)
                    ' A bonus row takes its pay amount from shouyo.sougaku. Only bonus rows carry
                    ' gensenritu.
                    hyoujidata(tukicnt).kazei = shouyo.sougaku
                    hyoujidata(tukicnt).shakei = shouyo.shakei
                    hyoujidata(tukicnt).genkazei = shouyo.genkazei
                    hyoujidata(tukicnt).huyou = shouyo.huyou
                    hyoujidata(tukicnt).gensenritu = shouyo.gensenritu
                    hyoujidata(tukicnt).gensen = shouyo.gensen

                    '合計用ゾーン
                    hyoujidata(18).nyukakunin = 1
                    hyoujidata(18).kazei = hyoujidata(18).kazei + hyoujidata(tukicnt).kazei
                    hyoujidata(18).shakei = hyoujidata(18).shakei + hyoujidata(tukicnt).shakei
                    hyoujidata(18).genkazei = hyoujidata(18).genkazei + hyoujidata(tukicnt).genkazei
                    hyoujidata(18).gensen = hyoujidata(18).gensen + hyoujidata(tukicnt).gensen

                End If
            Next
        Next

    End Sub
    ''' <summary>
    ''' Resets all 19 slots, 0 through 18 including both total slots, to zero and empty strings.
    ''' </summary>
    Public Sub okikae()
        Dim cnt As Integer

        For cnt = 0 To 18
            hyoujidata(cnt).nyukakunin = 0
            hyoujidata(cnt).shikyutuki = ""
            hyoujidata(cnt).shikyuhi = ""
            hyoujidata(cnt).kazei = 0
            hyoujidata(cnt).shakei = 0
            hyoujidata(cnt).genkazei = 0
            hyoujidata(cnt).huyou = 0
            hyoujidata(cnt).gensenritu = 0
            hyoujidata(cnt).gensen = 0
        Next

    End Sub
    ''' <summary>
    ''' Ends the program when another process with the same name is already running.
    ''' GetProcessesByName includes this process, so an upper bound above 0 means at least two are
    ''' running.
    ''' </summary>
    Private Sub frmgensenbo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '二重起動の禁止
        Dim CLS As Process() = System.Diagnostics.Process.GetProcessesByName _
                      (System.Diagnostics.Process.GetCurrentProcess.ProcessName)
        If UBound(CLS) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If
        ' The client size is recorded before maximizing and read again after, and both sizes are
        ' passed to kakudai.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width

        Me.Height = goheight
        Me.Width = gowidth

        Call kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

    End Sub

    Private Sub Textex2_LostFocus(sender As Object, e As EventArgs) Handles Textex2.LostFocus


    End Sub

    ''' <summary>
    ''' Repeats the paging of Textex2_KeyDown on the shared namaeno, so the end field can browse the
    ''' same list.
    ''' </summary>
    Private Sub Textex3_KeyDown(sender As Object, e As KeyEventArgs) Handles Textex3.KeyDown
        '社員情報と名前をセット
        Select Case e.KeyCode
            Case Keys.Enter
            Case Keys.Right, Keys.Left
                Select Case e.KeyCode

                    Case Keys.Right
                        If namaeno + 10 <= kaidata.maxsha Then
                            namaeno = namaeno + 10
                        Else
                            Beep()
                        End If
                    Case Keys.Left
                        If namaeno - 10 >= 0 Then
                            namaeno = namaeno - 10

                        Else
                            Beep()
                        End If
                End Select
                Call namaehyouji(namaeno)

        End Select
    End Sub

    ''' <summary>
    ''' When focus leaves the end field, an end number smaller than the start number is replaced by
    ''' the start. Both values are then stored in shano1 and shano2 for printing. For start 12 and
    ''' end 8, Textex3 is given the text 12.
    ''' </summary>
    Private Sub Textex3_LostFocus(sender As Object, e As EventArgs) Handles Textex3.LostFocus

        If Val(Textex2.Value) > Val(Textex3.Value) Then
            Textex3.Text = Textex2.Text
        End If
        '9/2追加(3ケタの時)
        shano1 = Val(Textex2.Value)
        shano2 = Val(Textex3.Value)
        '9/2追加まで

    End Sub
End Class
