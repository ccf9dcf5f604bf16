' Builds a bonus journal voucher from each employee's chosen bonus, shows it in on-screen debit
' and credit rows, and prints it on a landscape page. The process starts when the bonus selector
' gets focus: that handler loads the company, the bonus names, the item names and the voucher
' accounts. When the selector loses focus, shodenkei totals the bonus into kyudentoutal (debit)
' and goukeishouyo (credit), and TransferEntries then copies those rows into the text boxes
' through kariokikae and kasiokikae. Printing runs hyoujidatatoku from the PrintPage event. It
' reads the same shared arrays, the karitoutal and kasitoutal totals, and the date fields set by
' the LostFocus handlers, so it prints whatever the last bonus selection left in them.
Partial Public Class VoucherPrintForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the voucher in this order: the title and date, the five column headings, one debit row
    ''' for each confirmed account, and one credit row for each nonzero deduction or net-pay total.
    ''' The totals row goes under the longer of the two columns, then the company name, then the
    ''' frames and grid lines sized to the row count. Each position is passed with the lm and tm
    ''' margins.
    ''' </summary>
    Private Sub hyoujidatatoku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As System.Drawing.Font, ByVal sdrawformat As System.Drawing.StringFormat, ByVal spen As System.Drawing.Pen, ByVal sbrush As System.Drawing.SolidBrush, ByVal g As System.Drawing.Graphics)

        Dim wareki As String
        Dim hido As Integer = 0
        Dim i As Integer

        With CsmDocument1
            '文字幅の設定（全体）
            .setsuumoji(0, sdrawformat)

            ' wareki is reused further down to hold the deduction item names, so the title and
            ' date lines have to be drawn before those branches overwrite it.
            wareki = "令和" & kaidata.nen & "年"

            ' The title joins the era year from kaidata.nen with the name of the chosen bonus,
            ' shomeishou(keisantuki).
            .hyoujitext(110, 15, "【　" + wareki + shomeishou(keisantuki) + "  伝 票　】", 0, lm, tm, sfont, sdrawformat, 0, g)
            ' Str puts a leading space before a positive number, so the month and day each print
            ' with a space in front of them.
            .hyoujitext(40, 20, wareki & Str(dentuki) & "月" & Str(denhi) & "日", 0, lm, tm, sfont, sdrawformat, 0, g)

            ' The headings sit at y 30 in columns at x 40, 80, 125, 180 and 220. Data rows start
            ' at y 40 and each following row is 10 units lower.
            .hyoujitext(40, 30, "借方金額", 0, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(80, 30, "借方科目", 0, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(125, 30, "摘    要", 0, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(180, 30, "貸方科目", 0, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(220, 30, "貸方金額", 0, lm, tm, sfont, sdrawformat, 0, g)

            '行数のカウント
            '仕訳データ数
            Dim j As Integer
            ' sykazu counts the debit rows already drawn, and each row's y is 40 + sykazu * 10.
            ' For example, the third debit row (sykazu = 2) lands at y 60.
            Dim sykazu As Single = 0

            ' Only entries with kakunin = 1 print, in index order from 1 to 197, which is the same
            ' order TransferEntries uses to fill the debit boxes.
            For j = 1 To 197
                If kyudentoutal(j).kakunin = 1 Then
                    ' Amounts are drawn with setsuumoji(1) and text with setsuumoji(0). Every
                    ' amount call is followed by a switch back to 0 so the next text call is
                    ' unaffected.
                    .setsuumoji(1, sdrawformat)
                    .hyoujinum(72, 40 + sykazu * 10, kyudentoutal(j).kingaku, 0, 12, lm, tm, sfont, sdrawformat, 0, g)
                    .setsuumoji(0, sdrawformat)
                    .hyoujitext(78, 40 + sykazu * 10, Trim(Str(kyudentoutal(j).kamokucode)), 0, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujitext(87, 40 + sykazu * 10, kyudentoutal(j).kamokumei, 0, lm, tm, sfont, sdrawformat, 0, g)
                    ' The memo column shows the bonus name from dummytuki, which shodenkei leaves
                    ' equal to keisantuki.
                    .hyoujitext(120, 40 + sykazu * 10, shomeishou(dummytuki), 0, lm, tm, sfont, sdrawformat, 0, g)
                    sykazu = sykazu + 1
                End If
            Next



            '仮仮仮仮仮仮仮
            ' kmkzau counts the credit rows separately, starting from 0.
            Dim kmkzau As Single = 0
            '諸衝引キのデータがあったとき

            If goukeishouyo.kenpo <> 0 Then
                ' Credit rows follow a fixed order: kenpo, kousei, koyou, dummykoyou, gensen,
                ' koujo1 to koujo3, then shikyukingaku, using accounts shodenkamoku(1) to (9). A
                ' zero total draws nothing and uses no row, so if kenpo is 0 the kousei row moves
                ' up to y 40.
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + kmkzau * 10, goukeishouyo.kenpo, 0, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + kmkzau * 10, shodenkamoku(1).kamokumei, 0, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + kmkzau * 10, Trim(Str(shodenkamoku(1).kamokucode)), 0, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(150, 40 + kmkzau * 10, "健康保険料", 0, lm, tm, sfont, sdrawformat, 0, g)
                kmkzau = kmkzau + 1
            End If
            If goukeishouyo.kousei <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + kmkzau * 10, goukeishouyo.kousei, 0, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + kmkzau * 10, shodenkamoku(2).kamokumei, 0, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + kmkzau * 10, Trim(Str(shodenkamoku(2).kamokucode)), 0, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(150, 40 + kmkzau * 10, "厚生年金料", 0, lm, tm, sfont, sdrawformat, 0, g)
                kmkzau = kmkzau + 1
            End If
            If goukeishouyo.koyou <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + kmkzau * 10, goukeishouyo.koyou, 0, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + kmkzau * 10, shodenkamoku(3).kamokumei, 0, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + kmkzau * 10, Trim(Str(shodenkamoku(3).kamokucode)), 0, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(150, 40 + kmkzau * 10, "雇用保険料", 0, lm, tm, sfont, sdrawformat, 0, g)
                kmkzau = kmkzau + 1
            End If

            ' dummykoyou carries the same label as koyou but takes its account from
            ' shodenkamoku(4), so the two kinds of employment insurance print as separate rows.
            If goukeishouyo.dummykoyou <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + kmkzau * 10, goukeishouyo.dummykoyou, 0, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + kmkzau * 10, shodenkamoku(4).kamokumei, 0, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + kmkzau * 10, Trim(Str(shodenkamoku(4).kamokucode)), 0, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(150, 40 + kmkzau * 10, "雇用保険料", 0, lm, tm, sfont, sdrawformat, 0, g)
                kmkzau = kmkzau + 1
            End If


            If goukeishouyo.gensen <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + kmkzau * 10, goukeishouyo.gensen, 0, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + kmkzau * 10, shodenkamoku(5).kamokumei, 0, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + kmkzau * 10, Trim(Str(shodenkamoku(5).kamokucode)), 0, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(150, 40 + kmkzau * 10, "源泉所得税", 0, lm, tm, sfont, sdrawformat, 0, g)
                kmkzau = kmkzau + 1
            End If

            If goukeishouyo.koujo1 <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + kmkzau * 10, goukeishouyo.koujo1, 0, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + kmkzau * 10, shodenkamoku(6).kamokumei, 0, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + kmkzau * 10, Trim(Str(shodenkamoku(6).kamokucode)), 0, lm, tm, sfont, sdrawformat, 0, g)
                ' The memo text for the koujo1 to koujo3 rows comes from kyuyoteate(21), (22) and
                ' (23) rather than from fixed text. The on-screen voucher leaves these memos
                ' empty.
                wareki = kyuyoteate(21)
                .hyoujitext(150, 40 + kmkzau * 10, wareki, 0, lm, tm, sfont, sdrawformat, 0, g)
                kmkzau = kmkzau + 1

            End If
            If goukeishouyo.koujo2 <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + kmkzau * 10, goukeishouyo.koujo2, 0, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + kmkzau * 10, shodenkamoku(7).kamokumei, 0, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + kmkzau * 10, Trim(Str(shodenkamoku(7).kamokucode)), 0, lm, tm, sfont, sdrawformat, 0, g)
                wareki = kyuyoteate(22)
                .hyoujitext(150, 40 + kmkzau * 10, wareki, 0, lm, tm, sfont, sdrawformat, 0, g)
                kmkzau = kmkzau + 1
            End If
            If goukeishouyo.koujo3 <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + kmkzau * 10, goukeishouyo.koujo3, 0, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + kmkzau * 10, shodenkamoku(8).kamokumei, 0, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + kmkzau * 10, Trim(Str(shodenkamoku(8).kamokucode)), 0, lm, tm, sfont, sdrawformat, 0, g)
                wareki = kyuyoteate(23)
                .hyoujitext(150, 40 + kmkzau * 10, wareki, 0, lm, tm, sfont, sdrawformat, 0, g)
                kmkzau = kmkzau + 1
            End If

            ' The net pay row is labelled 賞与 and posts to shodenkamoku(9).
            If goukeishouyo.shikyukingaku <> 0 Then
                .setsuumoji(1, sdrawformat)
                .hyoujinum(252, 40 + kmkzau * 10, goukeishouyo.shikyukingaku, 0, 12, lm, tm, sfont, sdrawformat, 0, g)
                .setsuumoji(0, sdrawformat)
                .hyoujitext(190, 40 + kmkzau * 10, shodenkamoku(9).kamokumei, 0, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(177, 40 + kmkzau * 10, Trim(Str(shodenkamoku(9).kamokucode)), 0, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(150, 40 + kmkzau * 10, "賞　与", 0, lm, tm, sfont, sdrawformat, 0, g)
                kmkzau = kmkzau + 1
            End If

            '仮仮仮仮仮仮仮
            If sykazu > kmkzau Then
                ' The totals row goes under the longer column. With 3 debit rows and 5 credit
                ' rows, kmkzau stays 5 and the totals print at y 90.
                kmkzau = sykazu
            End If

            '合計の出力
            .setsuumoji(1, sdrawformat)
            ' The totals are not summed here; they are drawn as karitoutal and kasitoutal
            ' currently hold them.
            .hyoujinum(72, 40 + kmkzau * 10, karitoutal, 0, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(252, 40 + kmkzau * 10, kasitoutal, 0, 12, lm, tm, sfont, sdrawformat, 0, g)


            .setsuumoji(0, sdrawformat)
            .hyoujitext(85, 40 + kmkzau * 10, "合  計", 0, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(190, 40 + kmkzau * 10, "合  計", 0, lm, tm, sfont, sdrawformat, 0, g)
            ' After this increment, kmkzau counts every row including the totals row, and all the
            ' frame and grid sizes below are based on it. With 6, the company name prints at y
            ' 110.
            kmkzau = kmkzau + 1
            .hyoujitext(40, 50 + kmkzau * 10, "商号：" & kaidata.shogo, 0, lm, tm, sfont, sdrawformat, 0, g)


            ' Both frames grow with the row count. With kmkzau = 6, the last arguments are 105 for
            ' the outer frame and 97 for the table.
            .hyouRectangle(25, 10, 265, kmkzau * 10 + 45, 0, hido, lm, tm, spen, sbrush, g)
            .hyouRectangle(35, 27, 255, kmkzau * 10 + 37, 0, hido, lm, tm, spen, sbrush, g)
            ' Horizontal lines fall at 27 + i * 10. With kmkzau = 6 they run from y 37 to y 97:
            ' the first separates the headings from the first row and the last matches the table's
            ' lower edge.
            For i = 1 To kmkzau + 1
                Dim sen As Single = 27 + i * 10
                .hyouLine(35, sen, 255, sen, 0, hido, lm, tm, spen, sbrush, g)
            Next

            '投入頁項目行線（数値）
            .hyouLine(115, 27, 115, kmkzau * 10 + 37, 0, hido, lm, tm, spen, sbrush, g)
            .hyouLine(175, 27, 175, kmkzau * 10 + 37, 0, hido, lm, tm, spen, sbrush, g)
            .hyouLine(215, 27, 215, kmkzau * 10 + 37, 0, hido, lm, tm, spen, sbrush, g)
            '項目行線（文字)
            .hyouLine(74, 27, 74, kmkzau * 10 + 37, 0, hido, lm, tm, spen, sbrush, g)

        End With

    End Sub
    ''' <summary>
    ''' Writes one debit row into on-screen slot z (0 to 10). sen picks the source: 1 takes the
    ''' account name and code from kyudentoutal(a), and 2 takes them from shodenkamoku(a). A z
    ''' outside 0 to 10 matches no case and changes nothing.
    ''' </summary>
    Private Sub kariokikae(ByVal sen As Integer, ByVal z As Integer, ByVal a As Integer, ByVal kingaku As Decimal, ByVal tekiyou As String)


        Dim kamokumei As String = ""
        Dim kamokucode As String = ""
        Dim kingakudata As String = ""
        Dim tekiyoudata As String = ""

        '1の時は給与転送　2の時は証憑のパラメータ
        ' A sen other than 1 or 2 leaves all four values empty, and the chosen slot is then
        ' cleared rather than left as it was.
        Select Case sen
            Case 1
                kamokumei = datateigi.kyudentoutal(a).kamokumei
                ' The code is assigned as stored here, while the shodenkamoku branch converts its
                ' code with CStr.
                kamokucode = datateigi.kyudentoutal(a).kamokucode
                ' Decimal.ToString gives the amount with no digit grouping, so 150000 shows as
                ' 150000.
                kingakudata = kingaku.ToString
                tekiyoudata = tekiyou
            Case 2

                kamokumei = datateigi.shodenkamoku(a).kamokumei
                kamokucode = CStr(datateigi.shodenkamoku(a).kamokucode)
                kingakudata = kingaku.ToString
                tekiyoudata = tekiyou
        End Select

        Select Case z
            Case 0
                karikamoku0.Text = kamokumei
                karicode0.Text = kamokucode
                karikingaku0.Text = kingakudata
                karitekiyou0.Text = tekiyoudata
            Case 1
                karikamoku1.Text = kamokumei
                karicode1.Text = kamokucode
                karikingaku1.Text = kingakudata
                karitekiyou1.Text = tekiyoudata
            Case 2
                karikamoku2.Text = kamokumei
                karicode2.Text = kamokucode
                karikingaku2.Text = kingakudata
                karitekiyou2.Text = tekiyoudata
            Case 3
                karikamoku3.Text = kamokumei
                karicode3.Text = kamokucode
                karikingaku3.Text = kingakudata
                karitekiyou3.Text = tekiyoudata

            Case 4
                karikamoku4.Text = kamokumei
                karicode4.Text = kamokucode
                karikingaku4.Text = kingakudata
                karitekiyou4.Text = tekiyoudata

            Case 5
                karikamoku5.Text = kamokumei
                karicode5.Text = kamokucode
                karikingaku5.Text = kingakudata
                karitekiyou5.Text = tekiyoudata

            Case 6
                karikamoku6.Text = kamokumei
                karicode6.Text = kamokucode
                karikingaku6.Text = kingakudata
                karitekiyou6.Text = tekiyoudata

            Case 7
                karikamoku7.Text = kamokumei
                karicode7.Text = kamokucode
                karikingaku7.Text = kingakudata
                karitekiyou7.Text = tekiyoudata

            Case 8
                karikamoku8.Text = kamokumei
                karicode8.Text = kamokucode
                karikingaku8.Text = kingakudata
                karitekiyou8.Text = tekiyoudata

            Case 9
                karikamoku9.Text = kamokumei
                karicode9.Text = kamokucode
                karikingaku9.Text = kingakudata
                karitekiyou9.Text = tekiyoudata
            Case 10
                karikamoku10.Text = kamokumei
                karicode10.Text = kamokucode
                karikingaku10.Text = kingakudata
                karitekiyou10.Text = tekiyoudata
        End Select
    End Sub
    ''' <summary>
    ''' Credit-side copy of kariokikae that writes into the kasi boxes and puts the memo in
    ''' CreditMemo. A sen other than 1 or 2 leaves all four values empty, so calling it with sen 0
    ''' blanks slot z.
    ''' </summary>
    Private Sub kasiokikae(ByVal sen As Integer, ByVal z As Integer, ByVal a As Integer, ByVal kingaku As Decimal, ByVal tekiyou As String)


        Dim kamokumei As String = ""
        Dim kamokucode As String = ""
        Dim kingakudata As String = ""
        Dim tekiyoudata As String = ""

        '1の時は給与転送　2の時は証憑のパラメータ
        Select Case sen
            Case 1
                kamokumei = datateigi.kyudentoutal(a).kamokumei
                kamokucode = datateigi.kyudentoutal(a).kamokucode
                kingakudata = kingaku.ToString
                tekiyoudata = tekiyou
            Case 2

                kamokumei = datateigi.shodenkamoku(a).kamokumei
                kamokucode = CStr(datateigi.shodenkamoku(a).kamokucode)
                kingakudata = kingaku.ToString
                tekiyoudata = tekiyou
        End Select

        Select Case z
            Case 0
                kasikamoku0.Text = kamokumei
                kasicode0.Text = kamokucode
                kasikingaku0.Text = kingakudata
                CreditMemo0.Text = tekiyoudata
            Case 1
                kasikamoku1.Text = kamokumei
                kasicode1.Text = kamokucode
                kasikingaku1.Text = kingakudata
                CreditMemo1.Text = tekiyoudata
            Case 2
                kasikamoku2.Text = kamokumei
                kasicode2.Text = kamokucode
                kasikingaku2.Text = kingakudata
                CreditMemo2.Text = tekiyoudata
            Case 3
                kasikamoku3.Text = kamokumei
                kasicode3.Text = kamokucode
                kasikingaku3.Text = kingakudata
                CreditMemo3.Text = tekiyoudata

            Case 4
                kasikamoku4.Text = kamokumei
                kasicode4.Text = kamokucode
                kasikingaku4.Text = kingakudata
                CreditMemo4.Text = tekiyoudata

            Case 5
                kasikamoku5.Text = kamokumei
                kasicode5.Text = kamokucode
                kasikingaku5.Text = kingakudata
                CreditMemo5.Text = tekiyoudata

            Case 6
                kasikamoku6.Text = kamokumei
                kasicode6.Text = kamokucode
                kasikingaku6.Text = kingakudata
                CreditMemo6.Text = tekiyoudata

            Case 7
                kasikamoku7.Text = kamokumei
                kasicode7.Text = kamokucode
                kasikingaku7.Text = kingakudata
                CreditMemo7.Text = tekiyoudata

            Case 8
                kasikamoku8.Text = kamokumei
                kasicode8.Text = kamokucode
                kasikingaku8.Text = kingakudata
                CreditMemo8.Text = tekiyoudata

            Case 9
                kasikamoku9.Text = kamokumei
                kasicode9.Text = kamokucode
                kasikingaku9.Text = kingakudata
                CreditMemo9.Text = tekiyoudata

            Case 10
                kasikamoku10.Text = kamokumei
                kasicode10.Text = kamokucode
                kasikingaku10.Text = kingakudata
                CreditMemo10.Text = tekiyoudata

        End Select
    End Sub
    ''' <summary>
    ''' Rebuilds the on-screen voucher from kyudentoutal and goukeishouyo. It reloads the accounts,
    ''' resets both totals, blanks slots 0 to 10 on each side, fills debit rows and then credit rows
    ''' from slot 0, and finally writes the two totals into the slot 11 boxes. The credit rows come
    ''' in the same order as the printed voucher. A row whose slot would be above 10 is not shown,
    ''' but its amount is still added to the total.
    ''' </summary>
    Public Sub TransferEntries()

        Dim i As Integer


        Dim syoz As Integer  '証憑の行数カウント

        ' Data set 20 holds the bonus voucher accounts, and it is reloaded here before
        ' shodenkamoku is read by the credit rows below.
        nyusen.datanyusen(20)


        datateigi.karitoutal = 0
        datateigi.kasitoutal = 0
        ' Rows left from the bonus chosen before are cleared first.
        For i = 0 To 10
            ' sen 0 makes both helpers write empty strings, so every slot is blank before the new
            ' rows go in.
            kariokikae(0, i, 0, 0, "")
            kasiokikae(0, i, 0, 0, "")
        Next
        '1番目は給与領域をコピー

        syoz = 0
        For i = 1 To 197
            If datateigi.kyudentoutal(i).kakunin = 1 Then
                ' Every debit row gets the memo 賞与. The amount also goes into karitoutal, so the
                ' debit total is the sum of the confirmed account amounts.
                kariokikae(1, syoz, i, datateigi.kyudentoutal(i).kingaku, "賞与")
                datateigi.karitoutal = datateigi.karitoutal + datateigi.kyudentoutal(i).kingaku
                syoz = syoz + 1
            End If
        Next

        ' The credit side numbers its slots from 0 again, independently of how many debit rows
        ' were used.
        syoz = 0
        If datateigi.goukeishouyo.kenpo <> 0 Then
            kasiokikae(2, syoz, 1, datateigi.goukeishouyo.kenpo, "健康保険料")
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeishouyo.kenpo
            syoz = syoz + 1
        End If
        If datateigi.goukeishouyo.kousei <> 0 Then
            kasiokikae(2, syoz, 2, datateigi.goukeishouyo.kousei, "厚生年金料")
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeishouyo.kousei
            syoz = syoz + 1
        End If

        If datateigi.goukeishouyo.koyou <> 0 Then
            kasiokikae(2, syoz, 3, datateigi.goukeishouyo.koyou, "雇用保険料")
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeishouyo.koyou
            syoz = syoz + 1
        End If

        If datateigi.goukeishouyo.dummykoyou <> 0 Then
            kasiokikae(2, syoz, 4, datateigi.goukeishouyo.dummykoyou, "雇用保険料")
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeishouyo.dummykoyou
            syoz = syoz + 1
        End If


        If datateigi.goukeishouyo.gensen <> 0 Then
            kasiokikae(2, syoz, 5, datateigi.goukeishouyo.gensen, "源泉所得税")
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeishouyo.gensen
            syoz = syoz + 1
        End If


        If datateigi.goukeishouyo.koujo1 <> 0 Then
            ' The koujo rows get an empty memo here, while the printed voucher shows item names in
            ' the same place.
            kasiokikae(2, syoz, 6, datateigi.goukeishouyo.koujo1, "")
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeishouyo.koujo1
            syoz = syoz + 1
        End If

        If datateigi.goukeishouyo.koujo2 <> 0 Then
            kasiokikae(2, syoz, 7, datateigi.goukeishouyo.koujo2, "")
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeishouyo.koujo2
            syoz = syoz + 1
        End If

        If datateigi.goukeishouyo.koujo3 <> 0 Then
            kasiokikae(2, syoz, 8, datateigi.goukeishouyo.koujo3, "")
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeishouyo.koujo3
            syoz = syoz + 1
        End If
        ' Net pay is the last credit row, so syoz is not advanced after it.
        If datateigi.goukeishouyo.shikyukingaku <> 0 Then
            kasiokikae(2, syoz, 9, datateigi.goukeishouyo.shikyukingaku, "")
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeishouyo.shikyukingaku
        End If

        ' Slot 11 on each side holds only the totals and is not cleared by the loop above.
        karikingaku11.Text = datateigi.karitoutal.ToString
        kasikingaku11.Text = datateigi.kasitoutal.ToString

        Exit Sub
    End Sub

    ''' <summary>
    ''' Ends the whole program if another process with this program's name is already running.
    ''' Otherwise it records the client size, maximizes the window, and passes the old and new sizes
    ''' to kakudai so the controls scale by the same ratio.
    ''' </summary>
    Private Sub VoucherPrintForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '処理の重複禁止
        Dim duplicate As String = Process.GetCurrentProcess().ProcessName
        Dim Ps As Process() = Process.GetProcessesByName(duplicate)
        ' GetProcessesByName includes the current process, so a single instance gives an array
        ' with UBound 0. Any value above 0 means a second copy, and End stops the program.
        If 0 < UBound(Ps) Then
            Me.Close()
            Me.Dispose()
            End
        End If
        '初期処理
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        ' The client size is read again after maximizing, so goheight and gowidth hold the
        ' enlarged size that kakudai compares with maeheight and maewidth.
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth
        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)    ' 画面の広がった比率
    End Sub

    ''' <summary>
    ''' Entering the bonus choice reloads the company, the bonus names, the item names (the
    ''' deduction memos) and the bonus voucher accounts.
    ''' </summary>
    Private Sub meisentaku_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles meisentaku.GotFocus
        Panel5.Visible = True
        drvkakunin()
        kaidatanyusen(1)
        ' The year label uses kaidata.nen, which kaidatanyusen(1) has just loaded.
        Label2.Text = "令和 " & kaidata.nen & " 年"
        nyusen.datanyusen(16)   '賞与の名称
        nyusen.datanyusen(6)    '項目名
        nyusen.datanyusen(20)   '賞与の会計科目
        ' The four captions list the bonus names that the selector value picks from in the
        ' LostFocus handler.
        meisyou1.Text = "１．" & shomeishou(1)
        meisyou2.Text = "２．" & shomeishou(2)
        meisyou3.Text = "３．" & shomeishou(3)
        meisyou4.Text = "４．" & shomeishou(4)
    End Sub

    ''' <summary>
    ''' The name list closes; the chosen bonus (0 counts as 1) is totalled by account and moved
    ''' onto the form.
    ''' </summary>
    Private Sub meisentaku_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles meisentaku.LostFocus
        Panel5.Visible = False
        keisantuki = meisentaku.Value
        If keisantuki = 0 Then keisantuki = 1
        Label3.Text = shomeishou(keisantuki)
        ' shodenkei has to run before TransferEntries, because TransferEntries reads the
        ' kyudentoutal and goukeishouyo totals that shodenkei fills.
        shodenkei()
        TransferEntries()
    End Sub

    ''' <summary>
    ''' Totals the chosen bonus of every employee with a confirmed, nonzero bonus: the gross goes
    ''' to the employee's bonus account (debit), the deductions and the net pay to goukeishouyo
    ''' (credit). Accounts 119 to 141 (製造) take their employment insurance into dummykoyou.
    ''' </summary>
    Sub shodenkei()
        Dim a As Integer
        Dim b As Integer
        ' Both accumulators start empty: goukeishouyo is reset here, and the next loop zeroes all
        ' 197 debit entries so no account from an earlier bonus stays confirmed.
        goukeishouyo = Nothing
        For a = 1 To 197
            kyudentoutal(a).kakunin = 0
            kyudentoutal(a).kingaku = 0
        Next
        ' Each employee from 1 to kaidata.maxsha is selected through sentakushano, then their name
        ' data is loaded and, after dummytuki is set to the chosen bonus, their bonus data.
        For b = 1 To kaidata.maxsha
            sentakushano = b
            namaenyusen(2)
            dummytuki = keisantuki
            datanyusen(19)
            If shouyo.nyukakunin = 1 And shouyo.shikyukingaku <> 0 Then
                ' The debit entry is indexed by the employee's account number, so employees on the
                ' same account add together. Two employees on account 5 with gross 300000 and
                ' 200000 give kyudentoutal(5).kingaku = 500000.
                a = kojindata.skamokuno
                kyudentoutal(a).kakunin = 1
                kyudentoutal(a).kamokucode = CStr(kojindata.skamokucode)
                kyudentoutal(a).kamokumei = kojindata.skamokumei
                ' The debit side adds the gross sougaku, while the credit side adds the deductions
                ' and the net shikyukingaku separately.
                kyudentoutal(a).kingaku = kyudentoutal(a).kingaku + shouyo.sougaku
                goukeishouyo.sougaku = goukeishouyo.sougaku + shouyo.sougaku
                goukeishouyo.kenpo = goukeishouyo.kenpo + shouyo.kenpo
                goukeishouyo.kousei = goukeishouyo.kousei + shouyo.kousei
                If a >= 119 And a <= 141 Then
                    goukeishouyo.dummykoyou = goukeishouyo.dummykoyou + shouyo.koyou
                Else
                    goukeishouyo.koyou = goukeishouyo.koyou + shouyo.koyou
                End If
                goukeishouyo.gensen = goukeishouyo.gensen + shouyo.gensen
                goukeishouyo.koujo1 = goukeishouyo.koujo1 + shouyo.koujo1
                goukeishouyo.koujo2 = goukeishouyo.koujo2 + shouyo.koujo2
                goukeishouyo.koujo3 = goukeishouyo.koujo3 + shouyo.koujo3
                goukeishouyo.shikyukingaku = goukeishouyo.shikyukingaku + shouyo.shikyukingaku
            End If
        Next
        ' This sets dummytuki to the chosen bonus even when the loop does not run because maxsha
        ' is 0.
        dummytuki = keisantuki
    End Sub

    Private Sub YearInput_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles YearInput.LostFocus
        Label6.Text = "令和"
        ' The year entered here goes to dennen. The printed voucher builds its year from
        ' kaidata.nen instead.
        dennen = YearInput.Value
    End Sub

    Private Sub MonthInput_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonthInput.LostFocus
        ' dentuki and denhi become the month and day printed on the voucher's date line.
        dentuki = MonthInput.Value
    End Sub

    Private Sub hinyu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles hinyu.LostFocus
        denhi = hinyu.Value
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click 'プリント印刷
        ' The dialog gets new PrinterSettings each time, and only the chosen printer name is
        ' passed on to CsmDocument1, which prints in landscape. Print raises the PrintPage event.
        PrintDialog1.PrinterSettings = New Printing.PrinterSettings
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            CsmDocument1.DefaultPageSettings.Landscape = True
            CsmDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            CsmDocument1.Print()
        End If
        ' Focus moves to Button2 whether or not the print dialog was confirmed.
        Button2.Focus()
    End Sub

    ''' <summary>
    ''' HasMorePages is never set, so each print job is one page. The pen, brush, font and string
    ''' format made here are passed to hyoujidatatoku and disposed once drawing returns.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage
        Dim g As Graphics = e.Graphics
        Dim lm As Single
        Dim tm As Single
        Dim stfo As New StringFormat()
        Dim spen As New Pen(Color.Black, 0.2)
        Dim sbrush As New SolidBrush(Color.Green)
        Dim fontb As New Font("ＭＳ Ｐ明朝", 10, FontStyle.Regular)
        ' kihonsettei is given lm and tm before they are passed on as the page margins.
        CsmDocument1.kihonsettei(lm, tm, g)
        CsmDocument1.setfont(fontb, 10, 0, 0, 0)
        hyoujidatatoku(0, lm, tm, fontb, stfo, spen, sbrush, g)
        stfo.Dispose()
        spen.Dispose()
        sbrush.Dispose()
        fontb.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Only closes and disposes this form; the duplicate-instance path in the Load handler is
        ' the one that uses End.
        Me.Close()
        Me.Dispose()
    End Sub

End Class
