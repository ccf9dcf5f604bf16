' Lays out the fixed frame and printed captions of one salary withholding slip or salary payment
' report form as ruled lines and label strings, each placed at a fixed offset from the origin (x,
' y) given by the caller. All output goes through the CsmDocument1 helpers hyouRectangle,
' hyouLine, hyoujitext and hyoujitate. Calls to setfont and setsuumoji come before each group of
' labels, and the label calls that follow pass sfont and sdrawformat along. insatuflag selects the
' variant: 0 and 2 are recipient copies, 1 is the tax office copy, 3 becomes either of these
' depending on prngensen.zeimuflag, and 4 and 5 are the municipal copy with an extra header band.
' The only stored values placed on the form are the year and the tax office numbers read from
' datateigi.kaidata.
Imports NorraNex
Partial Public Class frmgensenhyou
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every position is x or y plus a constant, so the caller moves the whole form by changing (x,
    ''' y). The body spans x+11..x+143 and y+15..y+198. Variants 4 and 5 add a header band at
    ''' y+8..y+15, and tax office copies add a filing strip at y+199..y+201. lm, tm, spen, sbrush,
    ''' sfont, sdrawformat and g are passed unchanged into every helper call. row is read in one
    ''' place only: it suppresses the spouse personal number caption when insatuflag is 3 and row is
    ''' 1.
    ''' </summary>
    Private Sub hyoujiwaku(x As Single, y As Single, insatuflag As Integer, row As Single _
                           , lm As Single, tm As Single, sfont As Font, sdrawformat As StringFormat, spen As Pen, sbrush As SolidBrush _
                           , g As Graphics)
        '枠版線
        Dim fusenflag As Integer = 1
        Dim moji As String
        ' suumoji is never assigned in this method, so every helper call receives its default
        ' value 0.
        Dim suumoji As Integer
        ' Held at 0 and passed to every hyouLine and hyouRectangle call.
        Dim kyukei0div As Integer = 0
        ' A 0/1 flag that records whether the yearly salary total reaches a threshold, and the
        ' threshold depends on shayaku.
        Dim kanougaku As Integer
        With CsmDocument1
            '   通常時 イ80 カスタマー:1260x1190
            '0:基本設定
            Select Case datateigi.kojindata.shayaku
                ' shayaku 1, 2 or 3 compares datateigi.nentyoudata.kyukei against 1,500,000, and
                ' any other shayaku compares it against 5,000,000. For example, kyukei 2,000,000
                ' gives kanougaku 1 when shayaku is 2 but 0 when shayaku is 0. A total exactly
                ' equal to the threshold counts as reaching it, because the test is >=.
                Case 1, 2, 3
                    If datateigi.nentyoudata.kyukei >= 1500000 Then kanougaku = 1 Else kanougaku = 0
                Case Else
                    If datateigi.nentyoudata.kyukei >= 5000000 Then kanougaku = 1 Else kanougaku = 0
            End Select
            ' fusenflag is nonzero only for the municipal variants 4 and 5: it is 2 when kanougaku
            ' is 0 and 3 when kanougaku is 1. Every other insatuflag sets it to 0.
            Select Case insatuflag
                Case 4, 5 '国通用の場合のみ
                    If kanougaku = 0 Then
                        fusenflag = 2
                    Else
                        fusenflag = 3
                    End If
                Case Else
                    fusenflag = 0
            End Select
            ' The outer border of the form body is requested for every variant, and all interior
            ' rules below stay inside x+11..x+143, y+15..y+198.
            .hyouRectangle(x + 11, y + 15, x + 143, y + 198, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            Select Case insatuflag
                Case 4, 5 '国通用の場合のみ
                    ' Variants 4 and 5 add a band above the body, split horizontally at y+11.
                    ' Verticals at x+75, x+95.5 and x+125.5, drawn further down, divide it into
                    ' the boxes that receive the ※ captions.
                    .hyouRectangle(x + 11, y + 8, x + 143, y + 15, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    .hyouLine(x + 11, y + 11, x + 143, y + 11, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            End Select
            ' Rules at y+19, y+24 and y+29, starting at x+87, separate the recipient number,
            ' personal number and title rows. The y+32 rule starts at x+92, which leaves room for
            ' the vertical 氏名 caption at x+89. The later captions at y+17, y+21, y+26 and y+31 sit
            ' between these rules.
            .hyouLine(x + 87, y + 19, x + 143, y + 19, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 87, y + 24, x + 143, y + 24, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 87, y + 29, x + 143, y + 29, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 92, y + 32, x + 143, y + 32, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            Select Case insatuflag
                Case 4, 5 '国通用の場合のみ
                    ' Only variants 4 and 5 close the small ※ classification box at the top of the
                    ' address area. The switch on the address verticals further down chooses their
                    ' matching verticals at x+23 and x+28.
                    .hyouLine(x + 18, y + 20, x + 87, y + 20, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            End Select
            ' These full-width rules bound the amount row (y+36..y+47), the dependant count block
            ' (y+47..y+64) and the insurance amount row (y+64..y+75), and y+75 tops the remarks
            ' area. Every caption drawn later in those rows uses a y between the matching pair of
            ' rules.
            .hyouLine(x + 11, y + 36, x + 143, y + 36, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 11, y + 40, x + 143, y + 40, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 11, y + 47, x + 143, y + 47, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 11, y + 56, x + 143, y + 56, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 11, y + 64, x + 143, y + 64, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 11, y + 68, x + 143, y + 68, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 11, y + 75, x + 143, y + 75, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            ' Partial rules inside the dependant count block separate the header captions from
            ' their sub-captions. For example, the x+53..x+101 rule at y+53 sits just above the
            ' 特定, 老人 and その他 captions at y+54.5.
            .hyouLine(x + 25, y + 52, x + 32, y + 52, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 53, y + 53, x + 101, y + 53, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 110, y + 53, x + 134, y + 53, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 11, y + 58, x + 25, y + 58, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 11, y + 68, x + 143, y + 68, suumoji, kyukei0div, lm, tm, spen, sbrush, g)


            ' The rules from y+91 to y+108 form the life insurance breakdown and the housing loan
            ' breakdown. The y+103 rule starts at x+19, so the leftmost caption cell stays one
            ' piece for its three-line label at y+101..y+105.
            .hyouLine(x + 11, y + 91, x + 143, y + 91, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 11, y + 98, x + 143, y + 98, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 19, y + 103, x + 143, y + 103, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 11, y + 108, x + 143, y + 108, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            ' y+119 is the top of the dependant area. Inside the spouse row above it, the rules at
            ' y+111 and y+115 separate furigana, name and personal number, and the rule at y+114
            ' from x+93 splits the right-hand cells.
            .hyouLine(x + 11, y + 119, x + 143, y + 119, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 93, y + 114, x + 143, y + 114, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 18, y + 115, x + 68, y + 115, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 18, y + 111, x + 58, y + 111, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            ' Each dependant slot is 11 units tall and starts at y+119, y+130, y+141 or y+152. In
            ' slot 1, the x+18..x+58 rule at y+122 separates furigana from name. The x+18..x+68
            ' rule at y+126 tops the personal number strip. The slot boundary at y+130 starts at
            ' x+15 so that it also crosses the slot number column.
            .hyouLine(x + 18, y + 126, x + 68, y + 126, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 15, y + 130, x + 68, y + 130, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 18, y + 137, x + 68, y + 137, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 15, y + 141, x + 68, y + 141, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 18, y + 148, x + 68, y + 148, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 15, y + 152, x + 68, y + 152, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 18, y + 159, x + 68, y + 159, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 18, y + 122, x + 58, y + 122, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 18, y + 133, x + 58, y + 133, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 18, y + 144, x + 58, y + 144, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 18, y + 155, x + 58, y + 155, suumoji, kyukei0div, lm, tm, spen, sbrush, g)


            ' The under-16 dependant column (x+73/x+76 to x+127) repeats the same slot pattern.
            ' Strip tops are at y+126, y+137, y+148 and y+159, boundaries from x+73 at y+130,
            ' y+141 and y+152, and furigana rules at y+122, y+133, y+144 and y+155.
            .hyouLine(x + 76, y + 126, x + 127, y + 126, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 73, y + 130, x + 127, y + 130, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 76, y + 137, x + 127, y + 137, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 73, y + 141, x + 127, y + 141, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 76, y + 148, x + 127, y + 148, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 73, y + 152, x + 127, y + 152, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 76, y + 159, x + 127, y + 159, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 76, y + 122, x + 116, y + 122, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 76, y + 133, x + 116, y + 133, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 76, y + 144, x + 116, y + 144, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 76, y + 155, x + 116, y + 155, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            ' The bottom block starts here. y+163..y+179 holds the checkbox columns and the
            ' mid-year and birth date cells. y+173 splits the checkbox and date areas into caption
            ' and mark halves, and y+168 from x+76 adds the sub-header row for 就職, 退職 and the date
            ' parts. y+185 and y+192, starting at x+17, divide the payer rows.
            .hyouLine(x + 11, y + 163, x + 143, y + 163, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 11, y + 173, x + 71, y + 173, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 76, y + 173, x + 143, y + 173, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 11, y + 179, x + 143, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 76, y + 168, x + 143, y + 168, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 17, y + 185, x + 143, y + 185, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 17, y + 192, x + 143, y + 192, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            ' A short rule under the shared 本人が障害者 caption; it spans the 特別 and その他 checkbox
            ' columns between x+41 and x+53.
            .hyouLine(x + 41, y + 167, x + 53, y + 167, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            ' Sets text mode 0 before the first caption of the method, which may be drawn by the
            ' remarks-column switch that follows.
            .setsuumoji(0, sdrawformat)

            ' The remarks column x+127..x+143, y+119..y+163, differs by variant. 0 and 2 strike
            ' the whole column with one diagonal. 1 and 3 caption it 備考 and strike only the part
            ' below y+149. 4 and 5 divide it at y+124, y+148 and y+153 into captioned cells for
            ' the fifth and later dependants' personal numbers.
            Select Case insatuflag
                Case 0, 2
                    .hyouLine(x + 143, y + 119, x + 127, y + 162, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                Case 1, 3
                    '控除対象配偶者
                    .hyouLine(x + 127, y + 149, x + 143, y + 149, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    .hyoujitate(x + 128, y + 121, "（備考）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .hyouLine(x + 143, y + 149, x + 127, y + 163, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                Case 4, 5 '国通用の場合のみ
                    .hyouLine(x + 127, y + 124, x + 143, y + 124, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    .hyouLine(x + 127, y + 148, x + 143, y + 148, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    .hyouLine(x + 127, y + 153, x + 143, y + 153, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    .setfont(sfont, 4, 0, 0, 0)
                    .hyoujitext(x + 127.5, y + 121, "５人目以降の控除対象", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(x + 127.5, y + 123, "扶養親族の個人番号", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(x + 127.5, y + 150, "５人目以降の16歳未満", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(x + 127.5, y + 152, "の扶養親族の個人番号", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            End Select
            '※
            Select Case insatuflag
                Case 4, 5 '国通用の場合のみ
                    ' These verticals divide the header band of variants 4 and 5 into the cells
                    ' captioned ※, ※種別, ※整理番号 and ※ at y+10.
                    .hyouLine(x + 75, y + 8, x + 75, y + 15, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

                    .hyouLine(x + 95.5, y + 8, x + 95.5, y + 15, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    .hyouLine(x + 125.5, y + 8, x + 125.5, y + 15, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            End Select
            ' x+18 bounds the column that holds the 支払を受ける者 caption, and x+87 separates the
            ' address area from the number and name column.
            .hyouLine(x + 18, y + 15, x + 18, y + 36, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            ' For 4 and 5, the x+23 divider starts at y+20 and x+28 closes the ※ classification
            ' box between y+15 and y+20. Other variants run x+23 through the full height from y+15
            ' to y+36.
            Select Case insatuflag
                Case 4, 5 '国通用の場合のみ
                    .hyouLine(x + 28, y + 15, x + 28, y + 20, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    .hyouLine(x + 23, y + 20, x + 23, y + 36, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                Case Else
                    .hyouLine(x + 23, y + 15, x + 23, y + 36, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            End Select
            .hyouLine(x + 87, y + 15, x + 87, y + 36, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 92, y + 29, x + 92, y + 36, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            ' These four dividers split the amount row into five cells. Each amount cell ends just
            ' right of a 円 mark drawn later at x+61.5, x+88, x+114 or x+140.
            .hyouLine(x + 37, y + 36, x + 37, y + 47, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 64, y + 36, x + 64, y + 47, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 91, y + 36, x + 91, y + 47, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 117, y + 36, x + 117, y + 47, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            ' Column dividers of the dependant count block run from y+47 to y+64. The shorter ones
            ' from y+52, y+53 or y+56 split only the sub-caption and value lines under a shared
            ' header, such as x+62 between 人 and 従人 under 特定.
            .hyouLine(x + 32, y + 47, x + 32, y + 64, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 53, y + 47, x + 53, y + 64, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 101, y + 47, x + 101, y + 64, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 110, y + 47, x + 110, y + 64, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 134, y + 47, x + 134, y + 64, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 18, y + 56, x + 18, y + 64, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 25, y + 52, x + 25, y + 64, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 62, y + 56, x + 62, y + 64, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 67, y + 53, x + 67, y + 64, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 73, y + 56, x + 73, y + 64, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 81, y + 56, x + 81, y + 64, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 87, y + 53, x + 87, y + 64, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 96, y + 56, x + 96, y + 64, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 118, y + 56, x + 118, y + 64, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 126, y + 53, x + 126, y + 64, suumoji, kyukei0div, lm, tm, spen, sbrush, g)


            ' The insurance amount row is split into four equal cells about 33 units wide, one for
            ' each caption at y+66.
            .hyouLine(x + 44, y + 64, x + 44, y + 75, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 77, y + 64, x + 77, y + 75, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 110, y + 64, x + 110, y + 75, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            ' The life insurance breakdown row alternates caption and value cells: x+19..x+29 is
            ' the caption for 新生命保険料, x+29..x+44 its value, and so on up to x+127.
            .hyouLine(x + 19, y + 91, x + 19, y + 98, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 29, y + 91, x + 29, y + 98, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 44, y + 91, x + 44, y + 98, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 54, y + 91, x + 54, y + 98, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 68, y + 91, x + 68, y + 98, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 78, y + 91, x + 78, y + 98, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 93, y + 91, x + 93, y + 98, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 103, y + 91, x + 103, y + 98, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 118, y + 91, x + 118, y + 98, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 127, y + 91, x + 127, y + 98, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            ' Dividers of the housing loan breakdown alternate caption and value cells in the same
            ' way, ending at x+118. The loan balance captions at x+106 sit before that last
            ' divider.
            .hyouLine(x + 19, y + 98, x + 19, y + 108, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 30, y + 98, x + 30, y + 108, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 44, y + 98, x + 44, y + 108, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 55, y + 98, x + 55, y + 108, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 80, y + 98, x + 80, y + 108, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 93, y + 98, x + 93, y + 108, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 105, y + 98, x + 105, y + 108, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 118, y + 98, x + 118, y + 108, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            ' x+18 separates the spouse caption column from the rest of the spouse row.
            .hyouLine(x + 18, y + 108, x + 18, y + 119, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            '控除対象配偶者
            Select Case insatuflag
                ' For insatuflag 3 with prngensen.zeimuflag 0, the x+26 divider stops at y+115,
                ' and a diagonal from (x+18, y+119) to (x+68, y+115) crosses the spouse personal
                ' number strip. In every other case, including insatuflag 3 with any other
                ' zeimuflag, the divider runs down to y+119.
                Case 1, 3
                    If insatuflag = 3 And prngensen.zeimuflag = 0 Then
                        .hyouLine(x + 26, y + 108, x + 26, y + 115, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                        .hyouLine(x + 18, y + 119, x + 68, y + 115, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    Else
                        .hyouLine(x + 26, y + 108, x + 26, y + 119, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    End If

                Case Else
                    .hyouLine(x + 26, y + 108, x + 26, y + 119, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            End Select
            ' These dividers bound the spouse 区分 cell at x+58..x+61 and the income, pension and
            ' deduction cells to its right. x+58 and x+61 stop at y+115, so the spouse personal
            ' number strip stays undivided.
            .hyouLine(x + 68, y + 108, x + 68, y + 119, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 80, y + 108, x + 80, y + 119, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 93, y + 108, x + 93, y + 119, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 105, y + 108, x + 105, y + 119, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 118, y + 108, x + 118, y + 119, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 130, y + 108, x + 130, y + 119, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 58, y + 108, x + 58, y + 115, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 61, y + 108, x + 61, y + 115, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            ' x+15 and x+18 bracket the slot number column holding the digits 1 to 4 drawn at
            ' x+16.
            .hyouLine(x + 15, y + 119, x + 15, y + 163, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 18, y + 119, x + 18, y + 163, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            '控除対象配偶者
            Select Case insatuflag
                ' The same zeimuflag rule applies to the four dependant slots. For insatuflag 3
                ' with zeimuflag 0, the x+26 divider is broken at each personal number strip
                ' (y+126..y+130 and so on). Otherwise it runs unbroken from y+119 to y+163.
                Case 1, 3
                    If insatuflag = 3 And prngensen.zeimuflag = 0 Then
                        .hyouLine(x + 26, y + 119, x + 26, y + 126, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                        .hyouLine(x + 26, y + 130, x + 26, y + 137, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                        .hyouLine(x + 26, y + 141, x + 26, y + 148, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                        .hyouLine(x + 26, y + 152, x + 26, y + 159, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    Else
                        .hyouLine(x + 26, y + 119, x + 26, y + 163, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    End If
                Case Else
                    .hyouLine(x + 26, y + 119, x + 26, y + 163, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            End Select
            ' x+58 and x+61 bound each slot's 区分 cell. They are drawn as four 7-unit pieces that
            ' skip each personal number strip, so every strip stays one undivided cell.
            .hyouLine(x + 58, y + 119, x + 58, y + 126, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 58, y + 130, x + 58, y + 137, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 58, y + 141, x + 58, y + 148, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 58, y + 152, x + 58, y + 159, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 61, y + 119, x + 61, y + 126, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 61, y + 130, x + 61, y + 137, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 61, y + 141, x + 61, y + 148, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 61, y + 152, x + 61, y + 159, suumoji, kyukei0div, lm, tm, spen, sbrush, g)


            '横線
            Select Case insatuflag
                ' The case list includes 0 and 2, but the inner test passes only for insatuflag 3
                ' with zeimuflag 0. That case strikes each dependant personal number strip with a
                ' diagonal from x+66 back to x+16.
                Case 0, 2, 3
                    If insatuflag = 3 And prngensen.zeimuflag = 0 Then
                        .hyouLine(x + 66, y + 126, x + 16, y + 130, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                        .hyouLine(x + 66, y + 137, x + 16, y + 141, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                        .hyouLine(x + 66, y + 148, x + 16, y + 152, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                        .hyouLine(x + 66, y + 159, x + 16, y + 163, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    End If
            End Select


            '区分
            .hyouLine(x + 68, y + 119, x + 68, y + 163, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            ' x+68, x+73 and x+76 separate the spouse-side columns from the under-16 column and
            ' its slot number column.
            .hyouLine(x + 73, y + 119, x + 73, y + 163, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 76, y + 119, x + 76, y + 163, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            ' Variants 4 and 5 run the x+85 divider through the personal number strips as well.
            ' Other variants break it at each strip, as they do x+58.
            Select Case insatuflag
                Case 4, 5 '国通用の場合のみ
                    .hyouLine(x + 85, y + 119, x + 85, y + 163, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                Case Else
                    .hyouLine(x + 85, y + 119, x + 85, y + 126, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    .hyouLine(x + 85, y + 130, x + 85, y + 137, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    .hyouLine(x + 85, y + 141, x + 85, y + 148, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    .hyouLine(x + 85, y + 152, x + 85, y + 159, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            End Select
            ' x+127 is the left edge of the remarks column and runs the full dependant height.
            .hyouLine(x + 127, y + 119, x + 127, y + 163, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            ' x+116 and x+119 bound the under-16 区分 cells and skip the personal number strips in
            ' the same way as x+58 and x+61.
            .hyouLine(x + 116, y + 119, x + 116, y + 126, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 116, y + 130, x + 116, y + 137, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 116, y + 141, x + 116, y + 148, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 116, y + 152, x + 116, y + 159, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 119, y + 119, x + 119, y + 126, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 119, y + 130, x + 119, y + 137, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 119, y + 141, x + 119, y + 148, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 119, y + 152, x + 119, y + 159, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            '横線
            Select Case insatuflag
                ' For insatuflag 0 to 3, both branches draw the same four diagonals from x+126 to
                ' x+76 across the under-16 personal number strips, so the result does not depend
                ' on zeimuflag. Variants 4 and 5 get none.
                Case 0, 1, 2, 3
                    If insatuflag = 3 And prngensen.zeimuflag = 0 Then
                        .hyouLine(x + 126, y + 126, x + 76, y + 130, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                        .hyouLine(x + 126, y + 137, x + 76, y + 141, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                        .hyouLine(x + 126, y + 148, x + 76, y + 152, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                        .hyouLine(x + 126, y + 159, x + 76, y + 163, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    Else
                        .hyouLine(x + 126, y + 126, x + 76, y + 130, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                        .hyouLine(x + 126, y + 137, x + 76, y + 141, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                        .hyouLine(x + 126, y + 148, x + 76, y + 152, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                        .hyouLine(x + 126, y + 159, x + 76, y + 163, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    End If
            End Select

            ' The checkbox columns are 6 units wide from x+17 to x+71. x+47 starts at y+167
            ' because 特別 and その他 share the 本人が障害者 header above that line.
            .hyouLine(x + 17, y + 163, x + 17, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 23, y + 163, x + 23, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 29, y + 163, x + 29, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 35, y + 163, x + 35, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 41, y + 163, x + 41, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 47, y + 167, x + 47, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 53, y + 163, x + 53, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 59, y + 163, x + 59, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 65, y + 163, x + 65, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 71, y + 163, x + 71, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            ' This diagonal runs from (x+76, y+163) down to (x+71, y+179) inside the narrow gap
            ' between the checkbox block and the date block.
            .hyouLine(x + 76, y + 163, x + 71, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 76, y + 163, x + 76, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            ' The mid-year and birth date cells are 7 units wide. x+111 separates 就職/退職 and its
            ' date from the birth date, which is split at x+122, x+129 and x+136.
            .hyouLine(x + 111, y + 163, x + 111, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 83, y + 168, x + 83, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 90, y + 168, x + 90, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 97, y + 168, x + 97, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 104, y + 168, x + 104, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            .hyouLine(x + 122, y + 168, x + 122, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 129, y + 168, x + 129, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            .hyouLine(x + 136, y + 168, x + 136, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)

            ' x+17 bounds the vertical 支払者 caption column in the payer area.
            .hyouLine(x + 17, y + 179, x + 17, y + 198, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            ' 0 and 2 start the x+31 divider at y+185 and strike the payer number row
            ' (y+179..y+185) with a diagonal. 1, 3, 4 and 5 divide that row at x+31 and x+77 to
            ' fit the 個人番号又は法人番号 caption and the right-alignment note.
            Select Case insatuflag
                Case 0, 2
                    '退職所得の場合は移動する
                    .hyouLine(x + 31, y + 185, x + 31, y + 198, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    .hyouLine(x + 17, y + 185, x + 143, y + 179, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                Case 1, 3, 4, 5 '国通用の場合のみ給与所得の場合は表示
                    .hyouLine(x + 31, y + 179, x + 31, y + 198, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                    .hyouLine(x + 77, y + 179, x + 77, y + 185, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
            End Select

            Select Case insatuflag
                Case 4, 5 '国通用の場合のみ
                    ' Variants 4 and 5 place a vertical title at the left margin x+5, with a
                    ' circle mark drawn at font size 20 at (x+3, y+11) around the year at (x+5,
                    ' y+12.5). Other variants print a horizontal title line at y+10.
                    .setfont(sfont, 12, 0, 0, 0)
                    .setsuumoji(2, sdrawformat)
                    ' The municipal copy shows the year after datateigi.kaidata.nen. For nen "5",
                    ' Val gives 5, adding 1 gives 6, Str returns " 6" with a sign space, and the
                    ' outer Trim leaves "6". A nen without leading digits gives Val 0, so "1" is
                    ' printed.
                    moji = Trim(Str(Val(Trim(datateigi.kaidata.nen)) + 1))
                    .hyoujitext(x + 5, y + 12.5, moji, suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .setfont(sfont, 20, 0, 0, 0)
                    moji = "○"
                    .hyoujitext(x + 3, y + 11, moji, suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .setfont(sfont, 12, 0, 0, 0)
                    moji = "給与支払報告書"
                    .hyoujitate(x + 5, y + 20, moji, suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    moji = "（個人別明細書）"
                    .hyoujitate(x + 5, y + 70, moji, suumoji, lm, tm, sfont, sdrawformat, 0, g)
                Case Else
                    .setfont(sfont, 12, 0, 0, 0)
                    ' Other variants print nen exactly as stored, without the +1, between the 令和
                    ' and 年分 literals.
                    .hyoujitext(x + 35, y + 10, "令和  " & datateigi.kaidata.nen & " 年分", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(x + 67, y + 10, "給 与 所 得 の 源 泉 徴 収 票", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            End Select

            ' The three-line recipient caption is drawn in text mode 0 at font size 5, inside the
            ' x+11..x+18 column.
            .setfont(sfont, 5, 0, 0, 0)
            .hyoujitext(x + 12, y + 22, "支　払", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 12, y + 25, "を受け", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 12, y + 29, "る  者", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            Select Case insatuflag
                Case 4, 5 '国通用の場合のみ
                    ' Captions for the header band cells and the ※ classification box; they exist
                    ' only on the municipal variants.
                    .hyoujitext(x + 14, y + 10, "※", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(x + 77, y + 10, "※ 種  別", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(x + 102, y + 10, "※ 整 理 番 号", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(x + 127, y + 10, "※", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(x + 19, y + 18, "※ 区　分", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .setsuumoji(2, sdrawformat)
                    .setfont(sfont, 8, 0, 0, 0)
                    .hyoujitate(x + 19, y + 25, "住  所", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                Case Else
                    ' The other variants label the address column 住所又は居所 in one vertical run
                    ' starting at y+20. It passes 1 as the last numeric argument, as the 区分
                    ' captions do, where most vertical captions pass 0.
                    .setsuumoji(2, sdrawformat)
                    .hyoujitate(x + 19.5, y + 20, "住所又は居所", suumoji, lm, tm, sfont, sdrawformat, 1, g)
            End Select

            .setfont(sfont, 5, 0, 0, 0)
            ' The vertical 氏名 caption at x+89 fills the gap left by the y+32 rule starting at
            ' x+92.
            .hyoujitate(x + 89, y + 31, "氏　名", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(0, sdrawformat)
            .setfont(sfont, 5, 0, 0, 0)
            .hyoujitext(x + 87, y + 17, "（受給者番号）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            ' 0 and 2 have no personal number caption. Instead, a diagonal from (x+87, y+24) to
            ' (x+143, y+19) strikes the personal number row.
            Select Case insatuflag
                Case 0, 2
                    .hyouLine(x + 87, y + 24, x + 143, y + 19, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                Case Else
                    .hyoujitext(x + 87, y + 21, "（個人番号）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            End Select

            .hyoujitext(x + 87, y + 26, "（役職名）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 92, y + 31, "（フリガナ）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 5, 0, 0, 0)
            ' The amount row headers sit at y+37.5..y+39, and the 円 marks sit at y+42,
            ' right-aligned within each cell by x position.
            .hyoujitext(x + 17, y + 38, "種　　　　　　別", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 42, y + 38, "支 　払 　金 　額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 4, 0, 0, 0)
            .hyoujitext(x + 67, y + 37.5, "給与所得控除後の金額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 68, y + 39, "（ 調 整 控 除 後 ）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 5, 0, 0, 0)
            .hyoujitext(x + 94, y + 38, "所得控除後の額の合計額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 123, y + 38, "源 泉 徴 収 税 額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 61.5, y + 42, "円", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 88, y + 42, "円", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 114, y + 42, "円", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 140, y + 42, "円", suumoji, lm, tm, sfont, sdrawformat, 0, g)


            ' The dependant count block mixes font sizes 4, 5 and 6. Each setfont call changes the
            ' size only for the captions that follow it, up to the next setfont.
            .setfont(sfont, 5, 0, 0, 0)
            .hyoujitext(x + 12, y + 50, "(源泉)控除対象配偶者", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(x + 14, y + 53, "の有無等", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 35, y + 50, "配偶者(特別)", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 35, y + 53, "控除の額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 62, y + 49, "控除対象扶養親族の数", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 67, y + 51, "（配偶者を除く）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 5, 0, 0, 0)
            .hyoujitext(x + 102, y + 49, "16歳未満", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 102, y + 51, "扶養親族", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 104, y + 53, "　の数", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 135, y + 49, "非居住者", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 137, y + 51, "である", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 135, y + 53, "親族の数", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(x + 117, y + 49, "障害者の数", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 117, y + 51, "（本人を除く）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 5, 0, 0, 0)
            ' 有 and 従有 share the spouse presence cell split at x+18, and each 人/従人 pair lines up
            ' with the dividers at x+62, x+81 and x+96.
            .hyoujitext(x + 14, y + 57.25, "有", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 20, y + 57.25, "従有", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(0, sdrawformat)
            .hyoujitext(x + 27, y + 54, "老人", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(x + 56, y + 54.5, "特　定", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 73, y + 54.5, "老　人", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 91, y + 54.5, "その他", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 115, y + 54.5, "特　別", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 4, 0, 0, 0)
            .hyoujitext(x + 128, y + 54.5, "その他", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 5, 0, 0, 0)
            .hyoujitext(x + 50.5, y + 58, "円", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 4, 0, 0, 0)
            .hyoujitext(x + 60, y + 58, "人", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 63, y + 58, "従人", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 4, 0, 0, 0)
            .hyoujitext(x + 79, y + 58, "人", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 83, y + 58, "従人", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 94, y + 58, "人", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 97, y + 58, "従人", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 108, y + 58, "人", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 124, y + 58, "人", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 132, y + 58, "人", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 141, y + 58, "人", suumoji, lm, tm, sfont, sdrawformat, 0, g)

            ' Insurance row captions sit at y+66, one per cell. The 内 mark at x+20, y+69.5 sits
            ' inside the social insurance cell.
            .setfont(sfont, 5, 0, 0, 0)
            .hyoujitext(x + 20, y + 66, "社会保険料等の金額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 20, y + 69.5, "内", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 54, y + 66, "生命保険料の控除額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 86, y + 66, "地震保険料の控除額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 116, y + 66, "住宅借入金等特別控除の額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            ' The 摘要 caption marks the open remarks area between y+75 and y+91. No rule is drawn
            ' inside that area.
            .hyoujitext(x + 12, y + 77, "（摘要）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 4, 0, 0, 0)
            ' The breakdown captions use font size 4, which lets the two-line labels fit the 5-
            ' and 7-unit row heights between y+91 and y+108.
            .hyoujitext(x + 11.5, y + 93, "生命保険料", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 12.5, y + 95, "の金額の", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 13, y + 97, "内訳", suumoji, lm, tm, sfont, sdrawformat, 0, g)


            .hyoujitext(x + 19.5, y + 94, "新生命保険料", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 21.5, y + 96, "の金額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 44.5, y + 94, "旧生命保険料", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 46.5, y + 96, "の金額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 69.5, y + 94, "介護医療保", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 69.5, y + 96, "険料の金額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 94.5, y + 94, "新個人年金", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 93.5, y + 96, "保険料の金額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 119, y + 94, "旧個人年金", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 118, y + 96, "保険料の金額", suumoji, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 4, 0, 0, 0)
            .hyoujitext(x + 11.5, y + 101, "住宅借入金", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 11.5, y + 103, "等特別控除", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 11.5, y + 105, "の額の内訳", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 19.5, y + 100, "住宅借入金等", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 19.5, y + 102, "特別控除適用数", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 44.5, y + 100, "居住開始年月日", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 44.5, y + 102, "（１回目）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 81, y + 100, "住宅借入金等特別", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 81, y + 102, "控除区分（１回目）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 106, y + 100, "住宅借入金等", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 106, y + 102, "年末残高（１回目）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 19.5, y + 105, "住宅借入金等", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 19.5, y + 107, "特別控除可能額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 44.5, y + 105, "居住開始年月日", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 44.5, y + 107, "（２回目）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 81, y + 105, "住宅借入金等特別", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 81, y + 107, "控除区分（２回目）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 106, y + 105, "住宅借入金等", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 106, y + 107, "年末残高（２回目）", suumoji, lm, tm, sfont, sdrawformat, 0, g)

            ' The spouse caption uses font size 3 for its first line so that the longer bracketed
            ' text fits the 7-unit caption column.
            .setfont(sfont, 3, 0, 0, 0)
            .hyoujitext(x + 11.5, y + 112, "(源泉・特別)", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 4, 0, 0, 0)
            .hyoujitext(x + 11.5, y + 114, "控除対象", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 12, y + 116, "配偶者", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 19, y + 110, "（フリガナ）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 20, y + 113, "氏名", suumoji, lm, tm, sfont, sdrawformat, 0, g)

            Select Case insatuflag
                Case 1, 3, 4, 5 '給通・国通用の場合のみ
                    ' The empty If branch is the skip case: for insatuflag 3 with row 1, no spouse
                    ' personal number caption is drawn. Variants 0 and 2 never draw it.
                    If insatuflag = 3 And row = 1 Then
                    Else
                        .hyoujitext(x + 19, y + 117, "個人番号", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    End If

            End Select

            .setsuumoji(2, sdrawformat)
            ' The spouse 区分 caption is vertical, in the narrow x+58..x+61 cell.
            .hyoujitate(x + 58.5, y + 110, "区分", suumoji, lm, tm, sfont, sdrawformat, 1, g)
            .setsuumoji(0, sdrawformat)
            .setfont(sfont, 5, 0, 0, 0)
            .hyoujitext(x + 70, y + 113, "配偶者の", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 70, y + 115, "合計所得", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 4, 0, 0, 0)
            .hyoujitext(x + 94, y + 110, "国民年金保険", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 94, y + 112, "料等の金額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 94, y + 117, "基礎控除の額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 119, y + 110, "旧長期損害", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 119, y + 112, "保険料の金額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 119, y + 116, "所得金額", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 119, y + 118, "調整控除額", suumoji, lm, tm, sfont, sdrawformat, 0, g)


            .setfont(sfont, 5, 0, 0, 0)
            .setsuumoji(2, sdrawformat)
            ' The vertical group caption for the dependant slots sits in the x+15..x+18 column,
            ' centred near y+133.
            .hyoujitate(x + 12, y + 133, "控除対象扶養親族", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 4, 0, 0, 0)
            .hyoujitate(x + 58.5, y + 121, "区分", suumoji, lm, tm, sfont, sdrawformat, 1, g)
            .hyoujitate(x + 58.5, y + 132, "区分", suumoji, lm, tm, sfont, sdrawformat, 1, g)
            .hyoujitate(x + 58.5, y + 144, "区分", suumoji, lm, tm, sfont, sdrawformat, 1, g)
            .hyoujitate(x + 58.5, y + 155, "区分", suumoji, lm, tm, sfont, sdrawformat, 1, g)

            .setsuumoji(0, sdrawformat)
            ' Each slot gets its number digit and its furigana and name captions at the slot top
            ' plus 2 to 6 units. Slot 2 uses y+132..y+135, matching its y+130 boundary.
            .hyoujitext(x + 16, y + 125, "1", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 19, y + 121, "（フリガナ）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 20, y + 124, "氏名", suumoji, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(x + 16, y + 135, "2", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 19, y + 132, "（フリガナ）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 20, y + 135, "氏名", suumoji, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(x + 16, y + 145, "3", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 19, y + 143, "（フリガナ）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 20, y + 146, "氏名", suumoji, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(x + 16, y + 157, "4", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 19, y + 154, "（フリガナ）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 20, y + 157, "氏名", suumoji, lm, tm, sfont, sdrawformat, 0, g)

            Select Case insatuflag
                Case 1, 3, 4, 5 '給通・国通用の場合のみ
                    ' Dependant personal number captions are printed for 1, 4 and 5, and for 3
                    ' unless zeimuflag is 0. In that excluded case the strips carry diagonals
                    ' instead.
                    If insatuflag = 3 And prngensen.zeimuflag = 0 Then
                    Else

                        .hyoujitext(x + 19, y + 128, "個人番号", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                        .hyoujitext(x + 19, y + 139, "個人番号", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                        .hyoujitext(x + 19, y + 151, "個人番号", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                        .hyoujitext(x + 19, y + 161, "個人番号", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    End If
            End Select

            .setsuumoji(2, sdrawformat)
            .setfont(sfont, 5, 0, 0, 0)
            .hyoujitate(x + 69, y + 130, "１６歳未満の扶養親族", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 4, 0, 0, 0)
            .hyoujitate(x + 116.5, y + 121, "区分", suumoji, lm, tm, sfont, sdrawformat, 1, g)
            .hyoujitate(x + 116.5, y + 132, "区分", suumoji, lm, tm, sfont, sdrawformat, 1, g)
            .hyoujitate(x + 116.5, y + 144, "区分", suumoji, lm, tm, sfont, sdrawformat, 1, g)
            .hyoujitate(x + 116.5, y + 155, "区分", suumoji, lm, tm, sfont, sdrawformat, 1, g)


            .setsuumoji(0, sdrawformat)

            .hyoujitext(x + 74, y + 124, "1", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 77, y + 121, "（フリガナ）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 78, y + 124, "氏名", suumoji, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(x + 74, y + 135, "2", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 77, y + 132, "（フリガナ）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 78, y + 135, "氏名", suumoji, lm, tm, sfont, sdrawformat, 0, g)


            .hyoujitext(x + 74, y + 146, "3", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 77, y + 143, "（フリガナ）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 78, y + 146, "氏名", suumoji, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(x + 74, y + 157, "4", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 77, y + 154, "（フリガナ）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 78, y + 158, "氏名", suumoji, lm, tm, sfont, sdrawformat, 0, g)

            Select Case insatuflag
                Case 1, 3, 4, 5 '給通・国通用の場合のみ
                    If insatuflag = 3 And prngensen.zeimuflag = 0 Then
                    Else

                        ' The under-16 personal number captions also need zeimuflag to differ from
                        ' 1. For example, insatuflag 1 with zeimuflag 1 prints none, while
                        ' insatuflag 4 with zeimuflag 0 prints all four.
                        If prngensen.zeimuflag <> 1 Then
                            .hyoujitext(x + 77, y + 129, "個人番号", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                            .hyoujitext(x + 77, y + 139, "個人番号", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                            .hyoujitext(x + 77, y + 151, "個人番号", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                            .hyoujitext(x + 77, y + 161, "個人番号", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                        End If
                    End If

            End Select

            .setfont(sfont, 5, 0, 0, 0)
            .setsuumoji(2, sdrawformat)
            ' The vertical checkbox captions sit at 6-unit steps from x+13, one per column between
            ' the verticals drawn at x+17 to x+71. 特別 and その他 start lower, under their shared
            ' header.
            .hyoujitate(x + 13, y + 165, "未成年者", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(x + 19, y + 165, "外国人", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(x + 25, y + 165, "死亡退職", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(x + 31, y + 165, "災害者", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(x + 37, y + 165, "乙　　欄", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(x + 43, y + 169, "特別", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(x + 49, y + 168.5, "その他", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(x + 55, y + 165, "寡　　婦", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(x + 61, y + 165, "ひとり親", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(x + 67, y + 165, "勤労学生", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(0, sdrawformat)
            .setfont(sfont, 5, 0, 0, 0)
            .hyoujitext(x + 41, y + 165, "本人が障害者", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(x + 85, y + 166, "中 途 就・退 職", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            ' The birth date header spans the x+111..x+143 cells, and the 元号, 年, 月 and 日
            ' sub-captions at y+170 line up with the dividers at x+122, x+129 and x+136.
            .hyoujitext(x + 115, y + 166, "受  給  者  生  年  月  日", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            .hyoujitext(x + 77, y + 170, "就職", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 84, y + 170, "退職", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 93, y + 170, "年", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 99, y + 170, "月", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 106, y + 170, "日", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 114, y + 170, "元号", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 124, y + 170, "年", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 131, y + 170, "月", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 138, y + 170, "日", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(2, sdrawformat)
            .hyoujitate(x + 13, y + 183, "支 払 者", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            ' The payer number caption and the right-alignment note appear only where that row is
            ' divided rather than struck out, which matches the variant split in the payer rule
            ' switch.
            Select Case insatuflag
                Case 1, 3, 4, 5 '給通・国通用の場合のみ
                    .hyoujitext(x + 17.5, y + 181, "個人番号又は", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(x + 18, y + 183, "法人番号", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(x + 78, y + 182, "（右詰で記載してください。）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            End Select
            .hyoujitext(x + 18, y + 188, "住所（居所）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 18, y + 190, "又は所在地", suumoji, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(x + 17.2, y + 195, "氏名又は名称", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(x + 92, y + 196.5, "（電話）", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 6, 0, 0, 0)
            Select Case insatuflag
                Case 0, 1, 2, 3
                    .setsuumoji(2, sdrawformat)
                    Select Case insatuflag
                        Case 0
                            ' The copy label is vertical at the left margin x+8. 0 and 2 mark the
                            ' recipient copy, 1 the tax office copy, and 3 depends on zeimuflag: 0
                            ' gives the recipient label, any other value the tax office label. 4
                            ' and 5 use the municipal label at y+181.
                            .hyoujitate(x + 8, y + 184, "〈受給者交付用〉", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                        Case 1
                            .hyoujitate(x + 8, y + 184, "〈税務署提出用〉", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                            .setsuumoji(0, sdrawformat)
                            .hyoujitext(x + 17, y + 200, "整理欄", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                            ' Tax office copies add a filing strip below the body, split at x+31
                            ' and x+66, with the tax office number and the filing number taken
                            ' from datateigi.kaidata.
                            .hyouRectangle(x + 11, y + 199, x + 95, y + 201, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                            .hyouLine(x + 31, y + 199, x + 31, y + 201, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                            .hyouLine(x + 66, y + 199, x + 66, y + 201, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                            moji = datateigi.kaidata.zeimushoban
                            ' A number is printed only when Val reads it as at least 1. A string
                            ' such as "0", or one without leading digits, gives less than 1 and
                            ' leaves its cell blank.
                            If Val(moji) >= 1 Then
                                .hyoujitext(x + 35, y + 200, moji, suumoji, lm, tm, sfont, sdrawformat, 0, g)
                            End If
                            moji = datateigi.kaidata.zeimushoseiriban
                            If Val(moji) >= 1 Then
                                .hyoujitext(x + 72, y + 200, moji, suumoji, lm, tm, sfont, sdrawformat, 0, g)
                            End If
                        Case 2
                            .hyoujitate(x + 8, y + 184, "〈受給者交付用〉", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                        Case 3
                            If prngensen.zeimuflag = 0 Then
                                ' The same tax office layout as case 1, chosen for insatuflag 3
                                ' when zeimuflag is any value other than 0.
                                .hyoujitate(x + 8, y + 184, "〈受給者交付用〉", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                            Else
                                .hyoujitate(x + 8, y + 184, "〈税務署提出用〉", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                                .setsuumoji(0, sdrawformat)
                                .hyoujitext(x + 17, y + 200, "整理欄", suumoji, lm, tm, sfont, sdrawformat, 0, g)
                                .hyouRectangle(x + 11, y + 199, x + 95, y + 201, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                                .hyouLine(x + 31, y + 199, x + 31, y + 201, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                                .hyouLine(x + 66, y + 199, x + 66, y + 201, suumoji, kyukei0div, lm, tm, spen, sbrush, g)
                                moji = datateigi.kaidata.zeimushoban
                                If Val(moji) >= 1 Then
                                    .hyoujitext(x + 35, y + 200, moji, suumoji, lm, tm, sfont, sdrawformat, 0, g)
                                End If
                                moji = datateigi.kaidata.zeimushoseiriban
                                If Val(moji) >= 1 Then
                                    .hyoujitext(x + 72, y + 200, moji, suumoji, lm, tm, sfont, sdrawformat, 0, g)
                                End If
                            End If
                    End Select
                Case 4, 5
                    .hyoujitate(x + 8, y + 181, "〈市区町村提出用〉", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            End Select
            Select Case insatuflag
                Case 5
                    ' Adding 普通徴収希望 in the remarks area at y+83 is the only point in this method
                    ' where variant 5 differs from variant 4.
                    .setfont(sfont, 6, 0, 0, 0)
                    .hyoujitext(x + 122, y + 83, "普通徴収希望", suumoji, lm, tm, sfont, sdrawformat, 0, g)
            End Select
        End With
    End Sub

End Class
