''' <summary>
''' Shows and prints a Japanese withholding-tax payment slip, either for a single month or for a
''' half-year period, from company and payroll data held in kaidata and prnnouhu. On load,
''' Hyoujinoufusho fills the on-screen amount boxes according to keisantuki. Dataokikae then copies
''' those boxes into the prnnouhu.data* arrays, and Gensengoukei totals the tax from those arrays.
''' Printing runs through CsmDocument1's PrintPage handler, which draws either the monthly or the
''' special frame and then the matching Printdata routine; each Printdata routine calls Dataokikae
''' again, so edits made on screen after loading are what gets printed. Whenever a tax box loses
''' focus, the totals are recomputed straight from the boxes.
''' </summary>
Public Class WithholdingSlipForm

    ''' <summary>
    ''' Scales the controls to the maximized window, fills the header labels from kaidata, and then
    ''' loads the amounts in a fixed order: boxes first, then the arrays, then the totals.
    ''' </summary>
    Private Sub WithholdingSlipForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth
        ' The client size is recorded before and after maximizing, so Kakudai receives both the
        ' old and the new dimensions.
        Call Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

        ' The header labels repeat the company, tax-office and contact fields that the Printdata
        ' routines also print, so the screen matches the slip.
        hyoudai1.Text = "令和 " & kaidata.nen & "年度"
        hyoudai2.Text = RTrim(kaidata.zeimushomei) & "　税務署"
        hyoudai3.Text = "整理番号  " & kaidata.zeimushoseiriban
        denwa.Text = "（電話） " & kaidata.denwa
        Me.Label31.Text = kaidata.yuu1 & "-" & kaidata.yuu2
        jusho1.Text = kaidata.tokoro1
        jusho2.Text = kaidata.tokoro2
        kaishamei.Text = kaidata.shogo

        ' keisantuki selects the period wording. Values 13 and 14 stand for the first and second
        ' half of the year, and any other value is printed as a month number, so keisantuki = 4
        ' shows "年 4 月", with Str adding the leading space.
        Select Case keisantuki
            Case Is = 13
                Label2.Text = "給料月→令和 " & kaidata.nen & "年 １～６月"
            Case Is = 14
                Label2.Text = "給料月→令和 " & kaidata.nen & "年７～１２月"
            Case Else
                Label2.Text = "給料月→令和 " & kaidata.nen & "年" & Str(keisantuki) & " 月"
        End Select

        ' The order matters. Dataokikae reads the boxes that Hyoujinoufusho has just filled, and
        ' Gensengoukei sums prnnouhu.datagensen, which Dataokikae has just written.
        Call Hyoujinoufusho()
        Call Dataokikae()
        Call Gensengoukei()
    End Sub

    ''' <summary>
    ''' Lets the user choose a printer and prints the slip in landscape. Nothing is printed if the
    ''' dialog is cancelled.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim setprinter As String
        CsmDocument1.DefaultPageSettings.Landscape = True
        PrintDialog1.Document = CsmDocument1
        '
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The printer chosen in the dialog is copied back onto the document before Print is
            ' called, so the printout goes to that printer.
            setprinter = PrintDialog1.PrinterSettings.PrinterName
            CsmDocument1.PrinterSettings.PrinterName = setprinter
            ' Print raises CsmDocument1_PrintPage, which draws the whole slip on one page.
            CsmDocument1.Print()
        End If
        Button2.Focus()
    End Sub


    ''' <summary>
    ''' Fills the on-screen slip fields for the current keisantuki: the salary and bonus rows, their
    ''' payment dates or date ranges, the fee row built from prnnouhu.houdata, and the year-end
    ''' adjustment boxes.
    ''' </summary>
    Private Sub Hyoujinoufusho()
        Dim hi As String

        '年末調整等
        SalaryHeadcountBox.Text = prnnouhu.kninzuu(keisantuki)
        ' Row 0 (salary) reads prnnouhu.kninzuu and dummykyudata at index keisantuki, so these
        ' arrays must have entries up to 14 for the half-year values.
        siharaigaku0.Text = prnnouhu.dummykyudata(keisantuki).kazei
        gensen0.Text = prnnouhu.dummykyudata(keisantuki).gensen
        '
        BonusHeadcountBox.Text = prnnouhu.sninzuu(keisantuki)
        ' Row 1 (bonus) mirrors row 0, using sninzuu and dummyshodata at the same index.
        siharaigaku1.Text = prnnouhu.dummyshodata(keisantuki).kazei
        gensen1.Text = prnnouhu.dummyshodata(keisantuki).gensen
        '
        Dim nen1 As String = ""
        Dim tuki1 As String = ""
        Dim tuki2 As String = ""
        hi = ""
        ' For a single month, the payment date comes from the first six characters of shikyuhi.
        ' For a half-year, a fixed range (first day to last day) is filled in instead, and only on
        ' rows that have an amount or tax.
        Select Case keisantuki
            Case 1 To 12
                Me.MonthToLabel.Text = ""
                tuki2 = kaidata.nen
                Me.MonthFromLabel.Text = "令和" & tuki2 & "年" & Str(keisantuki) & "月"
                ' shikyuhi is split into three two-character parts: positions 1–2, 3–4 and 5–6.
                nen1 = Mid(prnnouhu.dummykyudata(keisantuki).shikyuhi, 1, 2)
                tuki1 = Mid(prnnouhu.dummykyudata(keisantuki).shikyuhi, 3, 2)
                hi = Mid(prnnouhu.dummykyudata(keisantuki).shikyuhi, 5, 2)
                ' The three parts are packed into one number. For example, "050325" gives 5*10000
                ' + 3*100 + 25 = 50325, and Printdata1 later pads it back to six digits to print
                ' the three parts. If shikyuhi is blank, the result is 0.
                siharai10.Text = Val(nen1) * 10000 + Val(tuki1) * 100 + Val(hi)
                '
                nen1 = Mid(prnnouhu.dummyshodata(keisantuki).shikyuhi, 1, 2)
                tuki1 = Mid(prnnouhu.dummyshodata(keisantuki).shikyuhi, 3, 2)
                hi = Mid(prnnouhu.dummyshodata(keisantuki).shikyuhi, 5, 2)
                siharai11.Text = Val(nen1) * 10000 + Val(tuki1) * 100 + Val(hi)
            Case Is = 13 '1-6月給与
                Me.MonthFromLabel.Text = kaidata.nen & " " & Str(1)
                Me.MonthToLabel.Text = kaidata.nen & " " & Str(6)
                ' siharaigaku0 and gensen0 were set just above, so this test reads the salary
                ' amounts loaded for the same keisantuki. When both are zero, the date boxes keep
                ' whatever they held before.
                If siharaigaku0.Value <> 0 Or gensen0.Value <> 0 Then
                    siharai10.Text = Val(kaidata.nen & "0101")
                    siharai20.Text = Val(kaidata.nen & "0630")
                End If
                If siharaigaku1.Value <> 0 Or gensen1.Value <> 0 Then
                    siharai11.Text = Val(kaidata.nen & "0101")
                    siharai21.Text = Val(kaidata.nen & "0630")
                End If
            Case Is = 14 '7-12月給与
                Me.MonthFromLabel.Text = kaidata.nen & " " & Str(7)
                Me.MonthToLabel.Text = kaidata.nen & Str(12)
                If siharaigaku0.Value <> 0 Or gensen0.Value <> 0 Then
                    siharai10.Text = Val(kaidata.nen & "0701")
                    siharai20.Text = Val(kaidata.nen & "1231")
                End If
                If siharaigaku1.Value <> 0 Or gensen1.Value <> 0 Then
                    siharai11.Text = Val(kaidata.nen & "0701")
                    siharai21.Text = Val(kaidata.nen & "1231")
                End If

        End Select

        '税理士等の報酬
        siharai14.Text = 0
        ' The fee row is reset to zero first, because the loop below adds onto whatever
        ' siharaigaku4 and gensen4 already hold.
        FeeHeadcountBox.Text = 0
        siharaigaku4.Text = 0
        gensen4.Text = 0
        ' The fee row gets a half-year range and a headcount of 6 for values 13 and 14, or the
        ' first fee's payment date and a headcount of 1 for a single month. In every case, the
        ' headcount is set only when houdata(0) has an amount of at least 1.
        Select Case keisantuki
            Case Is = 13
                siharai14.Text = Val(kaidata.nen & "0101")
                siharai24.Text = Val(kaidata.nen & "0630")
                If prnnouhu.houdata(0).kingaku >= 1 Then
                    FeeHeadcountBox.Text = 6
                End If
            Case Is = 14
                siharai14.Text = Val(kaidata.nen & "0701")
                siharai24.Text = Val(kaidata.nen & "1231")
                If prnnouhu.houdata(0).kingaku >= 1 Then
                    FeeHeadcountBox.Text = 6
                End If
            Case Else
                ' In the monthly case, only houdata(0)'s siharaihi is shown as the fee row's date,
                ' even when later houdata entries are filled in.
                siharai14.Text = prnnouhu.houdata(0).siharaihi
                If prnnouhu.houdata(0).kingaku >= 1 Then
                    FeeHeadcountBox.Text = 1
                End If
        End Select
        ' Adds all five houdata entries into the row. For example, amounts of 30000, 20000, 0, 0
        ' and 0 give siharaigaku4 = 50000.
        For aa = 0 To 4
            siharaigaku4.Text = Val(siharaigaku4.Value) + prnnouhu.houdata(aa).kingaku
            gensen4.Text = Val(gensen4.Value) + prnnouhu.houdata(aa).gensen
        Next aa

        '本年調整不足
        Select Case keisantuki
            ' Year-end shortfall and excess are loaded only for month 12 and for the July–December
            ' period. The excess is stored negated in gensen7, and every other period clears both
            ' boxes.
            Case Is = 12, 14
                Me.gensen6.Text = prnnouhu.nentyouhusoku
                Me.gensen7.Text = -prnnouhu.nentyoutyouka
            Case Else
                Me.gensen6.Text = 0
                Me.gensen7.Text = 0
        End Select
    End Sub

    ''' <summary>
    ''' Draws the ruled frame and fixed captions of the monthly slip. The row lines are spaced 7
    ''' units apart, so each row's values, placed by Printdata1 at 40 + i*7, fall inside one band.
    ''' </summary>
    Public Sub DrawMonthlyFrame(ByVal row As Single, ByVal lm As Single, ByVal tm As Single,
                      ByVal sfont As Font, ByVal sdrawformat As StringFormat,
                      ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)
        ''印刷内容設定
        Dim zenhaba, gohaba As Integer '前半、後半幅
        Dim upper As Single = 1 '上部幅設定
        With CsmDocument1

            '枠設定（直線、四角）
            zenhaba = 0
            gohaba = 0

            '2項目上部(源泉税納付書の表題）
            .hyouRectangle(50, 15, 260, 130, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            .hyouRectangle(85, 25, 98, 33, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(101, 25, 177, 33, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(178, 25, 197, 33, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(199, 25, 242, 33, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            ' These boxes form the columns of the body: category, payment date, headcount, amount
            ' and tax, with the tax box reaching further down to hold the adjustment and total
            ' rows.
            .hyouRectangle(53, 33, 72, 86, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(72, 33, 100, 86, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(100, 33, 124, 79, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(124, 33, 177, 79, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(177, 33, 225, 107, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(227, 34, 250, 56, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            .hyouRectangle(62, 87, 154, 114, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(62, 114, 154, 125, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            .hyouRectangle(156, 79, 177, 107, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(156, 107, 225, 115, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            .hyouLine(227, 40, 250, 40, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            .hyouLine(53, 37, 225, 37, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            ' Draws the five row separators at y = 44, 51, 58, 65 and 72, below the header line at
            ' 37, giving six category bands.
            For i = 1 To 5
                .hyouLine(53, 44 + i * 7 - 7, 225, 44 + i * 7 - 7, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            Next i
            .hyouLine(56, 79, 100, 79, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            ' Draws lines at y = 79, 86, 93 and 100 inside the tax column box, which spans x
            ' 156–177 and y 79–107 here, one line per adjustment or total row.
            For i = 1 To 4
                .hyouLine(156, 79 + i * 7 - 7, 225, 79 + i * 7 - 7, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            Next

            .hyouLine(56, 79, 56, 86, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            .hyouLine(134, 25, 134, 33, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            .hyouLine(67, 87, 67, 114, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouLine(67, 114, 67, 125, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouLine(177, 107, 177, 115, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            '枠内文字設定（表示地点指定
            .setfont(sfont, 12, 0, 0, 0)   '標準12文字
            ' The title uses the 12-point setting, and the captions after it switch down to 7
            ' points. Each setfont call applies to all the text drawn after it until the next one.
            .hyoujitext(120, 17 + upper, "源泉税納付書（各月納付分）", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitext(200, 17 + upper, "＊＊支給対象月で集計＊＊", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(85.5, 25.5 + upper, "令和　年度", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(108, 25.5 + upper, "税 務 署 名", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(143, 25.5 + upper, "税 務 署 番 号", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(182, 25.5 + upper, "税務署使用欄", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(208, 25.5 + upper, "整  理  番  号", zenhaba, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(57, 34 + upper, "区    分", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(76, 34 + upper, "支   払   年   月   日", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(78, 38 + upper, "年", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(88, 38 + upper, "月", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(97, 38 + upper, "日", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(106, 34 + upper, "人   員", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(134, 34 + upper, "支          給          額", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(186, 34 + upper, "税                      額", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 9, 0, 0, 0)
            .hyoujitext(230, 36 + upper, "給付の目的", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 8, 0, 0, 0)
            .hyoujitext(228, 41 + upper, "令和   　年   　月", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitext(229, 53 + upper, "支払分源泉所得税", zenhaba, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(54, 39 + upper, "俸給・給料等", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 46 + upper, "損金処分賞与", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 52 + upper, "日雇労働者の", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 55 + upper, "賃金", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 59 + upper, "退職手当等", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 66 + upper, "税理士等の", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 69 + upper, "報酬", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 73 + upper, "益金処分賞与", zenhaba, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(57, 80 + upper, "同上の支払", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(57, 83 + upper, "確定年月日", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(158, 80 + upper, "年末調整による", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(158, 83 + upper, "不足税額", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(158, 87 + upper, "年末調整による", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(158, 90 + upper, "超過税額", zenhaba, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 9, 0, 0, 0)
            .hyoujitext(159, 95 + upper, "本    税", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(159, 102 + upper, "延 滞 税", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(159, 109 + upper, "合 計 額", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(178, 89 + upper, "▲", zenhaba, lm, tm, sfont, sdrawformat, 0, g)

            ' The setsuumoji mode is switched to 2 only for the two hyoujitate captions, then set
            ' back to 0 before the footer text.
            .setsuumoji(2, sdrawformat)
            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitate(62.5, 93 + upper, "徴収義務者", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(62.5, 116 + upper, "摘要", zenhaba, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(0, sdrawformat)
            .hyoujitext(157, 117 + upper, "◎合計額の金額頭部には必ず「￥」字を枠の中に記載してください。", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
        End With

    End Sub
    ''' <summary>
    ''' Draws the half-year (special) slip. It follows DrawMonthlyFrame, but the date column is
    ''' split into a "from" date and a "to" month/day, the headcount and amount columns shift right,
    ''' and the tax column starts at x 180 instead of 177.
    ''' </summary>
    Public Sub DrawSpecialFrame(ByVal row As Single, ByVal lm As Single, ByVal tm As Single,
                      ByVal sfont As Font, ByVal sdrawformat As StringFormat,
                      ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)
        ''印刷内容設定
        Dim zenhaba, gohaba As Integer '前半、後半幅
        Dim upper As Single = 1 '上部幅設定
        '
        With CsmDocument1

            '枠設定（直線、四角）

            '2項目上部(源泉税納付書の表題）
            .hyouRectangle(50, 15, 260, 130, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            .hyouRectangle(85, 25, 98, 33, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(101, 25, 177, 33, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(178, 25, 197, 33, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(199, 25, 242, 33, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            .hyouRectangle(53, 33, 72, 86, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            ' This box overlaps the two boxes drawn after it, which split x 72–124 into the
            ' from-date and to-date columns.
            .hyouRectangle(72, 33, 124, 79, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(72, 33, 100, 86, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(100, 33, 124, 79, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(124, 33, 138, 79, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(138, 33, 180, 79, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(180, 33, 225, 107, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            ' The purpose box runs down to 60 rather than 56, leaving room for the extra "自" and
            ' "至" lines that Printdata2 fills with the period.
            .hyouRectangle(227, 34, 250, 60, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            .hyouRectangle(62, 87, 154, 114, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(62, 114, 154, 125, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            .hyouRectangle(156, 79, 180, 107, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouRectangle(156, 107, 225, 115, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            .hyouLine(227, 40, 250, 40, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouLine(53, 37, 225, 37, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            ' The row separators match the monthly frame, so Printdata1 and Printdata2 can use the
            ' same 39 + upper + i*7 row positions.
            For i = 1 To 5
                .hyouLine(53, 44 + i * 7 - 7, 225, 44 + i * 7 - 7, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            Next i
            .hyouLine(56, 79, 100, 79, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            For i = 1 To 4
                .hyouLine(156, 79 + i * 7 - 7, 225, 79 + i * 7 - 7, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            Next

            .hyouLine(56, 79, 56, 86, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            .hyouLine(134, 25, 134, 33, zenhaba, gohaba, lm, tm, spen, sbrush, g)

            .hyouLine(67, 87, 67, 114, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouLine(67, 114, 67, 125, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            .hyouLine(180, 107, 180, 115, zenhaba, gohaba, lm, tm, spen, sbrush, g)
            '枠内文字設定（表示地点指定
            .setfont(sfont, 12, 0, 0, 0)   '標準12文字
            .hyoujitext(110, 17 + upper, "源泉税納付書（納期特例分）", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitext(190, 17 + upper, "＊＊支給対象月で集計＊＊", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(85.5, 25.5 + upper, "令和　年度", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(107, 25.5 + upper, "税　務　署　名", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(143, 25.5 + upper, "税   務   署   番   号", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(180, 25.5 + upper, "税務署使用欄", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(208, 25.5 + upper, "整    理    番    号", zenhaba, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(57, 34 + upper, "区    分", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            ' These captions label the two date columns that Printdata2 fills with the range's
            ' start year, month and day and its end month and day.
            .hyoujitext(77, 34 + upper, "支 払 年 月 日から", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(102, 34 + upper, "支 払 月 日まで", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(78, 38 + upper, "年", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(88, 38 + upper, "月", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(97, 38 + upper, "日", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(112, 38 + upper, "月", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(121, 38 + upper, "日", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(128, 34 + upper, "人  員", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(147, 34 + upper, "支        給        額", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(193, 34 + upper, "税                  額", zenhaba, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 9, 0, 0, 0)
            .hyoujitext(230, 36 + upper, "給付の目的", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 8, 0, 0, 0)
            .hyoujitext(229, 41 + upper, "令和  　年  　月", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(228, 46 + upper, "自", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(228, 51 + upper, "至", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitext(228, 56 + upper, "支払分源泉所得税", zenhaba, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(54, 39 + upper, "俸給・給料等", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 46 + upper, "損金処分賞与", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 52 + upper, "日雇労働者の", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 55 + upper, "賃金", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 59 + upper, "退職手当等", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 66 + upper, "税理士等の", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 69 + upper, "報酬", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 73 + upper, "益金処分賞与", zenhaba, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitext(57, 80 + upper, "同上の支払", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(57, 83 + upper, "確定年月日", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(158, 80 + upper, "年末調整による", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(158, 83 + upper, "不足税額", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(158, 87 + upper, "年末調整による", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(158, 90 + upper, "超過税額", zenhaba, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 9, 0, 0, 0)
            .hyoujitext(159, 95 + upper, "本    税", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(159, 102 + upper, "延 滞 税", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(159, 109 + upper, "合 計 額", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(183, 89 + upper, "▲", zenhaba, lm, tm, sfont, sdrawformat, 0, g)

            ' As in the monthly frame, the setsuumoji mode is 2 only while the vertical captions
            ' are drawn.
            .setsuumoji(2, sdrawformat)
            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitate(62.5, 93 + upper, "徴収義務者", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(62.5, 116 + upper, "摘要", zenhaba, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(0, sdrawformat)
            .hyoujitext(157, 117 + upper, "◎合計額の金額頭部には必ず「￥」字を枠の中に記載してください。", zenhaba, lm, tm, sfont, sdrawformat, 0, g)
        End With
    End Sub

    ''' <summary>
    ''' Prints the data of the monthly slip onto the frame drawn by DrawMonthlyFrame: the period,
    ''' the company fields, one line per category, the adjustment and total taxes, the remarks, and
    ''' a listing of up to five fee payments.
    ''' </summary>
    Sub Printdata1(ByVal row As Single, ByVal lm As Single, ByVal tm As Single,
                   ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)
        ''印刷据内容設定
        Dim zenhaba As Integer '前半幅
        Dim upper As Single = 1 '上部幅設定
        Dim casename, nen, genbun, genbun1, genbun2 As String
        Dim nengo As Long
        Dim genen1, gensen1 As Long
        nen = ""
        casename = ""
        genbun = "" : genbun1 = "" : genbun2 = ""
        genen1 = 0 : gensen1 = 0
        With CsmDocument1
            .setsuumoji(1, sdrawformat)
            .setfont(sfont, 8, 0, 0, 0)
            nen = kaidata.nen
            ' The purpose box shows the year from kaidata.nen and the month from keisantuki.
            .hyoujinum(239, 46 + upper, CLng(Val(nen)), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(248, 46 + upper, CLng(Val(keisantuki)), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
            row = 0

            .hyoujitext(115, 29 + upper, RTrim(kaidata.zeimushomei), zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(210, 29 + upper, kaidata.zeimushoseiriban, zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(70, 90 + upper, kaidata.yuu1 & "-" & kaidata.yuu2, zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(118, 89 + upper, kaidata.denwa, zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(70, 95 + upper, Trim(kaidata.tokoro1) & Trim(kaidata.tokoro2), zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(80, 103 + upper, kaidata.shogo, zenhaba, lm, tm, sfont, sdrawformat, 0, g)

            ' The year printed in the header is taken from the payment month of row 0, read before
            ' the arrays are rebuilt below. For example, datasiharai1(0) = 50325 pads to "050325"
            ' and gives month 3, and since 3 <= 3 the header shows kaidata.nen - 1. When the
            ' stored value is 0, the month part reads as 0, which also takes the minus-one branch.
            genbun = Trim(Str(prnnouhu.datasiharai1(0)))
            If Len(genbun) = 5 Then genbun = "0" & genbun
            If CLng(Val(Mid(genbun, 3, 2))) <= 3 Then
                nengo = CLng(Val(kaidata.nen) - 1)
            Else
                nengo = CLng(Val(kaidata.nen))
            End If
            .hyoujinum(95, 29 + upper, nengo, zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
            ' Rebuilds the prnnouhu.data* arrays from the current boxes, so any values the user
            ' edited after loading are the ones printed.
            Dataokikae()
            ' Rows 0–5 print a date, headcount, amount and tax. Rows 6–10 print only tax, at the
            ' same 7-unit spacing, below the category rows.
            For i = 0 To 10
                '行設定５－（１）２文字（２）８行づつ
                '開始行設定
                If i <= 5 Then
                    ' A date is printed only for rows with an amount of at least 1. A five-digit
                    ' value such as 50325 gets a leading zero first, so the parts print as 5, 3
                    ' and 25.
                    If prnnouhu.datasiharaigaku(i) >= 1 Then
                        genbun = Trim(Str(prnnouhu.datasiharai1(i)))
                        If Len(genbun) = 5 Then genbun = "0" & genbun

                        .hyoujinum(78, 39 + upper + i * 7, CLng(Val(Mid(genbun, 1, 2))), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                        .hyoujinum(88, 39 + upper + i * 7, CLng(Val(Mid(genbun, 3, 2))), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                        .hyoujinum(98, 39 + upper + i * 7, CLng(Val(Mid(genbun, 5, 2))), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                    End If
                    .hyoujinum(121, 39 + upper + i * 7, prnnouhu.dataninzuu(i), zenhaba, 3, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujinum(176, 39 + upper + i * 7, prnnouhu.datasiharaigaku(i), zenhaba, 11, lm, tm, sfont, sdrawformat, 0, g)
                End If

                ' Rows 6–10 hold the shortfall, the excess, and the remaining tax boxes gensen8 to
                ' gensen10, taken from the form by Dataokikae.
                .hyoujinum(224, 39 + upper + i * 7, prnnouhu.datagensen(i), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)

            Next i
            '摘要
            genbun = RemarksTextBox.Text
            ' The remarks are printed as typed, trimmed at both ends.
            .hyoujitext(70, 118 + upper, Trim(genbun), zenhaba, lm, tm, sfont, sdrawformat, 0, g)

            genbun = "・・・税理士等の報酬の内訳・・・"
            .hyoujitext(80, 143 + upper, genbun, zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            '納付データで書き込み
            For i = 0 To 4
                ' Each of the five houdata entries is printed on its own line, starting at y 150
                ' and 7 units apart. Empty entries print blank text and zero amounts.
                genbun = "" : genbun1 = "" : genbun2 = "" : genbun = ""
                nen = Trim(prnnouhu.houdata(i).siharaihi)
                If Len(nen) = 5 Then nen = "0" & nen
                genbun1 = Trim(Mid(nen, 1, 2))
                If Len(genbun1) = 1 Then genbun1 = "0" & genbun1
                ' A first part of 31 or more is reduced by 30 before printing. For example,
                ' siharaihi "360415" gives "06", "04" and "15".
                If Val(genbun1) >= 31 Then
                    genbun1 = "0" & Trim(Str(Val(genbun1) - 30))
                End If

                genbun2 = Trim(Mid(nen, 3, 2))
                If Len(genbun2) = 1 Then genbun2 = "0" & genbun2
                genbun = Trim(Mid(nen, 5, 2))
                If Len(genbun) = 1 Then genbun = "0" & genbun
                ' When siharaihi is empty, the day part stays empty, so the date text is left
                ' blank instead of printing the bare labels.
                If genbun <> "" Then genbun = "令和" & genbun1 & "年" & genbun2 & "月" & genbun & "日"
                casename = prnnouhu.houdata(i).siharaisaki
                genen1 = prnnouhu.houdata(i).kingaku
                gensen1 = prnnouhu.houdata(i).gensen
                .hyoujitext(80, 150 + i * 7 + upper, genbun, zenhaba, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(100, 150 + i * 7 + upper, casename, zenhaba, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(150, 150 + i * 7 + upper, genen1, zenhaba, 11, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(170, 150 + i * 7 + upper, gensen1, zenhaba, 11, lm, tm, sfont, sdrawformat, 0, g)
            Next i
        End With

    End Sub
    ''' <summary>
    ''' Prints the data of the half-year slip onto DrawSpecialFrame. The period and each row's date
    ''' range come from kaidata.nen and keisantuki rather than from stored payment dates, and the
    ''' fee payment dates are printed as stored.
    ''' </summary>
    Sub Printdata2(ByVal row As Single, ByVal lm As Single, ByVal tm As Single,
                   ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)
        ''印刷据内容設定
        Dim zenhaba As Integer '前半幅
        Dim upper As Single = 1 '上部幅設定
        Dim casename, nen, genbun As String
        Dim genen1, gensen1 As Long
        nen = "" : casename = ""
        genbun = ""
        genen1 = 0 : gensen1 = 0
        With CsmDocument1
            .setsuumoji(1, sdrawformat)
            .setfont(sfont, 8, 0, 0, 0)
            '支払い期間指定

            If Val(keisantuki) = 13 Then
                ' A value of 13 prints January to June in the purpose box. Any other value prints
                ' July to December.
                nen = kaidata.nen
                .hyoujinum(238, 46 + upper, CLng(Val(nen)), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(247, 46 + upper, 1, zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(238, 51 + upper, CLng(Val(nen)), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(247, 51 + upper, 6, zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
            Else
                .hyoujinum(238, 46 + upper, CLng(Val(kaidata.nen)), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(247, 46 + upper, 7, zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(238, 51 + upper, CLng(Val(kaidata.nen)), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(247, 51 + upper, 12, zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
            End If

            row = 0
            ' The setsuumoji mode alternates between 0 for the office name, postcode, phone,
            ' address and company name, and 1 for the reference number and the numeric fields.
            .setsuumoji(0, sdrawformat)
            .hyoujitext(115, 29 + upper, RTrim(kaidata.zeimushomei), zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(1, sdrawformat)
            .hyoujitext(210, 29 + upper, kaidata.zeimushoseiriban, zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(0, sdrawformat)
            .hyoujitext(70, 90 + upper, kaidata.yuu1 & "-" & kaidata.yuu2, zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(120, 89 + upper, kaidata.denwa, zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(70, 95 + upper, Trim(kaidata.tokoro1) & Trim(kaidata.tokoro2), zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(80, 103 + upper, kaidata.shogo, zenhaba, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(1, sdrawformat)
            .hyoujinum(95, 29 + upper, CLng(Val(kaidata.nen)), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)

            ' As in Printdata1, the arrays are refreshed from the boxes, so edits made on screen
            ' are printed.
            Dataokikae()
            nen = kaidata.nen
            For i = 0 To 10
                '行設定５－（１）２文字（２）８行づつ
                '開始行設定
                If i <= 5 Then
                    ' Rows with an amount get the start year, month and day, and the end month and
                    ' day. The Mid positions assume kaidata.nen is two characters long; for
                    ' example, "06" gives "060101", which prints 6, 1 and 1.
                    If prnnouhu.datasiharaigaku(i) >= 1 Then
                        Select Case keisantuki
                            Case Is = 13 '1-6月給与
                                genbun = nen & "0101"
                                .hyoujinum(78, 39 + upper + i * 7, CLng(Val(Mid(genbun, 1, 2))), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                                .hyoujinum(88, 39 + upper + i * 7, CLng(Val(Mid(genbun, 3, 2))), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                                .hyoujinum(98, 39 + upper + i * 7, CLng(Val(Mid(genbun, 5, 2))), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                                genbun = nen & "0630"
                                .hyoujinum(112, 39 + upper + i * 7, CLng(Val(Mid(genbun, 3, 2))), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                                .hyoujinum(121, 39 + upper + i * 7, CLng(Val(Mid(genbun, 5, 2))), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                            Case Is = 14 '7-12月給与
                                genbun = nen & "0701"
                                .hyoujinum(78, 39 + upper + i * 7, CLng(Val(Mid(genbun, 1, 2))), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                                .hyoujinum(88, 39 + upper + i * 7, CLng(Val(Mid(genbun, 3, 2))), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                                .hyoujinum(98, 39 + upper + i * 7, CLng(Val(Mid(genbun, 5, 2))), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                                genbun = nen & "1231"
                                .hyoujinum(112, 39 + upper + i * 7, CLng(Val(Mid(genbun, 3, 2))), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                                .hyoujinum(121, 39 + upper + i * 7, CLng(Val(Mid(genbun, 5, 2))), zenhaba, 12, lm, tm, sfont, sdrawformat, 0, g)
                        End Select
                    End If

                    ' The headcount and amount move right to x 136 and 178 to fit the narrower
                    ' columns of the special frame.
                    .hyoujinum(136, 39 + upper + i * 7, prnnouhu.dataninzuu(i), zenhaba, 3, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujinum(178, 39 + upper + i * 7, prnnouhu.datasiharaigaku(i), zenhaba, 9, lm, tm, sfont, sdrawformat, 0, g)
                End If
                .hyoujinum(224, 39 + upper + i * 7, prnnouhu.datagensen(i), zenhaba, 9, lm, tm, sfont, sdrawformat, 0, g)
            Next i
            genbun = "・・・税理士等の報酬の内訳・・・"
            .hyoujitext(80, 143 + upper, genbun, zenhaba, lm, tm, sfont, sdrawformat, 0, g)
            '納付データで書き込み
            For i = 0 To 4
                genbun = ""
                ' The fee date is printed exactly as stored, without the reformatting that
                ' Printdata1 applies.
                nen = Trim(prnnouhu.houdata(i).siharaihi)
                casename = prnnouhu.houdata(i).siharaisaki
                genen1 = prnnouhu.houdata(i).kingaku
                gensen1 = prnnouhu.houdata(i).gensen
                .hyoujitext(70, 150 + i * 7 + upper, nen, zenhaba, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(100, 150 + i * 7 + upper, casename, zenhaba, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(150, 150 + i * 7 + upper, genen1, zenhaba, 11, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(170, 150 + i * 7 + upper, gensen1, zenhaba, 11, lm, tm, sfont, sdrawformat, 0, g)
            Next i
        End With

    End Sub

    ''' <summary>
    ''' Copies the form's boxes into the prnnouhu.data* arrays. Indexes 0–5 are the category rows
    ''' (date, headcount, amount, tax), and indexes 6–10 hold only the adjustment, subtotal and
    ''' total tax boxes.
    ''' </summary>
    Private Sub Dataokikae()
        '調整用データ作成
        For i = 0 To 10
            ' The arrays are cleared first, so a row that is not assigned below cannot keep a
            ' value from an earlier call.
            If i <= 5 Then
                prnnouhu.datasiharai1(i) = 0
                prnnouhu.dataninzuu(i) = 0
                prnnouhu.datasiharaigaku(i) = 0
            End If
            prnnouhu.datagensen(i) = 0
        Next i
        ' These four holders keep their previous values between iterations. For indexes 6–10, only
        ' gensen1 is reassigned, and only datagensen is written from it.
        Dim siharai1 As Long
        Dim ninzuu1 As Long
        Dim siharaigaku1 As Long
        Dim gensen1 As Long
        ' During Load, this runs before Gensengoukei, so datagensen(8) and datagensen(10) take
        ' whatever gensen8 and gensen10 held before the totals were recalculated. The Printdata
        ' routines call this again, so they see the current totals.
        For i = 0 To 10
            Select Case i   'i():0-5:各区分の行　6-10:調整・合計の税額
                Case 0
                    siharai1 = Val(Me.siharai10.Value) '支払日開始
                    ninzuu1 = Val(Me.SalaryHeadcountBox.Value) '人員
                    siharaigaku1 = Val(Me.siharaigaku0.Value)   '支払金額
                    gensen1 = Val(Me.gensen0.Value) '源泉税額
                Case 1
                    siharai1 = Val(Me.siharai11.Value) '支払日開始
                    ninzuu1 = Val(Me.BonusHeadcountBox.Value) '人員
                    siharaigaku1 = Val(Me.siharaigaku1.Value)   '支払金額
                    gensen1 = Val(Me.gensen1.Value) '源泉税額
                Case 2
                    siharai1 = Val(Me.siharai12.Value) '支払日開始
                    ninzuu1 = Val(Me.DayLaborHeadcountBox.Value) '人員
                    siharaigaku1 = Val(Me.siharaigaku2.Value)   '支払金額
                    gensen1 = Val(Me.gensen2.Value) '源泉税額
                Case 3
                    siharai1 = Val(Me.siharai13.Value) '支払日開始
                    ninzuu1 = Val(Me.RetirementHeadcountBox.Value) '人員
                    siharaigaku1 = Val(Me.siharaigaku3.Value)   '支払金額
                    gensen1 = Val(Me.gensen3.Value) '源泉税額
                Case 4
                    siharai1 = Val(Me.siharai14.Value) '支払日開始
                    ninzuu1 = Val(Me.FeeHeadcountBox.Value) '人員
                    siharaigaku1 = Val(Me.siharaigaku4.Value)   '支払金額
                    gensen1 = Val(Me.gensen4.Value) '源泉税額
                Case 5
                    siharai1 = Val(Me.siharai15.Value) '支払日開始
                    ninzuu1 = Val(Me.ProfitHeadcountBox.Value) '人員
                    siharaigaku1 = Val(Me.siharaigaku5.Value)   '支払金額
                    gensen1 = Val(Me.gensen5.Value) '源泉税額
                Case 6
                    gensen1 = Val(Me.gensen6.Value) '源泉税額
                Case 7
                    gensen1 = Val(Me.gensen7.Value) '源泉税額
                Case 8
                    gensen1 = Val(Me.gensen8.Value) '源泉税額
                Case 9
                    gensen1 = Val(Me.gensen9.Value) '源泉税額
                Case 10
                    gensen1 = Val(Me.gensen10.Value) '源泉税額
            End Select
            ' Only rows 0–5 have date, headcount and amount slots. Rows 6–10 write tax alone.
            If i <= 5 Then
                prnnouhu.datasiharai1(i) = siharai1
                prnnouhu.dataninzuu(i) = ninzuu1
                prnnouhu.datasiharaigaku(i) = siharaigaku1
            End If
            prnnouhu.datagensen(i) = gensen1

        Next i
    End Sub

    ''' <summary>
    ''' Computes gensen8 from the array values: rows 0–6 are added and row 7 is subtracted. gensen10
    ''' is then gensen8 plus gensen9. For example, row taxes of 1000, 500, 0, 0, 200, 0 and 300 with
    ''' a row 7 value of 100 give gensen8 = 1900, and with gensen9 = 50, gensen10 = 1950.
    ''' </summary>
    Private Sub Gensengoukei()
        Me.gensen8.Text = "0"
        For aa As Integer = 0 To 7
            With Me
                ' Row 7 comes from gensen7, so its value is taken off the running sum instead of
                ' being added.
                If aa = 7 Then
                    .gensen8.Text = Val(.gensen8.Value) - prnnouhu.datagensen(aa)
                Else
                    .gensen8.Text = Val(.gensen8.Value) + prnnouhu.datagensen(aa)
                End If
            End With
        Next aa
        ' gensen10 is based on the gensen8 value just computed, so gensen8 must be finished before
        ' this line runs.
        Me.gensen10.Text = Val(Me.gensen8.Value) + Val(Me.gensen9.Value)
    End Sub

    ''' <summary>
    ''' Builds the page: it sets up the font, pen, brush and string format, calls kihonsettei to set
    ''' lm and tm, draws the frame and data that match the period, and finally disposes of the
    ''' drawing objects.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage
        Dim g As Graphics = e.Graphics
        Dim lm, tm As Single
        Dim sdrawformat As New StringFormat '文字制御クラス宣言
        '罫線設定（直線、四角）
        Dim sthickness As Single = 0
        Dim spen As New Pen(Color.Black, sthickness)

        Dim sbrush As New SolidBrush(Color.Green)
        '用紙設定（左余白、上余白、文字設定（ＭＣＲ）、ポイント付点の有無、イタリック等、太文字、下線、取り消し線
        Dim scharSet As Integer = 10
        Dim sfont As New Font("ＭＳ Ｐ明朝", scharSet, FontStyle.Regular)

        Dim sdot As Integer = 0
        Dim columm As Integer = 0
        Dim under As Integer = 0
        Dim row As Single = 1

        '印刷設定
        CsmDocument1.kihonsettei(lm, tm, g)
        '文字設定
        CsmDocument1.setfont(sfont, scharSet, sdot, columm, under)
        ' The landscape setting is applied again here, in addition to the one made in
        ' Button1_Click.
        CsmDocument1.DefaultPageSettings.Landscape = True
        ' A value of 12 or less selects the monthly slip. Larger values select the half-year slip,
        ' so the 13 and 14 period codes print the special layout.
        If datateigi.keisantuki <= 12 Then
            DrawMonthlyFrame(row, lm, tm, sfont, sdrawformat, spen, sbrush, g)
            Printdata1(row, lm, tm, sfont, sdrawformat, g)
        Else
            DrawSpecialFrame(row, lm, tm, sfont, sdrawformat, spen, sbrush, g)
            Printdata2(row, lm, tm, sfont, sdrawformat, g)
        End If

        'メモリの開放
        sdrawformat.Dispose()
        ' These objects are created on every page, so they are disposed of on every page.
        spen.Dispose()
        sbrush.Dispose()
        sfont.Dispose()
        g.Dispose()

    End Sub

    ''' <summary>
    ''' Closes and disposes of the form, and End then terminates the whole application rather than
    ''' returning to a caller.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
        End
    End Sub

    ''' <summary>
    ''' Recomputes the total whenever a tax box loses focus. It uses the same formula as
    ''' Gensengoukei, rows 0–6 minus gensen7, but reads the boxes directly instead of the arrays.
    ''' gensen8 and gensen10 are outputs, so they are not in the handler list.
    ''' </summary>
    Private Sub Gensen0_LostFocus(sender As Object, e As EventArgs) Handles gensen2.LostFocus, gensen0.LostFocus, gensen1.LostFocus, gensen3.LostFocus, gensen4.LostFocus, gensen5.LostFocus, gensen6.LostFocus, gensen7.LostFocus, gensen9.LostFocus
        Me.gensen8.Text = Val(Me.gensen0.Value) + Val(Me.gensen1.Value) +
            Val(Me.gensen2.Value) + Val(Me.gensen3.Value) +
            Val(Me.gensen4.Value) + Val(Me.gensen5.Value) +
            Val(Me.gensen6.Value) - Val(Me.gensen7.Value)

        ' The grand total is recomputed after gensen8, so that a change to gensen9 alone also
        ' updates gensen10.
        Me.gensen10.Text = Val(Me.gensen8.Value) + Val(Me.gensen9.Value)
    End Sub

End Class
