Option Strict Off
Option Explicit On

Partial Public Class frmgensenhyou
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws one slip's data, offset by x and y, from the form-level kojindata, nentyoudata,
    ''' kaidata, dummykyuyo, zenshokudata, dummymynumber1 and dummymynumber2. insatuflag and
    ''' zeimuflag decide which personal numbers appear. This method only increments tekiyougyou,
    ''' bikougyou, fuyougyou and nensyoufuyougyou, so the caller must reset them before each slip or
    ''' the remarks lines keep moving down.
    ''' </summary>
    Private Sub prnnentyoudata(ByVal x As Single, ByVal y As Single, _
                               ByVal row As Single, ByVal lm As Single, ByVal tm As Single, _
                               ByVal sfont As Font, ByVal sdrawformat As StringFormat, _
                               ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)

        Dim FileName1 As String
        Dim FileName2 As String
        Dim FileName3 As String
        Dim FileName4 As String
        Dim FileName5 As String
        Dim gaku As Long
        Dim moji As Long
        Dim shiftmoji As Double
        Dim wari As Integer
        Dim kurai As Integer
        Dim nenrei As String

        ' kurai stays 0 and is passed unchanged to every draw call below.
        kurai = 0
        ' Every call starting with a dot in this block goes to CsmDocument1. Each position adds x
        ' to its horizontal value and y to its vertical value, so the whole layout moves as one
        ' and the same code can draw a slip at any offset the caller picks.
        With CsmDocument1
            shiftmoji = 0

            ' Size 12 is replaced by size 6 before any text is drawn. Each group below calls
            ' SetFont with its own size before it draws, so a block that is moved or reordered
            ' keeps its size only if its SetFont call moves with it.
            .SetFont(sfont, 12, 0, 0, 0)
            .setsuumoji(0, sdrawformat)
            .setsuumoji(0, sdrawformat)

            'データの印刷
            .SetFont(sfont, 6, 0, 0, 0)
            ' Str pads a non-negative number with a leading space, and it is not trimmed here.
            .hyoujitext(118.5 + x, 17 + y, Str(kojindata.shacode), kurai, lm, tm, sfont, sdrawformat, 0, g)

            ' The reading at row 30.5 sits between the title at 26.5 and the name at 34, all at x
            ' 108.5. The reading and the title use size 6, and the name uses size 8.
            .hyoujitext(108.5 + x, 30.5 + y, kojindata.shahuri, kurai, lm, tm, sfont, sdrawformat, 0, g)

            ' Only codes 1 to 3 print a title; any other code prints an empty string.
            Select Case kojindata.shayaku
                Case 1
                    FileName1 = "代表取締役"
                Case 2
                    FileName1 = "取締役"
                Case 3
                    FileName1 = "監査役"
                Case Else
                    FileName1 = ""
            End Select

            FileName1 = FileName1

            ' FileName1 holds the title chosen above, or an empty string for an unknown code, so
            ' this call runs on every slip.
            .hyoujitext(108.5 + x, 26.5 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            ' Size 8 is still in effect when the postal code is drawn just below, because nothing
            ' between here and there changes the size.
            .SetFont(sfont, 8, 0, 0, 0)
            .hyoujitext(108.5 + x, 34 + y, kojindata.shanamae, kurai, lm, tm, sfont, sdrawformat, 0, g)


            ' The postal code prints only when its trimmed text reads as a nonzero number. Blank,
            ' all-zero or non-numeric text gives Val 0 and skips the line.
            FileName1 = kojindata.shayuu
            ' Val reads digits only up to the first character that is not part of a number, so
            ' text such as "123-4567" gives 123 and passes the test. Text that starts with a
            ' non-digit gives 0 and is skipped even if digits follow.
            If Val(Trim(FileName1)) <> 0 Then
                ' The mark is joined to the untrimmed shayuu, so any padding stored in the field
                ' is kept in the printed text.
                FileName1 = "〒" & kojindata.shayuu

                ' Print modes 4 and 5 draw the employee address block 3 units lower. shiftmoji
                ' stays 0 throughout this method.
                Select Case insatuflag
                    Case 4, 5
                        .hyoujitext(30.5 + x, 22 + y + shiftmoji + 3, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    Case Else
                        .hyoujitext(30.5 + x, 22 + y + shiftmoji, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                End Select
            End If
            ' The joined address wraps at 20 characters, so 27 characters print as 20 on the first
            ' line and 7 on the second. Exactly 20 leaves the second line empty. The second line
            ' is never cut, so anything past 40 characters runs on.
            FileName2 = Trim(kojindata.shatokoro1) & Trim(kojindata.shatokoro2)
            If Len(FileName2) >= 20 Then
                wari = 20
                FileName3 = Mid(FileName2, 1, wari)
                FileName4 = Mid(FileName2, wari + 1, Len(FileName2) - wari)
            Else
                FileName3 = FileName2
                FileName4 = ""
            End If

            ' This sets size 8 again even though it was already set for the name. The address
            ' lines therefore keep their size whether or not the postal code branch ran.
            .SetFont(sfont, 8, 0, 0, 0)
            ' This uses the same 3-unit drop as the postal code, so the block stays aligned. In
            ' modes 4 and 5 the rows are 25, 30 and 34; in every other mode they are 22, 27 and
            ' 31.
            Select Case insatuflag
                Case 4, 5
                    .hyoujitext(30 + x, 27 + y + shiftmoji + 3, FileName3, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(30 + x, 31 + y + shiftmoji + 3, FileName4, kurai, lm, tm, sfont, sdrawformat, 0, g)
                Case Else
                    .hyoujitext(30 + x, 27 + y + shiftmoji, FileName3, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(30 + x, 31 + y + shiftmoji, FileName4, kurai, lm, tm, sfont, sdrawformat, 0, g)
            End Select

            ' Era codes 1 to 5 give an era label; any other code prints blank.
            Select Case kojindata.shaseigen
                Case 1
                    FileName1 = "明治"
                Case 2
                    FileName1 = "大正"
                Case 3
                    FileName1 = "昭和"
                Case 4
                    FileName1 = "平成"
                Case 5
                    FileName1 = "令和"
                Case Else
                    FileName1 = ""
            End Select
            ' The era label sits at x 114 on row 176. The three two-digit birth fields follow at x
            ' 127, 134 and 141, seven units apart.
            .hyoujitext(114 + x, 176 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            FileName1 = "" : FileName2 = "" : FileName3 = ""
            ' Numbers from here on are drawn with setsuumoji(1). Mode 0 is restored before the pay
            ' label.
            .setsuumoji(1, sdrawformat)
            ' shaseinen is read as three two-character fields, so "580312" gives 58, 3 and 12. Val
            ' drops the leading zero and turns a blank field into 0.
            FileName1 = Mid(kojindata.shaseinen, 1, 2)
            FileName2 = Mid(kojindata.shaseinen, 3, 2)
            FileName3 = Mid(kojindata.shaseinen, 5, 2)
            ' These three calls pass 2 as the fifth argument of hyoujinum, where the amounts below
            ' pass 12. The dependent count at x 108 also passes 2.
            .hyoujinum(127 + x, 176 + y, Val(FileName1), kurai, 2, lm, tm, sfont, sdrawformat, , g)
            .hyoujinum(134 + x, 176 + y, Val(FileName2), kurai, 2, lm, tm, sfont, sdrawformat, , g)
            .hyoujinum(141 + x, 176 + y, Val(FileName3), kurai, 2, lm, tm, sfont, sdrawformat, , g)

            ' The hire mark needs era code 5, a hire year equal to kaidata.nen and a month of 1 or
            ' more. VB And evaluates all three terms; a short shanyusha gives Mid "" and Val 0, so
            ' it fails the month test instead of throwing.
            If kojindata.shanyugen = 5 And Val(Mid(kojindata.shanyusha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shanyusha, 3, 2)) >= 1 Then
                ' When the employee also left in the same year, the hire row moves up to 174.5 so
                ' the retirement row at 177 fits below it. With only one of the two, its row is at
                ' 176.
                If kojindata.shataigen = 5 And Val(Mid(kojindata.shataisha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shataisha, 3, 2)) >= 1 Then
                    ' Both years match here. The hire line uses row 174.5 and the retirement line
                    ' below uses row 177, 2.5 units apart, so the two do not share a row.
                    FileName1 = "○"
                    .hyoujitext(78 + x, 174.5 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    ' The year drawn is Val(kaidata.nen), not the slice of shanyusha. The test
                    ' above made the two equal as numbers, so either would print the same value.
                    moji = Val(kaidata.nen)
                    .hyoujinum(95 + x, 174.5 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    ' moji is Long and Option Strict is Off, so this slice converts implicitly.
                    ' Unlike Val, a blank or non-digit slice, such as the day of a five-character
                    ' date, throws InvalidCastException.
                    moji = Mid(kojindata.shanyusha, 3, 2)
                    .hyoujinum(103 + x, 174.5 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    moji = Mid(kojindata.shanyusha, 5, 2)
                    .hyoujinum(110 + x, 174.5 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                Else
                    ' Only the hire falls in the year, so its line uses row 176. This is the same
                    ' row a retirement-only line uses.
                    FileName1 = "○"
                    .hyoujitext(78 + x, 176 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    moji = Val(kaidata.nen)
                    .hyoujinum(95 + x, 176 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    moji = Mid(kojindata.shanyusha, 3, 2)
                    .hyoujinum(103 + x, 176 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    moji = Mid(kojindata.shanyusha, 5, 2)
                    .hyoujinum(110 + x, 176 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                End If
            End If
            ' Copies the retirement month slice into Label11 on the form before the retirement
            ' test runs.
            Label11.Text = Mid(kojindata.shataisha, 3, 2)
            ' Mirrors the hire test above. The mark goes at 85 instead of 78, and the row drops to
            ' 177 when a hire row is printed too.
            If kojindata.shataigen = 5 And Val(Mid(kojindata.shataisha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shataisha, 3, 2)) >= 1 Then
                ' This inner test repeats the hire test word for word. Its result alone decides
                ' whether the retirement line goes to row 177 or row 176.
                If kojindata.shanyugen = 5 And Val(Mid(kojindata.shanyusha, 1, 2)) = Val(kaidata.nen) And Val(Mid(kojindata.shanyusha, 3, 2)) >= 1 Then
                    ' The mark is drawn with setsuumoji(0) and the numbers with setsuumoji(1), so
                    ' the mode is switched around each mark.
                    .setsuumoji(0, sdrawformat)
                    FileName1 = "○"
                    .hyoujitext(85 + x, 177 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    .setsuumoji(1, sdrawformat)

                    ' As on the hire line, the year comes from kaidata.nen. The month and day are
                    ' converted implicitly from the shataisha slices.
                    moji = Val(kaidata.nen)
                    .hyoujinum(95 + x, 177 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    moji = Mid(kojindata.shataisha, 3, 2)
                    .hyoujinum(103 + x, 177 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    moji = Mid(kojindata.shataisha, 5, 2)
                    .hyoujinum(110 + x, 177 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                Else
                    ' Retirement without a hire in the same year uses row 176, with the mark at x
                    ' 85.
                    .setsuumoji(0, sdrawformat)
                    FileName1 = "○"
                    .hyoujitext(85 + x, 176 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    .setsuumoji(1, sdrawformat)

                    moji = Val(kaidata.nen)
                    .hyoujinum(95 + x, 176 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    moji = Mid(kojindata.shataisha, 3, 2)

                    .hyoujinum(103 + x, 176 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    moji = Mid(kojindata.shataisha, 5, 2)

                    .hyoujinum(110 + x, 176 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                End If
            End If

            ' Mode 0 is put back before the pay label. Each nentyouku branch below then switches
            ' to mode 1 itself before drawing amounts.
            .setsuumoji(0, sdrawformat)

            '給料
            .hyoujitext(15 + x, 43 + y, "給　料・賞　与", kurai, lm, tm, sfont, sdrawformat, 0, g)
            ' nentyouku 1 prints the full year-end figures from nentyoudata. Any other value
            ' prints only pay, withheld tax and social insurance from dummykyuyo.
            Select Case nentyoudata.nentyouku
                ' The four figures on row 44 run across the slip at x 63, 90, 116 and 141.5. They
                ' are drawn at size 8, since no SetFont has run since the address block.
                Case 1
                    .setsuumoji(1, sdrawformat)
                    ' gaku and moji are both Long, so copying from one to the other never changes
                    ' an amount. Every nentyoudata figure in this branch passes through gaku into
                    ' moji before hyoujinum receives it.
                    gaku = nentyoudata.kyukei
                    moji = gaku
                    .hyoujinum(63 + x, 44 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)

                    gaku = nentyoudata.kyukoujogo
                    moji = gaku
                    .hyoujinum(90 + x, 44 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)

                    gaku = nentyoudata.koujokei
                    moji = gaku
                    .hyoujinum(116 + x, 44 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    ' A zero deduction total also gets a literal "0" drawn at 114, in the deduction
                    ' total field.
                    If moji = 0 Then
                        FileName1 = "0"
                        .hyoujitext(114 + x, 44 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    End If

                    gaku = nentyoudata.sasihikinenzei
                    moji = gaku
                    .hyoujinum(141.5 + x, 44 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    ' Likewise, a zero tax gets a literal "0" drawn at 139.5.
                    If moji = 0 Then
                        FileName1 = "0"
                        .hyoujitext(139.5 + x, 44 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    End If
                    ' haiguu 1 and 3 mark only the first box, and 2 and 4 mark both. Values
                    ' outside 1 to 4 clear both, and the amount below is printed only for 1 to 4.
                    Select Case nentyoudata.haiguu
                        Case 1, 3
                            FileName1 = "○" : FileName2 = ""
                        Case 2, 4
                            FileName1 = "○" : FileName2 = "○"
                        Case Else
                            FileName1 = "" : FileName2 = ""
                    End Select
                    ' The two marks sit at x 13 and x 28 on row 61. They are drawn even when both
                    ' are empty strings.
                    .hyoujitext(13 + x, 61 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(28 + x, 61 + y, FileName2, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    ' Every value that passes this test also set the first mark above, since 1 to
                    ' 4 all assign "○" to FileName1. An amount is therefore never drawn without
                    ' that mark.
                    If nentyoudata.haiguu >= 1 And nentyoudata.haiguu <= 4 Then
                        gaku = nentyoudata.haiguugaku
                        moji = gaku
                        .hyoujinum(52 + x, 60 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    End If

                    ' This uses the same position as the amount above, x 52 on row 60. When haiguu
                    ' is 1 to 4 and haitokuku is 1, both amounts are drawn at that spot.
                    If nentyoudata.haitokuku = 1 Then
                        gaku = nentyoudata.haitokugaku
                        moji = gaku
                        .hyoujinum(52 + x, 60 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    End If

                    ' The social insurance total includes shoukibo, which is also printed alone 3
                    ' units above. For example, 500000 + 0 + 24000 prints 524000, with 24000 above
                    ' it.
                    gaku = nentyoudata.kyushaho + nentyoudata.sinkokushaho + nentyoudata.shoukibo
                    moji = gaku
                    .hyoujinum(42 + x, 72 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    gaku = nentyoudata.shoukibo
                    moji = gaku
                    .hyoujinum(42 + x, 69 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)

                    ' This amount is drawn on row 72 at x 75, between the social insurance total
                    ' at x 42 and the combined figure at x 107.
                    gaku = nentyoudata.seimeikoujo
                    moji = gaku
                    .hyoujinum(75 + x, 72 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    ' The two fields are added into one figure. For example, 40000 and 10000 print
                    ' 50000 at x 107.
                    gaku = nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo
                    moji = gaku
                    .hyoujinum(107 + x, 72 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)

                    ' The credit printed here is the smaller of nenzei and zyuutaku. With nenzei
                    ' 80000 and zyuutaku 120000 this prints 80000, and the full 120000 appears
                    ' further down.
                    If nentyoudata.nenzei < nentyoudata.zyuutaku Then
                        gaku = nentyoudata.nenzei
                    Else
                        gaku = nentyoudata.zyuutaku
                    End If
                    moji = gaku
                    .hyoujinum(139 + x, 72 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)

                    ' These four fields print on row 60 at x 59, 72, 80 and 94. Each comes
                    ' straight from nentyoudata with no adjustment, unlike the counts that follow.
                    gaku = nentyoudata.tokutei
                    moji = gaku
                    .hyoujinum(59 + x, 60 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    gaku = nentyoudata.douroujin
                    moji = gaku
                    .hyoujinum(72 + x, 60 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    gaku = nentyoudata.roujin
                    moji = gaku
                    .hyoujinum(80 + x, 60 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    gaku = nentyoudata.sonotahuyou
                    moji = gaku
                    .hyoujinum(94 + x, 60 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)

                    ' For example, tahuyou 3 and sonotahuyou 1 print 2.
                    gaku = nentyoudata.tahuyou - nentyoudata.sonotahuyou
                    moji = gaku
                    ' Nothing limits the difference to zero or more. A sonotahuyou of 2 with a
                    ' tahuyou of 1 passes -1 to hyoujinum.
                    .hyoujinum(108 + x, 60 + y, moji, kurai, 2, lm, tm, sfont, sdrawformat, , g)

                    ' haiguu 4 adds one to this count and to the next one; haiguu 3 adds one only
                    ' to the third count. For example, counts 0 + 1 + 0 with haiguu 4 print 2.
                    gaku = nentyoudata.tokudoutokushougai + nentyoudata.roudoutokushougai + nentyoudata.tadoutokushougai
                    ' Both branches draw at x 117 on row 60. Case 4 only adds 1 first, so the
                    ' position never depends on haiguu.
                    Select Case nentyoudata.haiguu
                        Case 4
                            gaku = gaku + 1
                            moji = gaku
                            .hyoujinum(117 + x, 60 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                        Case Else
                            moji = gaku
                            .hyoujinum(117 + x, 60 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    End Select


                    gaku = nentyoudata.tokutokushougai + nentyoudata.routokushougai + nentyoudata.tatokushougai
                    Select Case nentyoudata.haiguu
                        Case 4
                            gaku = gaku + 1
                            moji = gaku
                            .hyoujinum(124 + x, 60 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                        Case Else
                            moji = gaku
                            .hyoujinum(124 + x, 60 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    End Select

                    ' These three ...itushougai fields are summed like the two groups above. Here
                    ' only haiguu 3 adds one, and the result is drawn at x 132.
                    gaku = nentyoudata.tokuitushougai + nentyoudata.rouitushougai + nentyoudata.taitushougai
                    Select Case nentyoudata.haiguu
                        Case 3
                            gaku = gaku + 1
                            moji = gaku
                            .hyoujinum(132 + x, 60 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                        Case Else
                            moji = gaku
                            .hyoujinum(132 + x, 60 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    End Select

                    ' The threshold is built as text: the year plus 13, followed by "0103". For
                    ' example, nen 5 gives "180103". Str adds a leading space, so Trim is needed
                    ' before joining. The birth date is compared as a number, so both must share
                    ' the six-digit layout read above. Only era code 4 can set the mark.
                    nenrei = Trim(Str(Val(kaidata.nen) + 30 - 19 + 2)) & "0103"
                    ' For example, with nen 5 the threshold is 180103. A birth field of "180102"
                    ' gives 180102, which is below the threshold, so no mark is drawn; "180103" or
                    ' later draws the mark. Birth fields under era code 5 never get the mark.
                    If kojindata.shaseigen = 4 And Val(kojindata.shaseinen) >= Val(nenrei) Then
                        FileName1 = "○"
                    Else
                        FileName1 = ""
                    End If
                    ' The mark is drawn at x 17 on row 176, the same row as the birth date. An
                    ' empty string is drawn when there is no mark.
                    .hyoujitext(17 + x, 176 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

                    ' Only shazeiku 2 marks the box at x 36. Every other value draws an empty
                    ' string there.
                    If kojindata.shazeiku = 2 Then
                        FileName1 = "○"
                    Else
                        FileName1 = ""
                    End If
                    .hyoujitext(36 + x, 176 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

                    ' Code 1 marks the right-hand box at 45 and code 2 the left-hand box at 37.
                    ' Any other code clears both.
                    Select Case nentyoudata.honsyougai
                        Case 1
                            FileName1 = "" : FileName2 = "○"
                        Case 2
                            FileName2 = "" : FileName1 = "○"
                        Case Else
                            FileName1 = "" : FileName2 = ""
                    End Select
                    .hyoujitext(37 + x, 176 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(45 + x, 176 + y, FileName2, kurai, lm, tm, sfont, sdrawformat, 0, g)

                    ' honkahu, honhitorioya and honkinrou each mark one box on row 176, at x 55,
                    ' 60 and 67, when they equal 1. Any other value draws an empty string in that
                    ' box.
                    Select Case nentyoudata.honkahu
                        Case 1
                            FileName1 = "○"
                        Case Else
                            FileName1 = ""
                    End Select
                    .hyoujitext(55 + x, 176 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    If nentyoudata.honhitorioya = 1 Then
                        FileName1 = "○"
                    Else
                        FileName1 = ""
                    End If
                    .hyoujitext(60 + x, 176 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    '勤労学生
                    If nentyoudata.honkinrou = 1 Then
                        FileName1 = "○"
                    Else
                        FileName1 = ""
                    End If
                    .hyoujitext(67 + x, 176 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

                    ' This prints only when the credit exceeds the tax; when the two are equal
                    ' nothing prints here.
                    If nentyoudata.zyuutaku > nentyoudata.nenzei Then
                        ' Size 6 is set inside this branch and again on the next line outside it.
                        ' The amounts on rows 95 to 117 therefore use size 6 whether or not this
                        ' amount printed.
                        .SetFont(sfont, 6, 0, 0, 0)
                        gaku = nentyoudata.zyuutaku
                        moji = gaku
                        .hyoujinum(42 + x, 106 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    End If
                    .SetFont(sfont, 6, 0, 0, 0)
                    ' Five fields print on row 95 at x 42, 67, 90, 116 and 141. Each prints its
                    ' stored value, zero included.
                    gaku = nentyoudata.sin_seiitupansisyutu
                    moji = gaku
                    .hyoujinum(42 + x, 95 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)

                    gaku = nentyoudata.kyu_seiitupansisyutu
                    moji = gaku
                    .hyoujinum(67 + x, 95 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)

                    gaku = nentyoudata.seikaigosisyutu
                    moji = gaku
                    .hyoujinum(90 + x, 95 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    gaku = nentyoudata.sin_seinenkinsisyutu
                    moji = gaku
                    .hyoujinum(116 + x, 95 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    gaku = nentyoudata.kyu_seinenkinsisyutu
                    moji = gaku
                    .hyoujinum(141 + x, 95 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)

                    ' The same haitokuku flag that drew haitokugaku above also prints haisyotoku,
                    ' at x 92 on row 113.
                    If nentyoudata.haitokuku = 1 Then
                        gaku = nentyoudata.haisyotoku
                        moji = gaku
                        .hyoujinum(92 + x, 113 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    End If
                    '┌国民年金料の金額●●●●●●●
                    If nentyoudata.utikokunenkin >= 1 Then
                        gaku = nentyoudata.utikokunenkin
                        moji = gaku
                        .hyoujinum(117 + x, 111 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    End If

                    gaku = nentyoudata.sontyoukisisyutu
                    moji = gaku
                    .hyoujinum(142 + x, 111 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    ' Both figures share row 117, at x 117 and x 142, directly under the two
                    ' amounts on row 111.
                    gaku = nentyoudata.kisokoujyo
                    moji = gaku
                    .hyoujinum(117 + x, 117 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    gaku = nentyoudata.kyu_tyou_koujo
                    moji = gaku
                    .hyoujinum(142 + x, 117 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)

                    ' With Option Strict Off the string "6" converts to the number 6, so this
                    ' block always runs.
                    If "6" = 6 Then
                        ' These two gznyusen calls run before nenteigendata is read. The fields
                        ' tested below hold whatever the calls leave in them.
                        gznyusen.gzdatashoki(5)
                        gznyusen.gzdatanyusen(31)
                        .setsuumoji(1, sdrawformat)
                        .SetFont(sfont, 5, 0, 0, 0)
                        ' When both genzeigaku and zangaku are 30000, the line is fixed text with
                        ' 0 deducted. Otherwise Str of koujogaku and of zangaku is inserted, and
                        ' its leading space separates each number from its label.
                        If gznyusen.nenteigendata.genzeigaku = 30000 And gznyusen.nenteigendata.zangaku = 30000 Then
                            FileName1 = "源泉徴収時所得税減税控除済額  0 円、      控除外額  30000 円"
                        Else
                            FileName1 = "源泉徴収時所得税減税控除済額" & Str(gznyusen.nenteigendata.koujogaku) & "円、    控除外額" & Str(gznyusen.nenteigendata.zangaku) & "円"
                        End If
                        .hyoujitext(62 + x, 77 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    End If
                    ' This call sits outside the If, so it runs on every slip that takes the
                    ' nentyouku 1 branch.
                    nyusen.datanyusen(31)

                    '前職
                    If zenshokudata.nyukakunin = 1 Then
                        .setsuumoji(1, sdrawformat)
                        .SetFont(sfont, 5, 0, 0, 0)

                        ' shogo and tokoro are joined to their labels untrimmed. The three amounts
                        ' go on row 89 at x 72, 82 and 92, under the heading line at row 86.
                        FileName1 = "[ 前 職 ]会社：" & zenshokudata.shogo
                        .hyoujitext(62 + x, 80 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                        FileName1 = "住所：" & zenshokudata.tokoro
                        .hyoujitext(62 + x, 83 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                        FileName1 = "  支払金額　  　社会保険料  　源泉税"
                        .hyoujitext(62 + x, 86 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                        gaku = zenshokudata.kazei
                        moji = gaku
                        .hyoujinum(72 + x, 89 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                        gaku = zenshokudata.shakei
                        moji = gaku
                        .hyoujinum(82 + x, 89 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                        gaku = zenshokudata.gensen
                        moji = gaku
                        .hyoujinum(92 + x, 89 + y, moji, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    End If
                ' Every nentyouku other than 1, including 0, takes this branch. It draws
                ' dummykyuyo fields directly, with no copy through gaku.
                Case Else
                    .setsuumoji(1, sdrawformat)
                    ' These positions differ slightly from the nentyouku 1 branch: pay is at x
                    ' 63.5 instead of 63, and social insurance at x 43.5 instead of 42. Withheld
                    ' tax is at x 141.5 in both.
                    .hyoujinum(63.5 + x, 44 + y, dummykyuyo.kazei, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    .hyoujinum(141.5 + x, 44 + y, dummykyuyo.gensen, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    .hyoujinum(43.5 + x, 72 + y, dummykyuyo.shakei, kurai, 12, lm, tm, sfont, sdrawformat, , g)
                    If "6" = 6 Then
                        ' Pay of 20,000,000 or more prints the fixed line with both amounts 0;
                        ' lower pay prints nothing here.
                        If dummykyuyo.kazei >= 20000000 Then
                            .setsuumoji(1, sdrawformat)
                            .SetFont(sfont, 5, 0, 0, 0)
                            FileName1 = "源泉徴収時所得税減税控除済額  0 円、    控除外額 0 円"
                            .hyoujitext(62 + x, 77 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                        End If
                    End If

            End Select

            ' Size 7 applies to the grouped numbers below. Each name block resets it before
            ' drawing its own number.
            .SetFont(sfont, 7, 0, 0, 0)

            ' Personal numbers print only in modes 1, 3, 4 and 5. Mode 3 prints them only when
            ' zeimuflag is not 0; the empty Then branch is what excludes that case.
            Select Case insatuflag
                Case 1, 3, 4, 5
                    If insatuflag = 3 And zeimuflag = 0 Then
                    Else
                        ' Zeros lost from the numeric value are restored before grouping: 11
                        ' digits get "00" and 12 get "0". The result is grouped 1-4-4-4, so
                        ' 1234567890123 prints 1-2345-6789-0123. Other lengths are not padded, so
                        ' the groups shift.
                        If kaidata.mynumber >= 1 Then
                            ' For example, 12345678901 has 11 digits and becomes "0012345678901",
                            ' which prints as 0-0123-4567-8901.
                            FileName2 = Trim(Str(kaidata.mynumber))
                            Select Case Len(FileName2)
                                Case 11
                                    FileName2 = "00" & FileName2
                                Case 12
                                    FileName2 = "0" & FileName2
                                Case Else
                            End Select

                            FileName1 = Mid(FileName2, 1, 1) & "-"
                            FileName5 = Mid(FileName2, 2, 4) & "-"
                            FileName3 = Mid(FileName2, 6, 4) & "-"
                            FileName4 = Mid(FileName2, 10, 4)
                            ' Grouped number lines pass 1 as the last hyoujitext argument, while
                            ' names, marks and remark lines pass 0.
                            .hyoujitext(37 + x, 182 + y, FileName1 + FileName5 + FileName3 + FileName4, kurai, lm, tm, sfont, sdrawformat, 1, g)

                        End If
                    End If
                Case Else
            End Select

            ' Same padding rule for 12-digit numbers: 10 digits get "00" and 11 get "0". The
            ' result is grouped 4-4-4, so 12345678901 prints 0123-4567-8901.
            If dummymynumber1.shamynumber1 >= 1 Then
                Select Case insatuflag
                    Case 1, 3, 4, 5
                        If insatuflag = 3 And zeimuflag = 0 Then
                        Else
                            ' For example, 1234567890 has 10 digits and becomes "001234567890",
                            ' which prints as 0012-3456-7890.
                            FileName2 = Trim(Str(dummymynumber1.shamynumber1))
                            Select Case Len(FileName2)
                                Case 10
                                    FileName2 = "00" & FileName2
                                Case 11
                                    FileName2 = "0" & FileName2
                                Case Else
                            End Select

                            FileName1 = Mid(FileName2, 1, 4) & "-"
                            FileName5 = Mid(FileName2, 5, 4) & "-"
                            FileName3 = Mid(FileName2, 9, 4)
                            ' This number is drawn at x 103 on row 21, to the left of the employee
                            ' reading and name at x 108.5.
                            .hyoujitext(103 + x, 21 + y, FileName1 + FileName5 + FileName3, kurai, lm, tm, sfont, sdrawformat, 1, g)
                        End If

                    Case Else
                End Select

            End If

            ' And binds tighter than Or, so this reads (haiguu 1 to 4) Or haitokuku = 1.
            If nentyoudata.haiguu >= 1 And nentyoudata.haiguu <= 4 Or nentyoudata.haitokuku = 1 Then
                ' The reading is drawn at size 5 on row 110 and the name at size 6 on row 113,
                ' both at x 32. The number follows at size 7 at x 27 on row 117.
                .SetFont(sfont, 5, 0, 0, 0)
                FileName1 = dummymynumber1.shahuri2
                .hyoujitext(32 + x, 110 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                .SetFont(sfont, 6, 0, 0, 0)
                FileName1 = dummymynumber1.shanamae2
                .hyoujitext(32 + x, 113 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

                .SetFont(sfont, 7, 0, 0, 0)
                ' A shamynumber2 of 0 or less skips the number but leaves the reading, name and
                ' mark in place.
                If dummymynumber1.shamynumber2 >= 1 Then
                    Select Case insatuflag
                        Case 1, 3, 4, 5
                            If insatuflag = 3 And zeimuflag = 0 Then
                            Else
                                FileName2 = Trim(Str(dummymynumber1.shamynumber2))
                                Select Case Len(FileName2)
                                    Case 10
                                        FileName2 = "00" & FileName2
                                    Case 11
                                        FileName2 = "0" & FileName2
                                    Case Else
                                End Select

                                FileName1 = Mid(FileName2, 1, 4) & "-"
                                FileName5 = Mid(FileName2, 5, 4) & "-"
                                FileName3 = Mid(FileName2, 9, 4)
                                .hyoujitext(27 + x, 117 + y, FileName1 + FileName5 + FileName3, kurai, lm, tm, sfont, sdrawformat, 1, g)
                            End If

                        Case Else
                    End Select

                End If
                ' The mark at x 64 on row 110 follows shakubun2. Like the rest of this block, it
                ' is drawn only when the combined test above passes.
                If dummymynumber1.shakubun2 = 1 Then
                    FileName1 = "○"
                Else
                    FileName1 = ""
                End If
                .hyoujitext(64 + x, 110 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
            End If

            ' Entries 4 to 7 always print shahuri and shanamae; only the number depends on the
            ' print mode. A kubun of 1 draws a mark.
            .SetFont(sfont, 5, 0, 0, 0)
            ' Entry 4 puts its reading on row 121, its name on row 124 and its number on row 128.
            ' Entry 5 uses 132, 135 and 139, entry 6 uses 144, 146 and 149, and entry 7 uses 154,
            ' 158 and 160.
            FileName1 = dummymynumber1.shahuri4
            .hyoujitext(32 + x, 121 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
            .SetFont(sfont, 6, 0, 0, 0)
            FileName1 = dummymynumber1.shanamae4
            .hyoujitext(32 + x, 124 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            .SetFont(sfont, 7, 0, 0, 0)
            ' Each of entries 4 to 7 skips its number when it is 0 or less and pads 10 or 11
            ' digits to 12, as for entry 1.
            If dummymynumber1.shamynumber4 >= 1 Then
                Select Case insatuflag
                    Case 1, 3, 4, 5
                        If insatuflag = 3 And zeimuflag = 0 Then
                        Else
                            FileName2 = Trim(Str(dummymynumber1.shamynumber4))
                            Select Case Len(FileName2)
                                Case 10
                                    FileName2 = "00" & FileName2
                                Case 11
                                    FileName2 = "0" & FileName2
                                Case Else
                            End Select

                            FileName1 = Mid(FileName2, 1, 4) & "-"
                            FileName5 = Mid(FileName2, 5, 4) & "-"
                            FileName3 = Mid(FileName2, 9, 4)
                            .hyoujitext(27 + x, 128 + y, FileName1 + FileName5 + FileName3, kurai, lm, tm, sfont, sdrawformat, 1, g)
                        End If

                    Case Else
                End Select

            End If
            ' Entry 4's mark sits on its name row 124. Entry 5's is at 134, between its reading
            ' and name rows, and entries 6 and 7 use their name rows 146 and 158. All are at x 64.
            If dummymynumber1.shakubun4 = 1 Then
                FileName1 = "○"
            Else
                FileName1 = ""
            End If
            .hyoujitext(64 + x, 124 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            .SetFont(sfont, 5, 0, 0, 0)
            FileName1 = dummymynumber1.shahuri5
            .hyoujitext(32 + x, 132 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
            .SetFont(sfont, 6, 0, 0, 0)
            FileName1 = dummymynumber1.shanamae5
            .hyoujitext(32 + x, 135 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            .SetFont(sfont, 7, 0, 0, 0)
            If dummymynumber1.shamynumber5 >= 1 Then
                Select Case insatuflag
                    Case 1, 3, 4, 5
                        If insatuflag = 3 And zeimuflag = 0 Then
                        Else
                            FileName2 = Trim(Str(dummymynumber1.shamynumber5))
                            Select Case Len(FileName2)
                                Case 10
                                    FileName2 = "00" & FileName2
                                Case 11
                                    FileName2 = "0" & FileName2
                                Case Else
                            End Select

                            FileName1 = Mid(FileName2, 1, 4) & "-"
                            FileName5 = Mid(FileName2, 5, 4) & "-"
                            FileName3 = Mid(FileName2, 9, 4)
                            .hyoujitext(27 + x, 139 + y, FileName1 + FileName5 + FileName3, kurai, lm, tm, sfont, sdrawformat, 1, g)
                        End If

                    Case Else
                End Select

            End If
            If dummymynumber1.shakubun5 = 1 Then
                FileName1 = "○"
            Else
                FileName1 = ""
            End If
            .hyoujitext(64 + x, 134 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            .SetFont(sfont, 5, 0, 0, 0)
            FileName1 = dummymynumber1.shahuri6
            .hyoujitext(32 + x, 144 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
            .SetFont(sfont, 6, 0, 0, 0)
            FileName1 = dummymynumber1.shanamae6
            .hyoujitext(32 + x, 146 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            .SetFont(sfont, 7, 0, 0, 0)
            If dummymynumber1.shamynumber6 >= 1 Then
                Select Case insatuflag
                    Case 1, 3, 4, 5
                        If insatuflag = 3 And zeimuflag = 0 Then
                        Else
                            FileName2 = Trim(Str(dummymynumber1.shamynumber6))
                            Select Case Len(FileName2)
                                Case 10
                                    FileName2 = "00" & FileName2
                                Case 11
                                    FileName2 = "0" & FileName2
                                Case Else
                            End Select

                            FileName1 = Mid(FileName2, 1, 4) & "-"
                            FileName5 = Mid(FileName2, 5, 4) & "-"
                            FileName3 = Mid(FileName2, 9, 4)
                            .hyoujitext(27 + x, 149 + y, FileName1 + FileName5 + FileName3, kurai, lm, tm, sfont, sdrawformat, 1, g)
                        End If

                    Case Else
                End Select

            End If
            If dummymynumber1.shakubun6 = 1 Then
                FileName1 = "○"
            Else
                FileName1 = ""
            End If
            .hyoujitext(64 + x, 146 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            .SetFont(sfont, 5, 0, 0, 0)
            FileName1 = dummymynumber1.shahuri7
            .hyoujitext(32 + x, 154 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
            .SetFont(sfont, 6, 0, 0, 0)
            FileName1 = dummymynumber1.shanamae7
            .hyoujitext(32 + x, 158 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            .SetFont(sfont, 7, 0, 0, 0)
            If dummymynumber1.shamynumber7 >= 1 Then
                Select Case insatuflag
                    Case 1, 3, 4, 5
                        If insatuflag = 3 And zeimuflag = 0 Then
                        Else
                            FileName2 = Trim(Str(dummymynumber1.shamynumber7))
                            Select Case Len(FileName2)
                                Case 10
                                    FileName2 = "00" & FileName2
                                Case 11
                                    FileName2 = "0" & FileName2
                                Case Else
                            End Select

                            FileName1 = Mid(FileName2, 1, 4) & "-"
                            FileName5 = Mid(FileName2, 5, 4) & "-"
                            FileName3 = Mid(FileName2, 9, 4)
                            .hyoujitext(27 + x, 160 + y, FileName1 + FileName5 + FileName3, kurai, lm, tm, sfont, sdrawformat, 1, g)
                        End If

                    Case Else
                End Select
            End If
            If dummymynumber1.shakubun7 = 1 Then
                FileName1 = "○"
            Else
                FileName1 = ""
            End If
            .hyoujitext(64 + x, 158 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
            '被扶養者
            .SetFont(sfont, 5, 0, 0, 0)
            ' The names in the remarks list are drawn at size 6. The number lines that follow
            ' switch to size 4.
            .SetFont(sfont, 6, 0, 0, 0)
            ' Entries 8 and 9 go to the remarks list. Only a trimmed name of 2 to 19 characters
            ' counts; anything else is skipped without using a number. Each accepted name takes
            ' the next tekiyougyou, so the third one lands at 75 + 3 * 3 = 84.
            FileName1 = Trim(dummymynumber1.shanamae8)
            If Len(FileName1) < 20 And Len(FileName1) > 1 Then
                tekiyougyou = tekiyougyou + 1
                ' For example, with tekiyougyou 0 a two-character name becomes "(1)" plus the
                ' name, drawn at row 75 + 1 * 3 = 78.
                FileName1 = "(" & Trim(Str(tekiyougyou)) & ")" & Trim(dummymynumber1.shanamae8)

                ' The tag is added after the number and name, so the line reads "(n)name(非居住者)".
                If dummymynumber1.shakubun8 = 1 Then
                    FileName1 = FileName1 & "(非居住者)"
                End If
                .hyoujitext(22 + x, 75 + y + (tekiyougyou * 3), FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                ' Size 4 is set for the number even when the current mode prints no number. The
                ' next name's SetFont resets it.
                .SetFont(sfont, 4, 0, 0, 0)
                ' Modes 1 and 3 place these numbers by bikougyou from 123, and modes 4 and 5 by
                ' fuyougyou from 121. The "(n)" prefix repeats the number on the name line so the
                ' two can be matched.
                Select Case insatuflag
                    Case 1, 3
                        If insatuflag = 3 And zeimuflag = 0 Then
                            ' Exit Select leaves only this insatuflag Select. Mode 3 with
                            ' zeimuflag 0 therefore prints the name but no number, and bikougyou
                            ' is not advanced.
                            Exit Select
                        End If
                        ' For example, the first accepted entry in mode 1 with bikougyou 0 goes to
                        ' row 123 + 3 = 126. In mode 4 with fuyougyou 0 it goes to row 121 + 3 =
                        ' 124.
                        bikougyou = bikougyou + 1
                        ' These remark entries have no >= 1 test on the number, unlike entries 4
                        ' to 7. A zero number converts to "0" and still prints as "(n)0".
                        FileName2 = Trim(Str(dummymynumber1.shamynumber8))
                        Select Case Len(FileName2)
                            Case 10
                                FileName2 = "00" & FileName2
                            Case 11
                                FileName2 = "0" & FileName2
                            Case Else
                        End Select

                        ' The label uses tekiyougyou, not bikougyou, so the "(n)" matches the name
                        ' line even when the two counters differ. This happens when a mode 3 entry
                        ' printed a name but no number.
                        FileName1 = "(" & Trim(Str(tekiyougyou)) & ")" & FileName2
                        .hyoujitext(141 + x, 123 + y + (bikougyou * 3), FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    ' Modes 4 and 5 do not check zeimuflag here, so every accepted entry prints
                    ' its number.
                    Case 4, 5
                        fuyougyou = fuyougyou + 1
                        FileName2 = Trim(Str(dummymynumber1.shamynumber8))
                        Select Case Len(FileName2)
                            Case 10
                                FileName2 = "00" & FileName2
                            Case 11
                                FileName2 = "0" & FileName2
                            Case Else
                        End Select

                        FileName1 = "(" & Trim(Str(tekiyougyou)) & ")" & FileName2
                        .hyoujitext(141 + x, 121 + y + (fuyougyou * 3), FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    Case Else
                End Select

            Else
            End If

            .SetFont(sfont, 5, 0, 0, 0)
            .SetFont(sfont, 6, 0, 0, 0)
            ' Entry 9 follows the entry 8 rule. If entry 8 was skipped, entry 9 takes the number
            ' that entry 8 would have used.
            FileName1 = Trim(dummymynumber1.shanamae9)
            If Len(FileName1) < 20 And Len(FileName1) > 1 Then
                tekiyougyou = tekiyougyou + 1
                FileName1 = "(" & Trim(Str(tekiyougyou)) & ")" & Trim(dummymynumber1.shanamae9)
                If dummymynumber1.shakubun9 = 1 Then
                    FileName1 = FileName1 & "(非居住者)"
                End If
                .hyoujitext(22 + x, 75 + y + (tekiyougyou * 3), FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                .SetFont(sfont, 4, 0, 0, 0)
                Select Case insatuflag
                    Case 1, 3
                        If insatuflag = 3 And zeimuflag = 0 Then
                            Exit Select
                        End If
                        bikougyou = bikougyou + 1
                        FileName2 = Trim(Str(dummymynumber1.shamynumber9))
                        Select Case Len(FileName2)
                            Case 10
                                FileName2 = "00" & FileName2
                            Case 11
                                FileName2 = "0" & FileName2
                            Case Else
                        End Select

                        FileName1 = "(" & Trim(Str(tekiyougyou)) & ")" & FileName2
                        .hyoujitext(141 + x, 123 + y + (bikougyou * 3), FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                        Exit Select
                    Case 4, 5
                        fuyougyou = fuyougyou + 1
                        FileName2 = Trim(Str(dummymynumber1.shamynumber9))
                        Select Case Len(FileName2)
                            Case 10
                                FileName2 = "00" & FileName2
                            Case 11
                                FileName2 = "0" & FileName2
                            Case Else
                        End Select

                        FileName1 = "(" & Trim(Str(tekiyougyou)) & ")" & FileName2
                        .hyoujitext(141 + x, 121 + y + (fuyougyou * 3), FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    Case Else
                End Select

            Else
            End If

            ' Entries 10 to 13 show their numbers only in modes 4 and 5. Entries 4 to 7 also show
            ' theirs in modes 1 and 3.
            .SetFont(sfont, 5, 0, 0, 0)
            ' Entries 10 to 13 put their reading and name at x 87, their mark at x 121 on the
            ' reading row, and their number at x 89. Entry 10 uses rows 121, 124 and 128, entry 11
            ' uses 132, 135 and 139, entry 12 uses 143, 146 and 150, and entry 13 uses 155, 158
            ' and 161.
            FileName1 = dummymynumber2.shahuri10
            .hyoujitext(87 + x, 121 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
            .SetFont(sfont, 6, 0, 0, 0)
            FileName1 = dummymynumber2.shanamae10
            .hyoujitext(87 + x, 124 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            If dummymynumber2.shakubun10 = 1 Then
                FileName1 = "○"
            Else
                FileName1 = ""
            End If
            .hyoujitext(121 + x, 121 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            If dummymynumber2.shamynumber10 >= 1 Then
                ' Size 7 is set only inside this If. When no number prints, the size stays at 6
                ' from the name line.
                .SetFont(sfont, 7, 0, 0, 0)
                Select Case insatuflag
                    Case 4, 5
                        FileName2 = Trim(Str(dummymynumber2.shamynumber10))
                        Select Case Len(FileName2)
                            Case 10
                                FileName2 = "00" & FileName2
                            Case 11
                                FileName2 = "0" & FileName2
                            Case Else
                        End Select

                        FileName1 = Mid(FileName2, 1, 4) & "-"
                        FileName5 = Mid(FileName2, 5, 4) & "-"
                        FileName3 = Mid(FileName2, 9, 4)
                        .hyoujitext(89 + x, 128 + y, FileName1 + FileName5 + FileName3, kurai, lm, tm, sfont, sdrawformat, 1, g)
                    Case Else
                End Select

            End If

            .SetFont(sfont, 5, 0, 0, 0)
            FileName1 = dummymynumber2.shahuri11
            .hyoujitext(87 + x, 132 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
            .SetFont(sfont, 6, 0, 0, 0)
            FileName1 = dummymynumber2.shanamae11
            .hyoujitext(87 + x, 135 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
            If dummymynumber2.shakubun11 = 1 Then
                FileName1 = "○"
            Else
                FileName1 = ""
            End If
            .hyoujitext(121 + x, 132 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            If dummymynumber2.shamynumber11 >= 1 Then
                .SetFont(sfont, 7, 0, 0, 0)
                Select Case insatuflag
                    Case 4, 5
                        FileName2 = Trim(Str(dummymynumber2.shamynumber11))
                        Select Case Len(FileName2)
                            Case 10
                                FileName2 = "00" & FileName2
                            Case 11
                                FileName2 = "0" & FileName2
                            Case Else
                        End Select

                        FileName1 = Mid(FileName2, 1, 4) & "-"
                        FileName5 = Mid(FileName2, 5, 4) & "-"
                        FileName3 = Mid(FileName2, 9, 4)
                        .hyoujitext(89 + x, 139 + y, FileName1 + FileName5 + FileName3, kurai, lm, tm, sfont, sdrawformat, 1, g)
                    Case Else
                End Select

            End If
            .SetFont(sfont, 5, 0, 0, 0)
            FileName1 = dummymynumber2.shahuri12
            .hyoujitext(87 + x, 143 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
            .SetFont(sfont, 6, 0, 0, 0)
            FileName1 = dummymynumber2.shanamae12
            .hyoujitext(87 + x, 146 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
            If dummymynumber2.shakubun12 = 1 Then
                FileName1 = "○"
            Else
                FileName1 = ""
            End If
            .hyoujitext(121 + x, 143 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            If dummymynumber2.shamynumber12 >= 1 Then
                .SetFont(sfont, 7, 0, 0, 0)
                Select Case insatuflag
                    Case 4, 5
                        FileName2 = Trim(Str(dummymynumber2.shamynumber12))
                        Select Case Len(FileName2)
                            Case 10
                                FileName2 = "00" & FileName2
                            Case 11
                                FileName2 = "0" & FileName2
                            Case Else
                        End Select

                        FileName1 = Mid(FileName2, 1, 4) & "-"
                        FileName5 = Mid(FileName2, 5, 4) & "-"
                        FileName3 = Mid(FileName2, 9, 4)
                        .hyoujitext(89 + x, 150 + y, FileName1 + FileName5 + FileName3, kurai, lm, tm, sfont, sdrawformat, 1, g)
                    Case Else
                End Select

            End If
            .SetFont(sfont, 5, 0, 0, 0)
            FileName1 = dummymynumber2.shahuri13
            .hyoujitext(87 + x, 155 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            .SetFont(sfont, 6, 0, 0, 0)
            FileName1 = dummymynumber2.shanamae13
            .hyoujitext(87 + x, 158 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            If dummymynumber2.shakubun13 = 1 Then
                FileName1 = "○"
            Else
                FileName1 = ""
            End If
            .hyoujitext(121 + x, 155 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            If dummymynumber2.shamynumber13 >= 1 Then
                .SetFont(sfont, 7, 0, 0, 0)
                Select Case insatuflag
                    Case 4, 5
                        FileName2 = Trim(Str(dummymynumber2.shamynumber13))
                        Select Case Len(FileName2)
                            Case 10
                                FileName2 = "00" & FileName2
                            Case 11
                                FileName2 = "0" & FileName2
                            Case Else
                        End Select

                        FileName1 = Mid(FileName2, 1, 4) & "-"
                        FileName5 = Mid(FileName2, 5, 4) & "-"
                        FileName3 = Mid(FileName2, 9, 4)
                        .hyoujitext(89 + x, 161 + y, FileName1 + FileName5 + FileName3, kurai, lm, tm, sfont, sdrawformat, 1, g)
                    Case Else
                End Select

            End If
            .SetFont(sfont, 6, 0, 0, 0)
            ' Entries 14 and 15 follow the remarks rule used for entries 8 and 9, with an added
            ' tag. Their numbers print only in modes 4 and 5 and are placed by nensyoufuyougyou.
            FileName1 = Trim(dummymynumber2.shanamae14)
            If Len(FileName1) < 20 And Len(FileName1) > 1 Then
                tekiyougyou = tekiyougyou + 1
                ' The "(年少)" tag comes before any resident tag, so a full line reads
                ' "(n)name(年少)(非居住者)".
                FileName1 = "(" & Trim(Str(tekiyougyou)) & ")" & Trim(dummymynumber2.shanamae14) & "(年少)"
                If dummymynumber2.shakubun14 = 1 Then
                    FileName1 = FileName1 & "(非居住者)"
                End If

                .hyoujitext(22 + x, 75 + y + (tekiyougyou * 3), FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

                .SetFont(sfont, 4, 0, 0, 0)
                Select Case insatuflag
                    Case 4, 5
                        ' nensyoufuyougyou starts from the same base, 121, as fuyougyou but has
                        ' its own counter. The first entry of each kind both land on row 124.
                        nensyoufuyougyou = nensyoufuyougyou + 1
                        FileName2 = Trim(Str(dummymynumber2.shamynumber14))
                        Select Case Len(FileName2)
                            Case 10
                                FileName2 = "00" & FileName2
                            Case 11
                                FileName2 = "0" & FileName2
                            Case Else
                        End Select

                        FileName1 = "(" & Trim(Str(tekiyougyou)) & ")" & FileName2
                        .hyoujitext(141 + x, 121 + y + (nensyoufuyougyou * 3), FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    ' In modes 1 and 3 entries 14 and 15 print only their names. nensyoufuyougyou
                    ' does not advance there.
                    Case Else
                End Select


            End If
            FileName1 = Trim(dummymynumber2.shanamae15)
            ' Entry 15 repeats the entry 14 steps. It takes the next tekiyougyou after whatever
            ' entries 8, 9 and 14 used.
            If Len(FileName1) < 20 And Len(FileName1) > 1 Then
                tekiyougyou = tekiyougyou + 1
                FileName1 = "(" & Trim(Str(tekiyougyou)) & ")" & Trim(dummymynumber2.shanamae15) & "(年少)"
                If dummymynumber2.shakubun15 = 1 Then
                    FileName1 = FileName1 & "(非居住者)"
                End If
                .hyoujitext(22 + x, 75 + y + (tekiyougyou * 3), FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

                .SetFont(sfont, 4, 0, 0, 0)

                Select Case insatuflag
                    Case 4, 5
                        nensyoufuyougyou = nensyoufuyougyou + 1
                        FileName2 = Trim(Str(dummymynumber2.shamynumber15))
                        Select Case Len(FileName2)
                            Case 10
                                FileName2 = "00" & FileName2
                            Case 11
                                FileName2 = "0" & FileName2
                            Case Else
                        End Select

                        FileName1 = "(" & Trim(Str(tekiyougyou)) & ")" & FileName2
                        .hyoujitext(141 + x, 121 + y + (nensyoufuyougyou * 3), FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
                    Case Else
                End Select


            End If

            '会社
            .SetFont(sfont, 6, 0, 0, 0)
            ' The company postal code is joined as yuu1-yuu2 and skipped when yuu1 reads as 0 or
            ' is blank.
            FileName1 = kaidata.yuu1
            If Val(Trim(FileName1)) <> 0 Then
                ' For example, yuu1 "123" and yuu2 "4567" print as "〒123-4567" at x 40.5 on row
                ' 186.5. yuu2 is not checked, so a blank yuu2 leaves a trailing "-".
                FileName1 = "〒" & kaidata.yuu1 & "-" & kaidata.yuu2
                .hyoujitext(40.5 + x, 186.5 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
            End If

            ' Size 8 covers both the company address on row 189 and the company name on row 195,
            ' both at x 40.5.
            .SetFont(sfont, 8, 0, 0, 0)

            ' Unlike the employee address, the company address is not wrapped.
            FileName1 = Trim(kaidata.tokoro1) & Trim(kaidata.tokoro2)
            .hyoujitext(40.5 + x, 189 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            FileName1 = kaidata.shogo
            .hyoujitext(40.5 + x, 195 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)

            .SetFont(sfont, 5, 0, 0, 0)

            ' The telephone number is drawn at size 5 at x 100 on row 196.5, to the right of the
            ' company name and 1.5 units below its row.
            FileName1 = kaidata.denwa
            .hyoujitext(100 + x, 196.5 + y, FileName1, kurai, lm, tm, sfont, sdrawformat, 0, g)
        End With


    End Sub


End Class
