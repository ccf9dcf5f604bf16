' Draws the fixed printed part of an annual salary slip onto a Graphics surface: the ruled grid,
' the column captions, the title and the copy designation. The caller's person data is not drawn
' here; only the year and the two tax-office numbers come from datateigi. insatuflag picks the
' variant: 0 and 2 are recipient copies, 1 is the tax-office copy, 3 switches between those two on
' Prngensen.zeimuflag, and 4 and 5 draw the municipal report layout. Every mark goes through
' CsmDocument1 helpers, whose font and string-format state is changed by setfont and setsuumoji as
' drawing proceeds. Each caption therefore takes the size and format of the most recent setfont or
' setsuumoji call above it, so the order of calls matters.
Option Strict Off
Option Explicit On

Partial Public Class Frmgensenhyou
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' x and y shift the whole form and are added to every coordinate passed to the helpers, so one
    ''' grid can be placed anywhere on the page. insatuflag is read in many Select blocks to add,
    ''' strike out or relabel cells. row is read only once, to decide whether the spouse number
    ''' caption appears. lm, tm, the font, format, pen, brush and Graphics are passed on unchanged,
    ''' except that sfont and sdrawformat are reconfigured in place by setfont and setsuumoji.
    ''' </summary>
    Private Sub Hyoujiwaku(ByVal x As Single, ByVal y As Single, ByVal insatuflag As Integer, ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)

        Dim moji As String

        ' sen is passed to every helper call and is never reassigned, so it stays 0. The few
        ' captions in the 区分 and address columns pass the literal 1 in that argument instead, and
        ' what that changes is decided inside hyoujitate.
        Dim sen As Integer = 0
        ' hyousen is never assigned in this method, so every helper call receives the Integer
        ' default of 0.
        Dim hyousen As Integer

        Dim preramen As Integer

        Select Case datateigi.kojindata.shayaku
            Case 1 To 3
                If datateigi.nentyoudata.kyukei >= 1500000 Then
                    '税額表でない場合　高額は　１　それ以外 ０
                    preramen = 1
                Else
                    preramen = 0

                End If
            Case Else

                If datateigi.nentyoudata.kyukei >= 5000000 Then
                    preramen = 1
                Else
                    preramen = 0
                End If


        End Select


        ' = 枠の記入

        Select Case insatuflag

            Case 0, 2

            Case 1, 3

            Case 4, 5

        End Select

        '外枠
        CsmDocument1.hyouRectangle(11 + x, 15 + y, 143 + x, 198 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        ' Variants 4 and 5 add a header band above the main box, from 8 to 15, split by a
        ' horizontal at 11. The ※ captions drawn later sit in that band; other variants leave the
        ' space above 15 free for the horizontal title.
        Select Case insatuflag
            Case 4, 5
                '外枠の上部
                CsmDocument1.hyouRectangle(11 + x, 8 + y, 143 + x, 15 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                CsmDocument1.hyouLine(11 + x, 11 + y, 143 + x, 11 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        End Select
        ' These rules split the right-hand block from 87 to 143 into the recipient-number,
        ' individual-number, title and furigana rows. The rule at 32 starts at 92 rather than 87,
        ' which leaves the 87–92 strip open for the vertical 氏名 caption drawn later at 89.
        CsmDocument1.hyouLine(87 + x, 19 + y, 143 + x, 19 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(87 + x, 24 + y, 143 + x, 24 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(87 + x, 29 + y, 143 + x, 29 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(92 + x, 32 + y, 143 + x, 32 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        ' Only the municipal layout separates a 区分 row from 15 to 20 across the address area. The
        ' vertical at 28 drawn later closes off its caption cell.
        Select Case insatuflag
            Case 4, 5
                CsmDocument1.hyouLine(18 + x, 20 + y, 87 + x, 20 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        End Select

        ' These full-width rules fix the horizontal bands used by the captions further down. They
        ' are 36–40 for the amount headings, 40–47 for the amounts, 47–56 for the dependent
        ' headings, 56–64 for the counts, 64–68 for the insurance headings and 68–75 for their
        ' values. From 75 to 91 is the open 摘要 area.
        CsmDocument1.hyouLine(11 + x, 36 + y, 143 + x, 36 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(11 + x, 40 + y, 143 + x, 40 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(11 + x, 47 + y, 143 + x, 47 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(11 + x, 56 + y, 143 + x, 56 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(11 + x, 64 + y, 143 + x, 64 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(11 + x, 68 + y, 143 + x, 68 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(11 + x, 75 + y, 143 + x, 75 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        ' These short rules split the heading cells of the counts band. 25–32 at 52 sets off 老人
        ' under the spouse column. 53–101 and 110–134 at 53 separate the group headings from the
        ' 特定/老人/その他 and 特別/その他 sub-headings.
        CsmDocument1.hyouLine(25 + x, 52 + y, 32 + x, 52 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(53 + x, 53 + y, 101 + x, 53 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(110 + x, 53 + y, 134 + x, 53 + y, hyousen, sen, lm, tm, spen, sbrush, g)


        ' The rule at 58 from 11 to 25 closes the small 有/従有 cell under the spouse heading.
        CsmDocument1.hyouLine(11 + x, 58 + y, 25 + x, 58 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(11 + x, 68 + y, 143 + x, 68 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        ' Rules at 91, 98, 108 and 119 bound the life-insurance breakdown, the housing-loan
        ' breakdown and the spouse row. The rule at 103 starts at 19 so the label column keeps one
        ' tall cell, and splits the housing-loan band into its two caption lines. The rule at 114
        ' splits only the right part of the spouse row, from 93 onward, into two stacked cells.
        CsmDocument1.hyouLine(11 + x, 91 + y, 143 + x, 91 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(11 + x, 98 + y, 143 + x, 98 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(19 + x, 103 + y, 143 + x, 103 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(11 + x, 108 + y, 143 + x, 108 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(11 + x, 119 + y, 143 + x, 119 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(93 + x, 114 + y, 143 + x, 114 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        ' In the spouse row the rule at 111 ends at 58, before the 区分 column, and separates the
        ' furigana from the name. The rule at 115 ends at 68 and separates the name from the
        ' number strip of 115–119.
        CsmDocument1.hyouLine(18 + x, 115 + y, 68 + x, 115 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(18 + x, 111 + y, 58 + x, 111 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(18 + x, 126 + y, 68 + x, 126 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        ' Each control dependent occupies 11 units. For the second one, 130–133 is furigana,
        ' 133–137 is name and 137–141 is the number strip. Row boundaries at 130, 141 and 152
        ' start at 15 so they also cross the 15–18 index column; the internal rules start at 18.
        CsmDocument1.hyouLine(15 + x, 130 + y, 68 + x, 130 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(18 + x, 137 + y, 68 + x, 137 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(15 + x, 141 + y, 68 + x, 141 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(18 + x, 148 + y, 68 + x, 148 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(15 + x, 152 + y, 68 + x, 152 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(18 + x, 159 + y, 68 + x, 159 + y, hyousen, sen, lm, tm, spen, sbrush, g)


        ' The furigana rules stop at 58 so they do not cross the 58–61 区分 column.
        CsmDocument1.hyouLine(18 + x, 122 + y, 58 + x, 122 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(18 + x, 133 + y, 58 + x, 133 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(18 + x, 144 + y, 58 + x, 144 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(18 + x, 155 + y, 58 + x, 155 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        ' The under-16 block repeats the dependent row pattern between 73/76 and 127. Its furigana
        ' rules stop at 116, in front of its own 区分 column from 116 to 119.
        CsmDocument1.hyouLine(76 + x, 126 + y, 127 + x, 126 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(73 + x, 130 + y, 127 + x, 130 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(76 + x, 137 + y, 127 + x, 137 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(73 + x, 141 + y, 127 + x, 141 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(76 + x, 148 + y, 127 + x, 148 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(73 + x, 152 + y, 127 + x, 152 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(76 + x, 159 + y, 127 + x, 159 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        CsmDocument1.hyouLine(76 + x, 122 + y, 116 + x, 122 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(76 + x, 133 + y, 116 + x, 133 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(76 + x, 144 + y, 116 + x, 144 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(76 + x, 155 + y, 116 + x, 155 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        ' Bottom section rules. 163 closes the dependent blocks. 173 is drawn in two pieces so the
        ' 71–76 strip stays open. 168 starts at 76 and sits under the mid-job and birth-date
        ' headings. 179 closes the status checkboxes. 185 and 192 start at 17 and divide the payer
        ' block into number, address and name rows.
        CsmDocument1.hyouLine(11 + x, 163 + y, 143 + x, 163 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(11 + x, 173 + y, 71 + x, 173 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(76 + x, 173 + y, 143 + x, 173 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(11 + x, 179 + y, 143 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(76 + x, 168 + y, 143 + x, 168 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(17 + x, 185 + y, 143 + x, 185 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(17 + x, 192 + y, 143 + x, 192 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        ' This short rule under the 本人が障害者 heading makes that heading span the 41–47 and 47–53
        ' columns, whose divider starts at 167.
        CsmDocument1.hyouLine(41 + x, 167 + y, 53 + x, 167 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        ' Format 0 set here stays in force for the text calls below until the next setsuumoji,
        ' including the （備考） caption in variants 1 and 3.
        CsmDocument1.setsuumoji(0, sdrawformat)

        ' This block fills the 127–143 column beside the dependent blocks. Variants 0 and 2 strike
        ' the whole column with one diagonal. Variants 1 and 3 caption it 備考, rule it at 149 and
        ' strike only the part from 149 to 163. Variants 4 and 5 rule it at 124, 148 and 153 and
        ' label the cells for the numbers of the fifth and later dependents.
        Select Case insatuflag
            Case 0, 2
                CsmDocument1.hyouLine(143 + x, 119 + y, 127 + x, 162 + y, hyousen, sen, lm, tm, spen, sbrush, g)
            Case 1, 3
                CsmDocument1.hyouLine(127 + x, 149 + y, 143 + x, 149 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                CsmDocument1.hyoujitate(128 + x, 121 + y, "（備考）", hyousen, lm, tm, sfont, sdrawformat, sen, g)

                CsmDocument1.hyouLine(143 + x, 149 + y, 127 + x, 163 + y, hyousen, sen, lm, tm, spen, sbrush, g)
            Case 4, 5
                CsmDocument1.hyouLine(127 + x, 124 + y, 143 + x, 124 + y, hyousen, sen, lm, tm, spen, sbrush, g)

                CsmDocument1.hyouLine(127 + x, 148 + y, 143 + x, 148 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                CsmDocument1.hyouLine(127 + x, 153 + y, 143 + x, 153 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                ' Size 4 set here also applies to later captions until the title block resets the
                ' font.
                CsmDocument1.setfont(sfont, 4, 0, 0, 0)
                CsmDocument1.hyoujitext(127.5 + x, 121 + y, "５人目以降の控除対象", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                CsmDocument1.hyoujitext(127.5 + x, 123 + y, "扶養親族の個人番号", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                CsmDocument1.hyoujitext(127.5 + x, 150 + y, "５人目以降の16歳未満", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                CsmDocument1.hyoujitext(127.5 + x, 152 + y, "の扶養親族の個人番号", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        End Select


        ' These dividers split the municipal header band at 75, 95.5 and 125.5 into the cells that
        ' take the ※ captions drawn further down.
        Select Case insatuflag
            Case 4, 5

                CsmDocument1.hyouLine(75 + x, 8 + y, 75 + x, 15 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                CsmDocument1.hyouLine(95.5 + x, 8 + y, 95.5 + x, 15 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                CsmDocument1.hyouLine(125.5 + x, 8 + y, 125.5 + x, 15 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        End Select

        ' The vertical at 18 separates the 支払を受ける者 label from the address area. For 4 and 5 the
        ' address divider at 23 starts at 20 and a short divider at 28 closes the 区分 cell. Other
        ' variants run the 23 divider the full 15–36.
        CsmDocument1.hyouLine(18 + x, 15 + y, 18 + x, 36 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        Select Case insatuflag
            Case 4, 5
                CsmDocument1.hyouLine(28 + x, 15 + y, 28 + x, 20 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                CsmDocument1.hyouLine(23 + x, 20 + y, 23 + x, 36 + y, hyousen, sen, lm, tm, spen, sbrush, g)
            Case Else
                CsmDocument1.hyouLine(23 + x, 15 + y, 23 + x, 36 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        End Select

        ' 87 separates the address area from the number/title/name block. 92 opens the narrow
        ' column for the 氏名 caption from 29 down to 36.
        CsmDocument1.hyouLine(87 + x, 15 + y, 87 + x, 36 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(92 + x, 29 + y, 92 + x, 36 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        ' The columns at 37, 64, 91 and 117 make five cells in the amount bands. Their right edges
        ' are where the 円 marks are placed later, just inside each divider.
        CsmDocument1.hyouLine(37 + x, 36 + y, 37 + x, 47 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(64 + x, 36 + y, 64 + x, 47 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(91 + x, 36 + y, 91 + x, 47 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(117 + x, 36 + y, 117 + x, 47 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        ' These verticals divide the counts band under the headings drawn later. The spouse
        ' columns are 11–32 and 32–53, the dependent kinds end at 101, and the 16-under,
        ' disability and non-resident counts end at 110, 134 and 143. The shorter dividers start
        ' at 52, 53 or 56 so they cut only the sub-heading and value rows.
        CsmDocument1.hyouLine(32 + x, 47 + y, 32 + x, 64 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(53 + x, 47 + y, 53 + x, 64 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(101 + x, 47 + y, 101 + x, 64 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(110 + x, 47 + y, 110 + x, 64 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(134 + x, 47 + y, 134 + x, 64 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(18 + x, 56 + y, 18 + x, 64 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(25 + x, 52 + y, 25 + x, 64 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(62 + x, 56 + y, 62 + x, 64 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(67 + x, 53 + y, 67 + x, 64 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(73 + x, 56 + y, 73 + x, 64 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(81 + x, 56 + y, 81 + x, 64 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(87 + x, 53 + y, 87 + x, 64 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(96 + x, 56 + y, 96 + x, 64 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(118 + x, 56 + y, 118 + x, 64 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(126 + x, 53 + y, 126 + x, 64 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        ' Three dividers give the four insurance cells of about 33 units each: social insurance,
        ' life insurance, earthquake insurance and housing-loan deduction.
        CsmDocument1.hyouLine(44 + x, 64 + y, 44 + x, 75 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(77 + x, 64 + y, 77 + x, 75 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(110 + x, 64 + y, 110 + x, 75 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        ' The life-insurance band alternates a caption cell and a value cell after the 11–19
        ' label: 19–29/29–44, 44–54/54–68, 68–78/78–93, 93–103/103–118 and 118–127/127–143. The
        ' captions drawn later at 19.5, 44.5, 69.5, 94.5 and 119 land in the caption cells.
        CsmDocument1.hyouLine(19 + x, 91 + y, 19 + x, 98 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(29 + x, 91 + y, 29 + x, 98 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(44 + x, 91 + y, 44 + x, 98 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(54 + x, 91 + y, 54 + x, 98 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(68 + x, 91 + y, 68 + x, 98 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(78 + x, 91 + y, 78 + x, 98 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(93 + x, 91 + y, 93 + x, 98 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(103 + x, 91 + y, 103 + x, 98 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(118 + x, 91 + y, 118 + x, 98 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(127 + x, 91 + y, 127 + x, 98 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        ' The housing-loan band uses the same caption/value pattern with different widths:
        ' 19–30/30–44, 44–55/55–80, 80–93/93–105 and 105–118/118–143.
        CsmDocument1.hyouLine(19 + x, 98 + y, 19 + x, 108 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(30 + x, 98 + y, 30 + x, 108 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(44 + x, 98 + y, 44 + x, 108 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(55 + x, 98 + y, 55 + x, 108 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(80 + x, 98 + y, 80 + x, 108 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(93 + x, 98 + y, 93 + x, 108 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(105 + x, 98 + y, 105 + x, 108 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(118 + x, 98 + y, 118 + x, 108 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        CsmDocument1.hyouLine(18 + x, 108 + y, 18 + x, 119 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        ' For variant 3 with zeimuflag 0, the divider at 26 stops at 115 and a diagonal from
        ' (18,119) to (68,115) strikes out the spouse number strip. Every other combination draws
        ' the divider through the whole spouse row.
        Select Case insatuflag


            Case 1, 3
                If insatuflag = 3 And Prngensen.zeimuflag = 0 Then

                    CsmDocument1.hyouLine(26 + x, 108 + y, 26 + x, 115 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                    CsmDocument1.hyouLine(18 + x, 119 + y, 68 + x, 115 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                Else
                    CsmDocument1.hyouLine(26 + x, 108 + y, 26 + x, 119 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                End If
            Case Else
                CsmDocument1.hyouLine(26 + x, 108 + y, 26 + x, 119 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        End Select

        ' These verticals divide the spouse row into caption and value cells for total income, the
        ' two-line pension/basic-deduction pair and the long-term insurance/income-adjustment
        ' pair.
        CsmDocument1.hyouLine(68 + x, 108 + y, 68 + x, 119 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(80 + x, 108 + y, 80 + x, 119 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(93 + x, 108 + y, 93 + x, 119 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(105 + x, 108 + y, 105 + x, 119 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(118 + x, 108 + y, 118 + x, 119 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(130 + x, 108 + y, 130 + x, 119 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        ' The spouse 区分 column from 58 to 61 is closed only down to 115, so the number strip below
        ' runs under it.
        CsmDocument1.hyouLine(58 + x, 108 + y, 58 + x, 115 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(61 + x, 108 + y, 61 + x, 115 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        ' The verticals at 15 and 18 frame the index column, where the numbers 1 to 4 are printed
        ' for the four dependent rows.
        CsmDocument1.hyouLine(15 + x, 119 + y, 15 + x, 163 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(18 + x, 119 + y, 18 + x, 163 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        ' With variant 3 and zeimuflag 0, the divider at 26 is drawn only inside the furigana/name
        ' parts of each row, leaving each number strip undivided for the diagonal drawn below.
        ' Otherwise it runs from 119 to 163.
        Select Case insatuflag
            Case 1, 3
                If insatuflag = 3 And Prngensen.zeimuflag = 0 Then

                    CsmDocument1.hyouLine(26 + x, 119 + y, 26 + x, 126 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                    CsmDocument1.hyouLine(26 + x, 130 + y, 26 + x, 137 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                    CsmDocument1.hyouLine(26 + x, 141 + y, 26 + x, 148 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                    CsmDocument1.hyouLine(26 + x, 152 + y, 26 + x, 159 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                Else
                    CsmDocument1.hyouLine(26 + x, 119 + y, 26 + x, 163 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                End If
            Case Else
                CsmDocument1.hyouLine(26 + x, 119 + y, 26 + x, 163 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        End Select


        ' These draw the 区分 column sides at 58 and 61 in the name part of each dependent row,
        ' stopping above the number strips.
        CsmDocument1.hyouLine(58 + x, 119 + y, 58 + x, 126 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(58 + x, 130 + y, 58 + x, 137 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(58 + x, 141 + y, 58 + x, 148 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(58 + x, 152 + y, 58 + x, 159 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        CsmDocument1.hyouLine(61 + x, 119 + y, 61 + x, 126 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(61 + x, 130 + y, 61 + x, 137 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(61 + x, 141 + y, 61 + x, 148 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(61 + x, 152 + y, 61 + x, 159 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        ' These diagonals strike each dependent's number strip, for example (66,126) to (16,130)
        ' for the first row. Although variants 0 and 2 enter this case, the inner condition holds
        ' only for variant 3 with zeimuflag 0.
        Select Case insatuflag
            Case 0, 2, 3
                If insatuflag = 3 And Prngensen.zeimuflag = 0 Then
                    CsmDocument1.hyouLine(66 + x, 126 + y, 16 + x, 130 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                    CsmDocument1.hyouLine(66 + x, 137 + y, 16 + x, 141 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                    CsmDocument1.hyouLine(66 + x, 148 + y, 16 + x, 152 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                    CsmDocument1.hyouLine(66 + x, 159 + y, 16 + x, 163 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                End If

        End Select


        ' 68 closes the dependent block, 73–76 is the index column of the under-16 block, and both
        ' run the full 119–163.
        CsmDocument1.hyouLine(68 + x, 119 + y, 68 + x, 163 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(73 + x, 119 + y, 73 + x, 163 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(76 + x, 119 + y, 76 + x, 163 + y, hyousen, sen, lm, tm, spen, sbrush, g)


        ' The municipal layout runs the divider at 85 the full height. The other variants draw it
        ' only in the name parts so that the under-16 number strips stay open for their diagonals.
        Select Case insatuflag
            Case 4, 5
                CsmDocument1.hyouLine(85 + x, 119 + y, 85 + x, 163 + y, hyousen, sen, lm, tm, spen, sbrush, g)

            Case Else
                CsmDocument1.hyouLine(85 + x, 119 + y, 85 + x, 126 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                CsmDocument1.hyouLine(85 + x, 130 + y, 85 + x, 137 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                CsmDocument1.hyouLine(85 + x, 141 + y, 85 + x, 148 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                CsmDocument1.hyouLine(85 + x, 152 + y, 85 + x, 159 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        End Select


        ' 127 closes the under-16 block. 116 and 119 bound its 区分 column in the name parts only.
        CsmDocument1.hyouLine(127 + x, 119 + y, 127 + x, 163 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(116 + x, 119 + y, 116 + x, 126 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(116 + x, 130 + y, 116 + x, 137 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(116 + x, 141 + y, 116 + x, 148 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(116 + x, 152 + y, 116 + x, 159 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(119 + x, 119 + y, 119 + x, 126 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(119 + x, 130 + y, 119 + x, 137 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(119 + x, 141 + y, 119 + x, 148 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(119 + x, 152 + y, 119 + x, 159 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        ' Variants 0 to 3 strike every under-16 number strip with a diagonal, for example
        ' (126,126) to (76,130), whatever zeimuflag holds. Variants 4 and 5 skip this block, so
        ' those strips stay open.
        Select Case insatuflag
            Case 0 To 3
                If insatuflag = 3 And Prngensen.zeimuflag = 0 Then
                    CsmDocument1.hyouLine(126 + x, 126 + y, 76 + x, 130 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                    CsmDocument1.hyouLine(126 + x, 137 + y, 76 + x, 141 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                    CsmDocument1.hyouLine(126 + x, 148 + y, 76 + x, 152 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                    CsmDocument1.hyouLine(126 + x, 159 + y, 76 + x, 163 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                Else
                    CsmDocument1.hyouLine(126 + x, 126 + y, 76 + x, 130 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                    CsmDocument1.hyouLine(126 + x, 137 + y, 76 + x, 141 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                    CsmDocument1.hyouLine(126 + x, 148 + y, 76 + x, 152 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                    CsmDocument1.hyouLine(126 + x, 159 + y, 76 + x, 163 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                End If

        End Select


        ' The status checkboxes from 11 to 71 are 6 units wide. Each takes one vertical caption 2
        ' units in from its left edge: 11–17 holds 未成年者 at 13 and 65–71 holds 勤労学生 at 67. The
        ' divider at 47 starts at 167 so the 本人が障害者 heading spans 41–53.
        CsmDocument1.hyouLine(17 + x, 163 + y, 17 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(23 + x, 163 + y, 23 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(29 + x, 163 + y, 29 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(35 + x, 163 + y, 35 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(41 + x, 163 + y, 41 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(47 + x, 167 + y, 47 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(53 + x, 163 + y, 53 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(59 + x, 163 + y, 59 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(65 + x, 163 + y, 65 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(71 + x, 163 + y, 71 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(76 + x, 163 + y, 71 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        ' 76 and 111 bound the mid-job block and the birth-date block. The dividers from 168 make
        ' five mid-job cells (就職, 退職, 年, 月, 日) and four birth-date cells (元号, 年, 月, 日).
        CsmDocument1.hyouLine(76 + x, 163 + y, 76 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(111 + x, 163 + y, 111 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(83 + x, 168 + y, 83 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(90 + x, 168 + y, 90 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(97 + x, 168 + y, 97 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(104 + x, 168 + y, 104 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(122 + x, 168 + y, 122 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(129 + x, 168 + y, 129 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        CsmDocument1.hyouLine(136 + x, 168 + y, 136 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)

        ' 17 separates the vertical 支払者 label from the payer rows 179–185, 185–192 and 192–198.
        CsmDocument1.hyouLine(17 + x, 179 + y, 17 + x, 198 + y, hyousen, sen, lm, tm, spen, sbrush, g)


        ' In the payer number row, variants 0 and 2 strike the row from (17,185) to (143,179) and
        ' start the caption divider at 31 only from 185. Every other variant keeps the row open,
        ' runs 31 from 179 and adds a divider at 77 in front of the 右詰 note.
        Select Case insatuflag
            Case 0, 2
                CsmDocument1.hyouLine(31 + x, 185 + y, 31 + x, 198 + y, hyousen, sen, lm, tm, spen, sbrush, g)

                CsmDocument1.hyouLine(17 + x, 185 + y, 143 + x, 179 + y, hyousen, sen, lm, tm, spen, sbrush, g)
            Case 1, 3 To 5
                CsmDocument1.hyouLine(31 + x, 179 + y, 31 + x, 198 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                CsmDocument1.hyouLine(77 + x, 179 + y, 77 + x, 185 + y, hyousen, sen, lm, tm, spen, sbrush, g)
        End Select


        ' The municipal report prints a year number and a vertical title just left of the box at x
        ' 5. Every other variant prints the era year and the slip title above the box.
        Select Case insatuflag
            Case 4, 5
                CsmDocument1.setfont(sfont, 12, 0, 0, 0)
                CsmDocument1.setsuumoji(2, sdrawformat)
                ' The year shown is nen plus one. For nen "5", Val gives 5, adding 1 gives 6, Str
                ' returns " 6" with its sign space and Trim leaves "6". A blank or non-numeric nen
                ' makes Val 0 and prints "1".
                moji = Trim(Str(Val(Trim(datateigi.kaidata.nen)) + 1))
                CsmDocument1.hyoujitext(5 + x, 12.5 + y, moji, hyousen, lm, tm, sfont, sdrawformat, sen, g)
                CsmDocument1.setfont(sfont, 20, 0, 0, 0)
                moji = "○"
                ' The ring is drawn at size 20, a little up and left of the year number, and the
                ' font is set back to 12 for the title that follows.
                CsmDocument1.hyoujitext(3 + x, 11 + y, moji, hyousen, lm, tm, sfont, sdrawformat, sen, g)

                CsmDocument1.setfont(sfont, 12, 0, 0, 0)
                moji = "給与支払報告書"
                CsmDocument1.hyoujitate(5 + x, 20 + y, moji, hyousen, lm, tm, sfont, sdrawformat, sen, g)
                moji = "（個人別明細書）"
                CsmDocument1.hyoujitate(5 + x, 70 + y, moji, hyousen, lm, tm, sfont, sdrawformat, sen, g)
            ' Here nen is concatenated as stored, without conversion or increment. For nen "5" the
            ' text is "令和  5 年分".
            Case Else
                CsmDocument1.setfont(sfont, 12, 0, 0, 0)

                CsmDocument1.hyoujitext(35 + x, 10 + y, "令和  " + datateigi.kaidata.nen + " 年分", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                CsmDocument1.hyoujitext(67 + x, 10 + y, "給 与 所 得 の 源 泉 徴 収 票", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        End Select
        ' Size 5 must be restored here because both title branches left the font at 12.
        CsmDocument1.setfont(sfont, 5, 0, 0, 0)
        CsmDocument1.hyoujitext(12 + x, 22 + y, "支　払", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(12 + x, 25 + y, "を受け", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitext(12 + x, 29 + y, "る  者", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        ' Variants 4 and 5 caption the header band with ※ fields and draw a short 住所 at size 8.
        ' The others draw the longer 住所又は居所 at the current size 5 and pass 1 in place of sen. Both
        ' branches switch to format 2 first, because the address caption is drawn with hyoujitate.
        Select Case insatuflag
            Case 4, 5

                CsmDocument1.hyoujitext(14 + x, 10 + y, "※", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                CsmDocument1.hyoujitext(77 + x, 10 + y, "※ 種  別", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                CsmDocument1.hyoujitext(102 + x, 10 + y, "※ 整 理 番 号", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                CsmDocument1.hyoujitext(127 + x, 10 + y, "※", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                CsmDocument1.hyoujitext(19 + x, 18 + y, "※ 区　分", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                CsmDocument1.setsuumoji(2, sdrawformat)
                CsmDocument1.setfont(sfont, 8, 0, 0, 0)
                CsmDocument1.hyoujitate(19 + x, 25 + y, "住  所", hyousen, lm, tm, sfont, sdrawformat, sen, g)
            Case Else
                CsmDocument1.setsuumoji(2, sdrawformat)
                CsmDocument1.hyoujitate(19.5 + x, 20 + y, "住所又は居所", hyousen, lm, tm, sfont, sdrawformat, 1, g)
        End Select

        ' The font is reset to 5 because the municipal branch left it at 8. The format goes back
        ' to 0 so the bracketed row captions that follow are drawn with hyoujitext settings.
        CsmDocument1.setfont(sfont, 5, 0, 0, 0)
        CsmDocument1.hyoujitate(89 + x, 31 + y, "氏　名", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setsuumoji(0, sdrawformat)
        CsmDocument1.setfont(sfont, 5, 0, 0, 0)
        CsmDocument1.hyoujitext(87 + x, 17 + y, "（受給者番号）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        ' Variants 0 and 2 strike the individual-number row, from (87,24) to (143,19), instead of
        ' labelling it. All other variants print （個人番号） in that row.
        Select Case insatuflag
            Case 0, 2

                CsmDocument1.hyouLine(87 + x, 24 + y, 143 + x, 19 + y, hyousen, sen, lm, tm, spen, sbrush, g)
            Case Else
                CsmDocument1.hyoujitext(87 + x, 21 + y, "（個人番号）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        End Select

        CsmDocument1.hyoujitext(87 + x, 26 + y, "（役職名）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(92 + x, 31 + y, "（フリガナ）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 5, 0, 0, 0)
        ' The amount headings are centred in their cells by hand-picked x values. The two-line
        ' after-deduction caption is dropped to size 4 to fit the 64–91 cell, and the size goes
        ' back to 5 before the last two headings.
        CsmDocument1.hyoujitext(17 + x, 38 + y, "種　　　　　　別", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(42 + x, 38 + y, "支 　払 　金 　額", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 4, 0, 0, 0)
        CsmDocument1.hyoujitext(67 + x, 37.5 + y, "給与所得控除後の金額", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(68 + x, 39 + y, "（ 調 整 控 除 後 ）", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.setfont(sfont, 5, 0, 0, 0)
        CsmDocument1.hyoujitext(94 + x, 38 + y, "所得控除後の額の合計額", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(123 + x, 38 + y, "源 泉 徴 収 税 額", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        ' The 円 marks sit just inside the right dividers at 64, 91, 117 and 143, so amounts drawn
        ' elsewhere must end to their left.
        CsmDocument1.hyoujitext(61.5 + x, 42 + y, "円", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(88 + x, 42 + y, "円", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(114 + x, 42 + y, "円", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(140 + x, 42 + y, "円", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.setfont(sfont, 5, 0, 0, 0)
        ' The dependent headings switch between sizes 5 and 6 several times. Each caption gets the
        ' size from the setfont call nearest above it, so reordering these calls changes the
        ' printed sizes.
        CsmDocument1.hyoujitext(12 + x, 50 + y, "(源泉)控除対象配偶者", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 6, 0, 0, 0)
        CsmDocument1.hyoujitext(14 + x, 53 + y, "の有無等", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(35 + x, 50 + y, "配偶者(特別)", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(35 + x, 53 + y, "控除の額", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(62 + x, 49 + y, "控除対象扶養親族の数", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(67 + x, 51 + y, "（配偶者を除く）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 5, 0, 0, 0)
        CsmDocument1.hyoujitext(102 + x, 49 + y, "16歳未満", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(102 + x, 51 + y, "扶養親族", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(104 + x, 53 + y, "　の数", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(135 + x, 49 + y, "非居住者", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitext(137 + x, 51 + y, "である", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(135 + x, 53 + y, "親族の数", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.setfont(sfont, 6, 0, 0, 0)
        CsmDocument1.hyoujitext(117 + x, 49 + y, "障害者の数", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(117 + x, 51 + y, "（本人を除く）", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.setfont(sfont, 5, 0, 0, 0)
        ' 有 and 従有 sit in the 11–25 cell closed by the rule at 58. 老人 goes into the small cell
        ' from 25 to 32 above 52.
        CsmDocument1.hyoujitext(14 + x, 57.25 + y, "有", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(20 + x, 57.25 + y, "従有", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setsuumoji(0, sdrawformat)
        CsmDocument1.hyoujitext(27 + x, 54 + y, "老人", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 6, 0, 0, 0)
        CsmDocument1.hyoujitext(56 + x, 54.5 + y, "特　定", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(73 + x, 54.5 + y, "老　人", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(91 + x, 54.5 + y, "その他", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(115 + x, 54.5 + y, "特　別", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 4, 0, 0, 0)
        CsmDocument1.hyoujitext(128 + x, 54.5 + y, "その他", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 5, 0, 0, 0)
        ' The unit marks follow the count columns: 人 before each divider and 従人 just right of it
        ' for the dependent kinds. The single 人 marks at 108, 124, 132 and 141 close the 16-under,
        ' disability and non-resident cells.
        CsmDocument1.hyoujitext(50.5 + x, 58 + y, "円", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 4, 0, 0, 0)
        CsmDocument1.hyoujitext(60 + x, 58 + y, "人", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(63 + x, 58 + y, "従人", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 4, 0, 0, 0)
        CsmDocument1.hyoujitext(79 + x, 58 + y, "人", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(83 + x, 58 + y, "従人", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(94 + x, 58 + y, "人", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(97 + x, 58 + y, "従人", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(108 + x, 58 + y, "人", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(124 + x, 58 + y, "人", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(132 + x, 58 + y, "人", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(141 + x, 58 + y, "人", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 5, 0, 0, 0)
        ' The insurance headings sit in the 64–68 band. 内 at 69.5 marks the breakdown portion of
        ' the social-insurance cell.
        CsmDocument1.hyoujitext(20 + x, 66 + y, "社会保険料等の金額", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(20 + x, 69.5 + y, "内", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(54 + x, 66 + y, "生命保険料の控除額", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(86 + x, 66 + y, "地震保険料の控除額", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(116 + x, 66 + y, "住宅借入金等特別控除の額", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        ' 摘要 is the only caption of the open band from 75 to 91. Variant 5 later adds 普通徴収希望
        ' inside this same band.
        CsmDocument1.hyoujitext(12 + x, 77 + y, "（摘要）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 4, 0, 0, 0)
        ' The three-line label fits the 11–19 column at size 4. The five caption pairs that follow
        ' match the caption cells set out by the dividers at 19, 44, 68, 93 and 118.
        CsmDocument1.hyoujitext(11.5 + x, 93 + y, "生命保険料", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(12.5 + x, 95 + y, "の金額の", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(13 + x, 97 + y, "内訳", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitext(19.5 + x, 94 + y, "新生命保険料", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(21.5 + x, 96 + y, "の金額", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(44.5 + x, 94 + y, "旧生命保険料", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(46.5 + x, 96 + y, "の金額", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(69.5 + x, 94 + y, "介護医療保", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(69.5 + x, 96 + y, "険料の金額", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(94.5 + x, 94 + y, "新個人年金", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(93.5 + x, 96 + y, "保険料の金額", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(119 + x, 94 + y, "旧個人年金", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(118 + x, 96 + y, "保険料の金額", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.setfont(sfont, 4, 0, 0, 0)
        ' The housing-loan captions are stacked two per row, in the upper row (100/102) and the
        ' lower row (105/107) that are split by the rule at 103.
        CsmDocument1.hyoujitext(11.5 + x, 101 + y, "住宅借入金", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(11.5 + x, 103 + y, "等特別控除", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(11.5 + x, 105 + y, "の額の内訳", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitext(19.5 + x, 100 + y, "住宅借入金等", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(19.5 + x, 102 + y, "特別控除適用数", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(44.5 + x, 100 + y, "居住開始年月日", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(44.5 + x, 102 + y, "（１回目）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(81 + x, 100 + y, "住宅借入金等特別", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(81 + x, 102 + y, "控除区分（１回目）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(106 + x, 100 + y, "住宅借入金等", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(106 + x, 102 + y, "年末残高（１回目）", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitext(19.5 + x, 105 + y, "住宅借入金等", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(19.5 + x, 107 + y, "特別控除可能額", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(44.5 + x, 105 + y, "居住開始年月日", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(44.5 + x, 107 + y, "（２回目）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(81 + x, 105 + y, "住宅借入金等特別", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(81 + x, 107 + y, "控除区分（２回目）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(106 + x, 105 + y, "住宅借入金等", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(106 + x, 107 + y, "年末残高（２回目）", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        ' (源泉・特別) needs size 3 to fit the 11–18 label column. Size 4 is restored for the remaining
        ' spouse captions.
        CsmDocument1.setfont(sfont, 3, 0, 0, 0)
        CsmDocument1.hyoujitext(11.5 + x, 112 + y, "(源泉・特別)", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 4, 0, 0, 0)
        CsmDocument1.hyoujitext(11.5 + x, 114 + y, "控除対象", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(12 + x, 116 + y, "配偶者", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitext(19 + x, 110 + y, "（フリガナ）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(20 + x, 113 + y, "氏名", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        ' The spouse 個人番号 caption is drawn for variants 1, 3, 4 and 5. Variant 3 skips it when row
        ' equals 1, so row 2 still prints it. Variants 0 and 2 never print it.
        Select Case insatuflag
            Case 1, 3 To 5
                If insatuflag = 3 And row = 1 Then

                Else
                    CsmDocument1.hyoujitext(19 + x, 117 + y, "個人番号", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                End If
        End Select
        ' 区分 is drawn with format 2 and the literal 1 in the 58–61 column. Format 0 is restored
        ' immediately for the horizontal captions that follow.
        CsmDocument1.setsuumoji(2, sdrawformat)
        CsmDocument1.hyoujitate(58.5 + x, 110 + y, "区分", hyousen, lm, tm, sfont, sdrawformat, 1, g)
        CsmDocument1.setsuumoji(0, sdrawformat)
        CsmDocument1.setfont(sfont, 5, 0, 0, 0)
        CsmDocument1.hyoujitext(70 + x, 113 + y, "配偶者の", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(70 + x, 115 + y, "合計所得", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 4, 0, 0, 0)
        CsmDocument1.hyoujitext(94 + x, 110 + y, "国民年金保険", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(94 + x, 112 + y, "料等の金額", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(94 + x, 117 + y, "基礎控除の額", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitext(119 + x, 110 + y, "旧長期損害", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(119 + x, 112 + y, "保険料の金額", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(119 + x, 116 + y, "所得金額", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(119 + x, 118 + y, "調整控除額", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        ' The vertical heading at 12 fills the 11–15 column beside the index numbers. The four 区分
        ' captions step down by about 11 units to match the row height.
        CsmDocument1.setfont(sfont, 5, 0, 0, 0)
        CsmDocument1.setsuumoji(2, sdrawformat)
        CsmDocument1.hyoujitate(12 + x, 133 + y, "控除対象扶養親族", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 4, 0, 0, 0)
        CsmDocument1.hyoujitate(58.5 + x, 121 + y, "区分", hyousen, lm, tm, sfont, sdrawformat, 1, g)
        CsmDocument1.hyoujitate(58.5 + x, 132 + y, "区分", hyousen, lm, tm, sfont, sdrawformat, 1, g)
        CsmDocument1.hyoujitate(58.5 + x, 144 + y, "区分", hyousen, lm, tm, sfont, sdrawformat, 1, g)
        CsmDocument1.hyoujitate(58.5 + x, 155 + y, "区分", hyousen, lm, tm, sfont, sdrawformat, 1, g)
        CsmDocument1.setsuumoji(0, sdrawformat)
        ' Each dependent row gets its index number in the 15–18 column and its furigana and name
        ' captions about 11 units below the previous row.
        CsmDocument1.hyoujitext(16 + x, 125 + y, "1", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitext(19 + x, 121 + y, "（フリガナ）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(20 + x, 124 + y, "氏名", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitext(16 + x, 135 + y, "2", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(19 + x, 132 + y, "（フリガナ）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(20 + x, 135 + y, "氏名", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitext(16 + x, 145 + y, "3", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(19 + x, 143 + y, "（フリガナ）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(20 + x, 146 + y, "氏名", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitext(16 + x, 157 + y, "4", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(19 + x, 154 + y, "（フリガナ）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(20 + x, 157 + y, "氏名", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        ' The dependent number captions are left out exactly where variant 3 with zeimuflag 0
        ' struck the number strips with diagonals.
        Select Case insatuflag
            Case 1, 3 To 5
                If insatuflag = 3 And Prngensen.zeimuflag = 0 Then

                Else
                    CsmDocument1.hyoujitext(19 + x, 128 + y, "個人番号", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                    CsmDocument1.hyoujitext(19 + x, 139 + y, "個人番号", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                    CsmDocument1.hyoujitext(19 + x, 151 + y, "個人番号", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                    CsmDocument1.hyoujitext(19 + x, 161 + y, "個人番号", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                End If
        End Select

        ' The under-16 heading runs vertically in the 68–73 column, drawn with format 2 at size 5.
        ' Size 4 then applies to its 区分 captions.
        CsmDocument1.setsuumoji(2, sdrawformat)
        CsmDocument1.setfont(sfont, 5, 0, 0, 0)
        CsmDocument1.hyoujitate(69 + x, 130 + y, "１６歳未満の扶養親族", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 4, 0, 0, 0)

        CsmDocument1.hyoujitate(116.5 + x, 121 + y, "区分", hyousen, lm, tm, sfont, sdrawformat, 1, g)
        CsmDocument1.hyoujitate(116.5 + x, 132 + y, "区分", hyousen, lm, tm, sfont, sdrawformat, 1, g)
        CsmDocument1.hyoujitate(116.5 + x, 144 + y, "区分", hyousen, lm, tm, sfont, sdrawformat, 1, g)
        CsmDocument1.hyoujitate(116.5 + x, 155 + y, "区分", hyousen, lm, tm, sfont, sdrawformat, 1, g)
        CsmDocument1.setsuumoji(0, sdrawformat)
        CsmDocument1.hyoujitext(74 + x, 124 + y, "1", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(77 + x, 121 + y, "（フリガナ）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(78 + x, 124 + y, "氏名", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitext(74 + x, 135 + y, "2", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(77 + x, 132 + y, "（フリガナ）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(78 + x, 135 + y, "氏名", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitext(74 + x, 146 + y, "3", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(77 + x, 143 + y, "（フリガナ）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(78 + x, 146 + y, "氏名", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitext(74 + x, 157 + y, "4", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(77 + x, 154 + y, "（フリガナ）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(78 + x, 158 + y, "氏名", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        ' The under-16 number captions need all three conditions. The variant must be 1, 3, 4 or
        ' 5; it must not be variant 3 with zeimuflag 0; and zeimuflag must not be 1. For example,
        ' variant 4 with zeimuflag 0 prints them, variant 1 with zeimuflag 1 does not, and variant
        ' 3 with zeimuflag 2 does.
        Select Case insatuflag
            Case 1, 3 To 5
                If insatuflag = 3 And Prngensen.zeimuflag = 0 Then
                Else
                    If Prngensen.zeimuflag <> 1 Then

                        CsmDocument1.hyoujitext(77 + x, 129 + y, "個人番号", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                        CsmDocument1.hyoujitext(77 + x, 139 + y, "個人番号", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                        CsmDocument1.hyoujitext(77 + x, 151 + y, "個人番号", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                        CsmDocument1.hyoujitext(77 + x, 161 + y, "個人番号", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                    End If
                End If
        End Select

        ' The status captions are drawn with format 2, one per 6-unit column. 特別 and その他 start
        ' lower, at 169 and 168.5, beneath the shared 本人が障害者 heading.
        CsmDocument1.setfont(sfont, 5, 0, 0, 0)
        CsmDocument1.setsuumoji(2, sdrawformat)
        CsmDocument1.hyoujitate(13 + x, 165 + y, "未成年者", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitate(19 + x, 165 + y, "外国人", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitate(25 + x, 165 + y, "死亡退職", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitate(31 + x, 165 + y, "災害者", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitate(37 + x, 165 + y, "乙　　欄", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitate(43 + x, 169 + y, "特別", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitate(49 + x, 168.5 + y, "その他", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitate(55 + x, 165 + y, "寡　　婦", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitate(61 + x, 165 + y, "ひとり親", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitate(67 + x, 165 + y, "勤労学生", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        ' Format 0 is restored for the horizontal headings. The mid-job and birth-date labels sit
        ' over the cells made by the dividers from 168.
        CsmDocument1.setsuumoji(0, sdrawformat)
        CsmDocument1.setfont(sfont, 5, 0, 0, 0)
        CsmDocument1.hyoujitext(41 + x, 165 + y, "本人が障害者", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 6, 0, 0, 0)
        CsmDocument1.hyoujitext(85 + x, 166 + y, "中 途 就・退 職", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitext(115 + x, 166 + y, "受  給  者  生  年  月  日", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 6, 0, 0, 0)
        CsmDocument1.hyoujitext(77 + x, 170 + y, "就職", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        CsmDocument1.hyoujitext(84 + x, 170 + y, "退職", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(93 + x, 170 + y, "年", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(99 + x, 170 + y, "月", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(106 + x, 170 + y, "日", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(114 + x, 170 + y, "元号", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(124 + x, 170 + y, "年", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(131 + x, 170 + y, "月", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(138 + x, 170 + y, "日", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        ' The payer label is drawn with format 2 in the 11–17 column. The payer captions after it
        ' inherit that format.
        CsmDocument1.setsuumoji(2, sdrawformat)
        CsmDocument1.hyoujitate(13 + x, 183 + y, "支 払 者", hyousen, lm, tm, sfont, sdrawformat, sen, g)

        ' The payer number captions are printed only for the variants that keep the 179–185 row
        ' open. Variants 0 and 2 struck that row earlier.
        Select Case insatuflag
            Case 1, 3 To 5
                CsmDocument1.hyoujitext(17.5 + x, 181 + y, "個人番号又は", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                CsmDocument1.hyoujitext(18 + x, 183 + y, "法人番号", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                CsmDocument1.hyoujitext(78 + x, 182 + y, "（右詰で記載してください。）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        End Select

        CsmDocument1.hyoujitext(18 + x, 188 + y, "住所（居所）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(18 + x, 190 + y, "又は所在地", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(17.2 + x, 195 + y, "氏名又は名称", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.hyoujitext(92 + x, 196.5 + y, "（電話）", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        CsmDocument1.setfont(sfont, 6, 0, 0, 0)

        ' The copy designation goes vertically at x 8, left of the box. Variants 1 and 3 with a
        ' nonzero zeimuflag also draw the 整理欄 strip under the box, from 199 to 201. That strip is
        ' split at 31 and 66, with the two tax-office numbers in the cells after the caption.
        Select Case insatuflag
            Case 0 To 3
                CsmDocument1.setsuumoji(2, sdrawformat)
                Select Case insatuflag
                    Case 0
                        CsmDocument1.hyoujitate(8 + x, 184 + y, "〈受給者交付用〉", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                    Case 1
                        CsmDocument1.hyoujitate(8 + x, 184 + y, "〈税務署提出用〉", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                        CsmDocument1.setsuumoji(0, sdrawformat)
                        CsmDocument1.hyoujitext(17 + x, 200 + y, "整理欄", hyousen, lm, tm, sfont, sdrawformat, sen, g)

                        CsmDocument1.hyouRectangle(11 + x, 199 + y, 95 + x, 201 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                        CsmDocument1.hyouLine(31 + x, 199 + y, 31 + x, 201 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                        CsmDocument1.hyouLine(66 + x, 199 + y, 66 + x, 201 + y, hyousen, sen, lm, tm, spen, sbrush, g)

                        ' The stored text is printed unchanged only when its leading numeric value
                        ' is at least 1. "0123" gives Val 123 and prints as "0123"; "12A" gives 12
                        ' and prints; "", "0" or text not starting with a digit gives 0 and leaves
                        ' the cell blank.
                        moji = datateigi.kaidata.zeimushoban
                        If Val(moji) >= 1 Then
                            CsmDocument1.hyoujitext(35 + x, 200 + y, moji, hyousen, lm, tm, sfont, sdrawformat, sen, g)
                        End If

                        moji = datateigi.kaidata.zeimushoseiriban
                        If Val(moji) >= 1 Then
                            CsmDocument1.hyoujitext(72 + x, 200 + y, moji, hyousen, lm, tm, sfont, sdrawformat, sen, g)
                        End If
                    Case 2
                        CsmDocument1.hyoujitate(8 + x, 184 + y, "〈受給者交付用〉", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                    Case 3
                        ' Variant 3 chooses its copy from zeimuflag. A value of 0 gives the
                        ' recipient designation. Any other value gives the same tax-office
                        ' designation and 整理欄 strip as variant 1.
                        If Prngensen.zeimuflag = 0 Then
                            CsmDocument1.hyoujitate(8 + x, 184 + y, "〈受給者交付用〉", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                        Else

                            CsmDocument1.hyoujitate(8 + x, 184 + y, "〈税務署提出用〉", hyousen, lm, tm, sfont, sdrawformat, sen, g)
                            CsmDocument1.setsuumoji(0, sdrawformat)
                            CsmDocument1.hyoujitext(17 + x, 200 + y, "整理欄", hyousen, lm, tm, sfont, sdrawformat, sen, g)

                            CsmDocument1.hyouRectangle(11 + x, 199 + y, 95 + x, 201 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                            CsmDocument1.hyouLine(31 + x, 199 + y, 31 + x, 201 + y, hyousen, sen, lm, tm, spen, sbrush, g)
                            CsmDocument1.hyouLine(66 + x, 199 + y, 66 + x, 201 + y, hyousen, sen, lm, tm, spen, sbrush, g)

                            moji = datateigi.kaidata.zeimushoban
                            If Val(moji) >= 1 Then
                                CsmDocument1.hyoujitext(35 + x, 200 + y, moji, hyousen, lm, tm, sfont, sdrawformat, sen, g)
                            End If

                            moji = datateigi.kaidata.zeimushoseiriban
                            If Val(moji) >= 1 Then
                                CsmDocument1.hyoujitext(72 + x, 200 + y, moji, hyousen, lm, tm, sfont, sdrawformat, sen, g)
                            End If
                        End If
                End Select
            ' Both municipal variants share this designation, placed higher than the other copies'
            ' designation.
            Case 4 To 5

                CsmDocument1.hyoujitate(8 + x, 181 + y, "〈市区町村提出用〉", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        End Select
        ' Only variant 5 adds 普通徴収希望, at size 6, inside the 摘要 band. This is the only difference
        ' from variant 4 in the whole method.
        Select Case insatuflag
            Case 5
                CsmDocument1.setfont(sfont, 6, 0, 0, 0)
                CsmDocument1.hyoujitext(122 + x, 83 + y, "普通徴収希望", hyousen, lm, tm, sfont, sdrawformat, sen, g)
        End Select

    End Sub
End Class
