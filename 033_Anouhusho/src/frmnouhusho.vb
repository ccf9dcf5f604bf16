' Builds and prints a withholding tax payment slip for the month or half-year period held in
' datateigi.keisantuki. On load the form fills its header labels and numeric fields from
' datateigi.kaidata and WithholdingPrintData. dataokikae then copies every field row into the
' WithholdingPrintData data arrays, and gensengoukei totals the tax column from those arrays.
' Printing draws one of two ruled layouts and then the figures: values up to 12 use the monthly
' form and printdata1, and values above 12 use the special-period form and printdata2. Both print
' routines call dataokikae again, so edits made after load reach the page.
Imports System.Math
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text

''' <summary>
''' Holds the slip's input fields, the print document CsmDocument1 and the handlers that move values
''' between the fields, the shared WithholdingPrintData arrays and the printed page.
''' </summary>
Public Class frmnouhusho
    ''' <summary>
    ''' Fills the form once at startup. The calls at the end must keep their order because each step
    ''' reads what the previous one wrote.
    ''' </summary>
    Private Sub frmnouhusho_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The client size is read before the window is maximized, so this pair keeps the
        ' design-time size; read after maximizing, both pairs would be equal.
        datateigi.maeheight = ClientSize.Height
        datateigi.maewidth = ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        ' This pair now holds the maximized size, and both pairs go to datateigi.kakudai together
        ' with the form.
        datateigi.goheight = ClientSize.Height
        datateigi.gowidth = ClientSize.Width
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth
        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)
        ' The header labels mirror the company and tax office data that printdata1 and printdata2
        ' also draw on the page.
        hyoudai1.Text = "令和 " & datateigi.kaidata.nen & "年度"
        hyoudai2.Text = RTrim(datateigi.kaidata.zeimushomei) & "　税務署"
        hyoudai3.Text = "整理番号  " & datateigi.kaidata.zeimushoseiriban
        denwa.Text = "（電話） " & datateigi.kaidata.denwa
        Label31.Text = datateigi.kaidata.yuu1 & "-" & datateigi.kaidata.yuu2
        jusho1.Text = datateigi.kaidata.tokoro1
        jusho2.Text = datateigi.kaidata.tokoro2
        kaishamei.Text = datateigi.kaidata.shogo
        ' Values 13 and 14 mark the January–June and July–December half-years; any other value is
        ' shown as a single month. Str adds a leading space, so month 4 shows as "年 4 月".
        Select Case datateigi.keisantuki
            Case 13
                Label2.Text = "給料月→令和 " & datateigi.kaidata.nen & "年 １～６月"
            Case 14
                Label2.Text = "給料月→令和 " & datateigi.kaidata.nen & "年７～１２月"
            Case Else
                Label2.Text = "給料月→令和 " & datateigi.kaidata.nen & "年" & Str(datateigi.keisantuki) & " 月"
        End Select

        ' hyoujinoufusho fills the fields, dataokikae copies them into the arrays, and
        ' gensengoukei sums those arrays, so swapping these calls would total stale or zero data.
        hyoujinoufusho()
        dataokikae()
        gensengoukei()
    End Sub


    ''' <summary>
    ''' Prints the slip in landscape after the user picks a printer. Print raises the PrintPage
    ''' event handled further down, which draws the page.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim result As DialogResult
        ' Landscape is set before the dialog opens, so the dialog and the printed page both use
        ' that orientation.
        CsmDocument1.DefaultPageSettings.Landscape = True
        PrintDialog1.Document = CsmDocument1
        result = PrintDialog1.ShowDialog()
        If result = DialogResult.OK Then
            ' The printer chosen in the dialog is copied onto the document before Print, so the
            ' page goes to that printer.
            CsmDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            CsmDocument1.Print()
        End If
        ' Focus moves to Button2 whether the dialog was confirmed or cancelled.
        Button2.Focus()
    End Sub

    ''' <summary>
    ''' Fills the on-screen fields from WithholdingPrintData for the period in keisantuki.
    ''' keisantuki indexes the kninzuu, sninzuu, dummykyudata and dummyshodata arrays directly, so
    ''' it must be a valid index for all of them.
    ''' </summary>
    Private Sub hyoujinoufusho()
        ' Row 0 takes salary data from kninzuu and dummykyudata, and row 1 takes the same figures
        ' from sninzuu and dummyshodata.
        SalaryHeadcount.Text = WithholdingPrintData.kninzuu(datateigi.keisantuki)
        siharaigaku0.Text = WithholdingPrintData.dummykyudata(datateigi.keisantuki).kazei
        gensen0.Text = WithholdingPrintData.dummykyudata(datateigi.keisantuki).gensen
        BonusHeadcount.Text = WithholdingPrintData.sninzuu(datateigi.keisantuki)
        siharaigaku1.Text = WithholdingPrintData.dummyshodata(datateigi.keisantuki).kazei
        gensen1.Text = WithholdingPrintData.dummyshodata(datateigi.keisantuki).gensen
        ' day1, day2 and day3 hold the two-character year, month and day parts of a six-character
        ' payment date string.
        Dim day1, day2, day3 As String
        day1 = ""
        day2 = ""
        day3 = ""
        Select Case datateigi.keisantuki
            ' For a single month, each payment date string is packed into one number as year*10000
            ' + month*100 + day. For example, "050425" gives 5*10000 + 4*100 + 25 = 50425.
            Case 1 To 12
                PeriodToLabel.Text = ""
                PeriodFromLabel.Text = "令和" & datateigi.kaidata.nen & "年" & Str(datateigi.keisantuki) & "月"
                day1 = Mid(WithholdingPrintData.dummykyudata(datateigi.keisantuki).shikyuhi, 1, 2)
                day2 = Mid(WithholdingPrintData.dummykyudata(datateigi.keisantuki).shikyuhi, 3, 2)
                day3 = Mid(WithholdingPrintData.dummykyudata(datateigi.keisantuki).shikyuhi, 5, 2)
                ' printdata1 reverses this packing later by zero-padding the five-digit number
                ' back to "050425" and cutting it into pairs.
                siharai10.Text = Val(day1) * 10000 + Val(day2) * 100 + Val(day3)
                day1 = Mid(WithholdingPrintData.dummyshodata(datateigi.keisantuki).shikyuhi, 1, 2)
                day2 = Mid(WithholdingPrintData.dummyshodata(datateigi.keisantuki).shikyuhi, 3, 2)
                day3 = Mid(WithholdingPrintData.dummyshodata(datateigi.keisantuki).shikyuhi, 5, 2)
                siharai11.Text = Val(day1) * 10000 + Val(day2) * 100 + Val(day3)
            ' For the first half-year, the from and to dates are fixed at 0101 and 0630 of the
            ' year. They are written only for a row whose amount or tax is non-zero, so empty rows
            ' keep blank date fields.
            Case 13
                PeriodFromLabel.Text = datateigi.kaidata.nen & " " & Str(1)
                PeriodToLabel.Text = datateigi.kaidata.nen & " " & Str(6)
                ' The amount and tax fields are read back through Value, which means the
                ' assignments above must already have been made.
                If siharaigaku0.Value <> 0 Or gensen0.Value <> 0 Then
                    siharai10.Text = Val(datateigi.kaidata.nen & "0101")
                    siharai20.Text = Val(datateigi.kaidata.nen & "0630")
                End If
                If siharaigaku1.Value <> 0 Or gensen1.Value <> 0 Then
                    siharai11.Text = Val(datateigi.kaidata.nen & "0101")
                    siharai21.Text = Val(datateigi.kaidata.nen & "0630")
                End If
            ' The second half-year works the same way but uses the fixed dates 0701 and 1231.
            Case 14
                PeriodFromLabel.Text = datateigi.kaidata.nen & " " & Str(7)
                PeriodToLabel.Text = datateigi.kaidata.nen & Str(12)
                If siharaigaku0.Value <> 0 Or gensen0.Value <> 0 Then
                    siharai10.Text = Val(datateigi.kaidata.nen & "0701")
                    siharai20.Text = Val(datateigi.kaidata.nen & "1231")
                End If
                If siharaigaku1.Value <> 0 Or gensen1.Value <> 0 Then
                    siharai11.Text = Val(datateigi.kaidata.nen & "0701")
                    siharai21.Text = Val(datateigi.kaidata.nen & "1231")
                End If
        End Select
        ' The accountant-fee row is reset to zero first, so no value from an earlier period
        ' survives when the checks below do not match.
        siharai14.Text = 0
        AccountantHeadcount.Text = 0
        siharaigaku4.Text = 0
        gensen4.Text = 0
        ' Half-year slips get fixed period dates and a headcount of 6 for the fee row. Monthly
        ' slips take the payment date from the first fee entry and a headcount of 1. In both cases
        ' the headcount is set only when the first entry's amount is at least 1.
        Select Case datateigi.keisantuki
            Case 13
                siharai14.Text = Val(datateigi.kaidata.nen & "0101")
                siharai24.Text = Val(datateigi.kaidata.nen & "0630")
                If WithholdingPrintData.houdata(0).kingaku >= 1 Then
                    AccountantHeadcount.Text = 6
                End If
            Case 14
                siharai14.Text = Val(datateigi.kaidata.nen & "0701")
                siharai24.Text = Val(datateigi.kaidata.nen & "1231")
                If WithholdingPrintData.houdata(0).kingaku >= 1 Then
                    AccountantHeadcount.Text = 6
                End If
            Case Else
                siharai14.Text = WithholdingPrintData.houdata(0).siharaihi
                If WithholdingPrintData.houdata(0).kingaku >= 1 Then
                    AccountantHeadcount.Text = 1
                End If
        End Select
        ' Adds up all five houdata entries into the fee row's amount and tax. Each pass reads the
        ' running total back from the field, which is why both fields were set to 0 beforehand.
        For Rs As Integer = 0 To 4
            siharaigaku4.Text = Val(siharaigaku4.Value) + Convert.ToDouble(WithholdingPrintData.houdata(Rs).kingaku)
            gensen4.Text = Val(gensen4.Value) + Convert.ToDouble(WithholdingPrintData.houdata(Rs).gensen)
        Next Rs
        ' The two year-end adjustment fields are filled only when keisantuki is 12 or 14 and are
        ' zeroed for every other period. The excess field stores nentyoutyouka with its sign
        ' flipped.
        Select Case datateigi.keisantuki
            Case 12, 14
                gensen6.Text = WithholdingPrintData.nentyouhusoku
                gensen7.Text = -WithholdingPrintData.nentyoutyouka
            Case Else
                gensen6.Text = 0
                gensen7.Text = 0
        End Select

    End Sub
    ''' <summary>
    ''' Draws the empty ruled layout of the monthly slip: the frame, boxes, row lines and printed
    ''' captions, all through CsmDocument1 helpers. The figures themselves are drawn afterwards by
    ''' printdata1 in the same coordinate system.
    ''' </summary>
    Sub DrawMonthlyForm(ByVal row As Single, ByVal lm As Single, ByVal tm As Single,
                 ByVal sfont As System.Drawing.Font, ByVal sdrawformat As System.Drawing.StringFormat,
                 ByVal spen As System.Drawing.Pen, ByVal sbrush As System.Drawing.SolidBrush, ByVal g As System.Drawing.Graphics)
        ' Both cut-line values stay zero and are passed to every helper call. dy = 1 shifts every
        ' caption down by one unit compared with its box.
        Dim cutlinetate, cutlineyoko As Integer
        Dim x1 As Single = 1
        Dim dy As Single
        Dim idy As Integer
        dy = 1
        With CsmDocument1
            cutlinetate = 0
            cutlineyoko = 0
            ' This outer rectangle frames the whole slip. The boxes after it mark the header
            ' cells, the category, date, headcount, amount and tax columns, the payer block and
            ' the totals block.
            .hyouRectangle(50, 15, 260, 130, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)

            .hyouRectangle(85, 25, 98, 33, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) 'hyou rectanglue 令和　年度
            .hyouRectangle(101, 25, 177, 33, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) '税務署　　
            .hyouRectangle(178, 25, 197, 33, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) ' 税務　　
            .hyouRectangle(199, 25, 242, 33, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) ' 整　理　番　号

            .hyouRectangle(53, 33, 72, 86, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)

            .hyouRectangle(72, 33, 100, 86, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) ' 支払
            .hyouRectangle(100, 33, 124, 79, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) '人
            .hyouRectangle(124, 33, 177, 79, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) ' 支払
            .hyouRectangle(177, 33, 225, 107, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) '税
            .hyouRectangle(227, 34, 250, 56, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) ' 給付

            .hyouRectangle(62, 87, 154, 114, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) '徴収
            .hyouRectangle(62, 114, 154, 125, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) '摘要

            .hyouRectangle(156, 79, 177, 107, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) ' 本
            .hyouRectangle(156, 107, 225, 115, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) '◎
            '*************************************************************************************************

            '横線を引く
            .hyouLine(227, 40, 250, 40, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            ' This line separates the column captions from the first data row.
            .hyouLine(53, 37, 225, 37, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)

            '--------------------------------------------------------------------------------------------------------
            For idy = 1 To 5
                ' Draws the five row separators at y = 44, 51, 58, 65 and 72, one every 7 units.
                ' The data rows in printdata1 use the same 7-unit step.
                .hyouLine(53, 44 + idy * 7 - 7, 225, 44 + idy * 7 - 7, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            Next idy
            .hyouLine(56, 79, 100, 79, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            For idy = 1 To 4
                ' Rules the totals block at y = 79, 86, 93 and 100, giving the rows for the
                ' shortfall, excess, main tax and late tax captions.
                .hyouLine(156, 79 + idy * 7 - 7, 225, 79 + idy * 7 - 7, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            Next idy
            '--------------------------------------------------------------------------------------------------------
            .hyouLine(56, 79, 56, 86, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            .hyouLine(134, 25, 134, 33, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            .hyouLine(67, 87, 67, 114, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            .hyouLine(67, 114, 67, 125, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            .hyouLine(177, 107, 177, 115, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)


            ' Each setfont call applies to every caption drawn after it until the next call, so
            ' the order of size changes decides the size of each caption.
            .setfont(sfont, 12, 0, 0, 0)
            .hyoujitext(120, 17 + dy, "源泉税納付書（各月納付分）", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitext(200, 17 + dy, "＊＊支給対象月で集計＊＊", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(85.5, 25.5 + dy, "令和　年度", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(108, 25.5 + dy, "税 務 署 名", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(143, 25.5 + dy, "税 務 署 番 号", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(182, 25.5 + dy, "税務署使用欄", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(208, 25.5 + dy, "整  理  番  号", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(57, 34 + dy, "区    分", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(76, 34 + dy, "支   払   年   月   日", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(78, 38 + dy, "年", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(88, 38 + dy, "月", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(97, 38 + dy, "日", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(106, 34 + dy, "人   員", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(134, 34 + dy, "支          給          額", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(186, 34 + dy, "税                      額", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 9, 0, 0, 0)
            .hyoujitext(230, 36 + dy, "給付の目的", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 8, 0, 0, 0)
            .hyoujitext(228, 41 + dy, "令和   　年   　月", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitext(229, 53 + dy, "支払分源泉所得税", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(54, 39 + dy, "俸給・給料等", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 46 + dy, "損金処分賞与", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 52 + dy, "日雇労働者の", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 55 + dy, "賃金", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 59 + dy, "退職手当等", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 66 + dy, "税理士等の", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 69 + dy, "報酬", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 73 + dy, "益金処分賞与", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(57, 80 + dy, "同上の支払", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(57, 83 + dy, "確定年月日", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(158, 80 + dy, "年末調整による", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(158, 83 + dy, "不足税額", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(158, 87 + dy, "年末調整による", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(158, 90 + dy, "超過税額", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 9, 0, 0, 0)
            .hyoujitext(159, 95 + dy, "本    税", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(159, 102 + dy, "延 滞 税", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(159, 109 + dy, "合 計 額", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(178, 89 + dy, "▲", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            ' Mode 2 is set only for the two hyoujitate captions in the payer and remarks boxes.
            ' It is put back to 0 before the footnote so that the footnote is drawn like the other
            ' captions.
            .setsuumoji(2, sdrawformat)
            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitate(62.5, 93 + dy, "徴収義務者", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(62.5, 116 + dy, "摘要", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(0, sdrawformat)
            .hyoujitext(157, 117 + dy, "◎合計額の金額頭部には必ず「￥」字を枠の中に記載してください。", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

        End With
    End Sub

    ''' <summary>
    ''' Draws the empty layout for half-year slips. It differs from the monthly layout by having
    ''' separate from and to date columns, a narrower headcount column, amount and tax columns moved
    ''' right, and from and to lines in the purpose box. printdata2 prints into these positions.
    ''' </summary>
    Sub DrawSpecialPeriodForm(ByVal row As Single, ByVal lm As Single, ByVal tm As Single,
                 ByVal sfont As System.Drawing.Font, ByVal sdrawformat As System.Drawing.StringFormat,
                 ByVal spen As System.Drawing.Pen, ByVal sbrush As System.Drawing.SolidBrush, ByVal g As System.Drawing.Graphics)
        Dim cutlinetate, cutlineyoko As Integer
        Dim x1 As Single = 1
        Dim dy As Single
        Dim idy As Integer
        dy = 1
        ' cutlinetate and cutlineyoko are never assigned here, so as VB locals they stay zero, the
        ' same as in the monthly layout.
        With CsmDocument1
            .hyouRectangle(50, 15, 260, 130, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)

            .hyouRectangle(85, 25, 98, 33, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) 'hyou rectanglue 令和　年度
            .hyouRectangle(101, 25, 177, 33, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) '税務署　　
            .hyouRectangle(178, 25, 197, 33, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) ' 税務　　
            .hyouRectangle(199, 25, 242, 33, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) ' 整　理　番　号

            .hyouRectangle(53, 33, 72, 86, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            ' The date area from 72 to 124 is split at 100 into a from column and a to column. The
            ' headcount column then runs from 124 to 138 and the amount column from 138 to 180.
            .hyouRectangle(72, 33, 124, 79, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)

            .hyouRectangle(72, 33, 100, 86, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) ' 支払
            .hyouRectangle(100, 33, 124, 79, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            .hyouRectangle(124, 33, 138, 79, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            .hyouRectangle(138, 33, 180, 79, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) ' 支払
            .hyouRectangle(180, 33, 225, 107, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) '税
            ' The purpose box is taller than in the monthly layout, at 34 to 60, to make room for
            ' the 自 and 至 lines drawn below.
            .hyouRectangle(227, 34, 250, 60, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) ' 給付

            .hyouRectangle(62, 87, 154, 114, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) '徴収
            .hyouRectangle(62, 114, 154, 125, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) '摘要

            .hyouRectangle(156, 79, 180, 107, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) ' 本
            .hyouRectangle(156, 107, 225, 115, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g) '◎
            '*************************************************************************************************

            '横線を引く
            .hyouLine(227, 40, 250, 40, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            .hyouLine(53, 37, 225, 37, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)

            '--------------------------------------------------------------------------------------------------------
            For idy = 1 To 5
                .hyouLine(53, 44 + idy * 7 - 7, 225, 44 + idy * 7 - 7, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            Next idy
            .hyouLine(56, 79, 100, 79, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            For idy = 1 To 4
                .hyouLine(156, 79 + idy * 7 - 7, 225, 79 + idy * 7 - 7, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            Next idy
            '--------------------------------------------------------------------------------------------------------
            .hyouLine(56, 79, 56, 86, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            .hyouLine(134, 25, 134, 33, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            .hyouLine(67, 87, 67, 114, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            .hyouLine(67, 114, 67, 125, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)
            ' The divider in the totals row moves to x = 180 to line up with the wider tax column.
            .hyouLine(180, 107, 180, 115, cutlinetate, cutlineyoko, lm, tm, spen, sbrush, g)


            .setfont(sfont, 12, 0, 0, 0)
            .hyoujitext(110, 17 + dy, "源泉税納付書（納期特例分）", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitext(190, 17 + dy, "＊＊支給対象月で集計＊＊", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(85.5, 25.5 + dy, "令和　年度", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(107, 25.5 + dy, "税　務　署　名", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(143, 25.5 + dy, "税   務   署   番   号", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(180, 25.5 + dy, "税務署使用欄", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(208, 25.5 + dy, "整    理    番    号", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(57, 34 + dy, "区    分", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            ' The from and to date captions sit over the two date columns. The 月 and 日 captions at
            ' x = 112 and 121 are where printdata2 prints the end month and day.
            .hyoujitext(77, 34 + dy, "支 払 年 月 日から", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(102, 34 + dy, "支 払 月 日まで", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(78, 38 + dy, "年", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(88, 38 + dy, "月", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(97, 38 + dy, "日", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(112, 38 + dy, "月", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(121, 38 + dy, "日", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(128, 34 + dy, "人  員", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(147, 34 + dy, "支        給        額", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(193, 34 + dy, "税                  額", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 9, 0, 0, 0)
            .hyoujitext(230, 36 + dy, "給付の目的", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 8, 0, 0, 0)
            .hyoujitext(229, 41 + dy, "令和  　年  　月", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            ' printdata2 prints the start year and month on the 自 line at y = 46 and the end year
            ' and month on the 至 line at y = 51.
            .hyoujitext(228, 46 + dy, "自", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(228, 51 + dy, "至", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitext(228, 56 + dy, "支払分源泉所得税", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(54, 39 + dy, "俸給・給料等", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 46 + dy, "損金処分賞与", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 52 + dy, "日雇労働者の", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 55 + dy, "賃金", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 59 + dy, "退職手当等", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 66 + dy, "税理士等の", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 69 + dy, "報酬", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(54, 73 + dy, "益金処分賞与", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitext(57, 80 + dy, "同上の支払", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(57, 83 + dy, "確定年月日", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(158, 80 + dy, "年末調整による", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(158, 83 + dy, "不足税額", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(158, 87 + dy, "年末調整による", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(158, 90 + dy, "超過税額", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 9, 0, 0, 0)
            .hyoujitext(159, 95 + dy, "本    税", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(159, 102 + dy, "延 滞 税", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(159, 109 + dy, "合 計 額", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(183, 89 + dy, "▲", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)


            .setsuumoji(2, sdrawformat)
            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitate(62.5, 93 + dy, "徴収義務者", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitate(62.5, 116 + dy, "摘要", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(0, sdrawformat)
            .hyoujitext(157, 117 + dy, "◎合計額の金額頭部には必ず「￥」字を枠の中に記載してください。", cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)


        End With
    End Sub

    ''' <summary>
    ''' Prints the figures of a monthly slip onto the layout from DrawMonthlyForm. It first calls
    ''' dataokikae, so the page shows the current field values and not just the values from load.
    ''' </summary>
    Sub printdata1(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As System.Drawing.Font, ByVal sdrawformat As System.Drawing.StringFormat, ByVal g As System.Drawing.Graphics)
        Dim cutlineyoko As Integer
        Dim x1 As Single = 1
        Dim dy As Single
        Dim nen, tuki, nissuu, danjiki, namae, tuki1 As String
        Dim ninzuu, siharaigaku, gensenn As Long
        Dim tekiyoumoji As String
        dy = 1
        nen = "" : tuki = "" : nissuu = "" : danjiki = "" : namae = "" : tuki1 = ""
        ninzuu = 0 : siharaigaku = 0
        With CsmDocument1
            ' The mode is set to 1 before these numeric draws and is not changed in this routine,
            ' so every text and number below uses the same mode.
            .setsuumoji(1, sdrawformat)
            .setfont(sfont, 8, 0, 0, 0)
            nen = datateigi.kaidata.nen
            gensenn = Val(nen)
            ' The year and keisantuki are printed as the year and month in the purpose box.
            .hyoujinum(239, 46 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
            gensenn = Val(datateigi.keisantuki)
            .hyoujinum(248, 46 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
            '--2.------------------------------------------------------------------
            row = 0

            .hyoujitext(115, 29 + dy, RTrim(datateigi.kaidata.zeimushomei), cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(210, 29 + dy, datateigi.kaidata.zeimushoseiriban, cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(70, 90 + dy, datateigi.kaidata.yuu1 & "-" & datateigi.kaidata.yuu2, cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(118, 89 + dy, datateigi.kaidata.denwa, cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(70, 95 + dy, Trim(datateigi.kaidata.tokoro1) & Trim(datateigi.kaidata.tokoro2), cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(80, 103 + dy, datateigi.kaidata.shogo, cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            ' The year in the header comes from the salary row's packed date. A five-digit value
            ' such as 50215 is padded to "050215", and its month "02" is 3 or less, so the year
            ' printed is nen minus 1. A month of 4 or later prints nen as it is.
            tuki1 = Trim(Str(WithholdingPrintData.datasiharai1(0)))
            If Len(tuki1) = 5 Then tuki1 = "0" & tuki1
            gensenn = Val(Mid(tuki1, 3, 2))
            ' A zero or missing date gives "0". Cutting that string yields an empty month, which
            ' Val turns into 0, so it also takes the nen minus 1 branch.
            If gensenn <= 3 Then
                gensenn = Val(datateigi.kaidata.nen) - 1
            Else
                gensenn = Val(datateigi.kaidata.nen)
            End If

            .hyoujinum(95, 29 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)

            ' Refreshes the data arrays from the fields before they are read, so changes made on
            ' screen after load are printed.
            Call dataokikae()
            ' Rows 0–5 carry a date, headcount, amount and tax, while rows 6–10 carry tax only.
            ' Each row sits at y = 39 + row*7 + dy, so row 0 is at 40 and row 10 at 110.
            For Rs As Integer = 0 To 10
                If Rs <= 5 Then
                    ' The date is printed only when the row's amount is at least 1. A row with tax
                    ' but no amount therefore prints without a date.
                    If WithholdingPrintData.datasiharaigaku(Rs) >= 1 Then
                        tuki1 = Trim(Str(WithholdingPrintData.datasiharai1(Rs)))
                        If Len(tuki1) = 5 Then tuki1 = "0" & tuki1
                        gensenn = Val(Mid(tuki1, 1, 2))
                        ' The padded date "050425" is cut into 5, 4 and 25, which are drawn under
                        ' the 年, 月 and 日 captions at x = 78, 88 and 98.
                        .hyoujinum(78, 39 + Rs * 7 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
                        gensenn = Val(Mid(tuki1, 3, 2))
                        .hyoujinum(88, 39 + Rs * 7 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
                        gensenn = Val(Mid(tuki1, 5, 2))
                        .hyoujinum(98, 39 + Rs * 7 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
                    End If
                    .hyoujinum(121, 39 + Rs * 7 + dy, WithholdingPrintData.dataninzuu(Rs), cutlineyoko, 3, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujinum(176, 39 + Rs * 7 + dy, WithholdingPrintData.datasiharaigaku(Rs), cutlineyoko, 11, lm, tm, sfont, sdrawformat, 0, g)
                End If
                .hyoujinum(224, 39 + Rs * 7 + dy, WithholdingPrintData.datagensen(Rs), cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
            Next Rs
            '-------------------------------------------------------------------

            tekiyoumoji = RemarksTextBox.Text
            ' The remarks text typed on the form goes into the remarks box, with surrounding
            ' spaces trimmed.
            .hyoujitext(70, 118 + dy, Trim(tekiyoumoji), cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            tekiyoumoji = "・・・税理士等の報酬の内訳・・・"
            .hyoujitext(80, 143 + dy, tekiyoumoji, cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            ' Prints the five fee entries as a list below the slip at y = 150, 157, …, 178. Each
            ' entry shows a formatted date, the payee, the amount and the tax.
            For ir As Integer = 0 To 4

                nen = "" : tuki = "" : nissuu = "" : tekiyoumoji = ""
                ' A five-character date is zero-padded to six. Each two-character part gets its
                ' own padding because Mid returns shorter or empty strings when the date string is
                ' short.
                tuki1 = Trim(WithholdingPrintData.houdata(ir).siharaihi)
                If Len(tuki1) = 5 Then tuki1 = "0" & tuki1
                nen = Trim(Mid(tuki1, 1, 2))
                If Len(nen) = 1 Then
                    nen = "0" & nen
                End If
                ' A year part of 31 or more is reduced by 30 and prefixed with "0". For example,
                ' "35" becomes "05".
                If Val(nen) >= 31 Then
                    nen = "0" & Trim(Str(Val(nen) - 30))
                End If
                tuki = Trim(Mid(tuki1, 3, 2))
                If Len(tuki) = 1 Then
                    tuki = "0" & tuki
                End If
                nissuu = Trim(Mid(tuki1, 5, 2))
                If Len(nissuu) = 1 Then
                    nissuu = "0" & nissuu
                End If
                ' A date whose day part is empty, for example an empty siharaihi, leaves
                ' tekiyoumoji as "", so no date text is drawn for that entry.
                If nissuu <> "" Then
                    tekiyoumoji = "令和" & nen & "年" & tuki & "月" & nissuu & "日"
                End If

                namae = WithholdingPrintData.houdata(ir).siharaisaki
                siharaigaku = Convert.ToInt64(WithholdingPrintData.houdata(ir).kingaku)
                gensenn = Convert.ToInt64(WithholdingPrintData.houdata(ir).gensen)
                .hyoujitext(80, 150 + ir * 7 + dy, tekiyoumoji, cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(100, 150 + ir * 7 + dy, namae, cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(150, 150 + ir * 7 + dy, siharaigaku, cutlineyoko, 11, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(170, 150 + ir * 7 + dy, gensenn, cutlineyoko, 11, lm, tm, sfont, sdrawformat, 0, g)

            Next ir

        End With
    End Sub

    ''' <summary>
    ''' Prints the figures of a half-year slip onto the layout from DrawSpecialPeriodForm. It uses
    ''' the same row arrays as printdata1 but different column positions and fixed period dates.
    ''' </summary>
    Sub printdata2(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As System.Drawing.Font, ByVal sdrawformat As System.Drawing.StringFormat, ByVal g As System.Drawing.Graphics)
        Dim cutlineyoko As Integer
        Dim x1 As Single = 1
        Dim dy As Single
        Dim nen, tuki, nissuu, danjiki, namae, tuki1 As String
        Dim ninzuu, siharaigaku, gensenn As Long
        Dim tekiyoumoji As String
        dy = 1
        nen = "" : tuki = "" : nissuu = "" : danjiki = "" : namae = "" : tuki1 = ""
        ninzuu = 0 : siharaigaku = 0
        With CsmDocument1
            .setsuumoji(1, sdrawformat)
            .setfont(sfont, 8, 0, 0, 0)
            ' A keisantuki of 13 prints months 1 to 6 on the from and to lines. Every other value
            ' that reaches here prints months 7 to 12. The year is the same on both lines.
            If Val(datateigi.keisantuki) = 13 Then
                nen = datateigi.kaidata.nen
                gensenn = Val(nen)
                .hyoujinum(238, 46 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
                gensenn = 1
                .hyoujinum(247, 46 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
                gensenn = Val(nen)
                .hyoujinum(238, 51 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
                gensenn = 6
                .hyoujinum(247, 51 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
            Else
                gensenn = Val(datateigi.kaidata.nen)
                .hyoujinum(238, 46 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
                gensenn = 7
                .hyoujinum(247, 46 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
                gensenn = Val(datateigi.kaidata.nen)
                .hyoujinum(238, 51 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
                gensenn = 12
                .hyoujinum(247, 51 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
            End If
            '--2.------------------------------------------------------------------
            row = 0
            ' The mode is switched to 0 for the office name, address and company text and back to
            ' 1 for the serial number and the numbers. Leaving it at 0 would change how the later
            ' numbers are drawn.
            .setsuumoji(0, sdrawformat)
            .hyoujitext(115, 29 + dy, RTrim(datateigi.kaidata.zeimushomei), cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(1, sdrawformat)
            .hyoujitext(210, 29 + dy, datateigi.kaidata.zeimushoseiriban, cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .setsuumoji(0, sdrawformat)
            .hyoujitext(70, 90 + dy, datateigi.kaidata.yuu1 & "-" & datateigi.kaidata.yuu2, cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(120, 89 + dy, datateigi.kaidata.denwa, cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(70, 95 + dy, Trim(datateigi.kaidata.tokoro1) & Trim(datateigi.kaidata.tokoro2), cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(80, 103 + dy, datateigi.kaidata.shogo, cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(1, sdrawformat)
            ' Unlike the monthly slip, the header year here is always nen, with no adjustment
            ' based on the month.
            gensenn = Val(datateigi.kaidata.nen)
            .hyoujinum(95, 29 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)

            Call dataokikae()
            nen = datateigi.kaidata.nen
            For Rs As Integer = 0 To 10
                If Rs <= 5 Then

                    If WithholdingPrintData.datasiharaigaku(Rs) >= 1 Then

                        ' A row with an amount of at least 1 gets the fixed start date split into
                        ' year, month and day, plus the end month and day in the to columns. With
                        ' nen "05", "050101" splits into 5, 1 and 1. Any keisantuki other than 13
                        ' or 14 prints no dates.
                        Select Case datateigi.keisantuki
                            Case 13
                                tuki1 = nen & "0101"
                                gensenn = Val(Mid(tuki1, 1, 2))
                                .hyoujinum(78, 39 + Rs * 7 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
                                gensenn = Val(Mid(tuki1, 3, 2))
                                .hyoujinum(88, 39 + Rs * 7 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
                                gensenn = Val(Mid(tuki1, 5, 2))
                                .hyoujinum(98, 39 + Rs * 7 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)

                                tuki1 = nen & "0630"
                                gensenn = Val(Mid(tuki1, 3, 2))
                                .hyoujinum(112, 39 + Rs * 7 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
                                gensenn = Val(Mid(tuki1, 5, 2))
                                .hyoujinum(121, 39 + Rs * 7 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
                            Case 14
                                tuki1 = nen & "0701"
                                gensenn = Val(Mid(tuki1, 1, 2))
                                .hyoujinum(78, 39 + Rs * 7 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
                                gensenn = Val(Mid(tuki1, 3, 2))
                                .hyoujinum(88, 39 + Rs * 7 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
                                gensenn = Val(Mid(tuki1, 5, 2))
                                .hyoujinum(98, 39 + Rs * 7 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)

                                tuki1 = nen & "1231"
                                gensenn = Val(Mid(tuki1, 3, 2))
                                .hyoujinum(112, 39 + Rs * 7 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)
                                gensenn = Val(Mid(tuki1, 5, 2))
                                .hyoujinum(121, 39 + Rs * 7 + dy, gensenn, cutlineyoko, 12, lm, tm, sfont, sdrawformat, 0, g)

                        End Select
                    End If
                    ' The headcount, amount and tax use the columns moved right at x = 136, 178
                    ' and 224 to fit the half-year layout.
                    .hyoujinum(136, 39 + Rs * 7 + dy, WithholdingPrintData.dataninzuu(Rs), cutlineyoko, 3, lm, tm, sfont, sdrawformat, 0, g)
                    .hyoujinum(178, 39 + Rs * 7 + dy, WithholdingPrintData.datasiharaigaku(Rs), cutlineyoko, 9, lm, tm, sfont, sdrawformat, 0, g)
                End If
                .hyoujinum(224, 39 + Rs * 7 + dy, WithholdingPrintData.datagensen(Rs), cutlineyoko, 9, lm, tm, sfont, sdrawformat, 0, g)
            Next Rs
            '-------------------------------------------------------------------
            tekiyoumoji = "・・・税理士等の報酬の内訳・・・"
            .hyoujitext(80, 143 + dy, tekiyoumoji, cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)


            ' The fee list matches printdata1, except that siharaihi is printed as its raw trimmed
            ' string at x = 70 and is not reformatted into a date.
            For ir As Integer = 0 To 4

                nen = "" : tuki = "" : nissuu = "" : tekiyoumoji = ""
                tuki1 = Trim(WithholdingPrintData.houdata(ir).siharaihi)
                namae = WithholdingPrintData.houdata(ir).siharaisaki
                siharaigaku = Convert.ToInt64(WithholdingPrintData.houdata(ir).kingaku)
                gensenn = Convert.ToInt64(WithholdingPrintData.houdata(ir).gensen)
                .hyoujitext(70, 150 + ir * 7 + dy, tuki1, cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(100, 150 + ir * 7 + dy, namae, cutlineyoko, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(150, 150 + ir * 7 + dy, siharaigaku, cutlineyoko, 11, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujinum(170, 150 + ir * 7 + dy, gensenn, cutlineyoko, 11, lm, tm, sfont, sdrawformat, 0, g)

            Next ir
        End With
    End Sub

    ''' <summary>
    ''' Copies every field row into the WithholdingPrintData arrays. Rows 0–5 go to the date,
    ''' headcount, amount and tax arrays, and rows 6–10 go to the tax array only. gensengoukei and
    ''' both print routines read these arrays.
    ''' </summary>
    Private Sub dataokikae()
        Dim thday, thninzuu, thgaku, thgensen As Long

        ' All entries are cleared first, so a row that no branch assigns stays zero.
        For ic As Integer = 0 To 10
            If ic <= 5 Then
                WithholdingPrintData.datasiharai1(ic) = 0
                WithholdingPrintData.dataninzuu(ic) = 0
                WithholdingPrintData.datasiharaigaku(ic) = 0
            End If
            WithholdingPrintData.datagensen(ic) = 0
        Next ic
        ' Each field is read through Val and stored as Long. For example, a date field holding
        ' 50425 becomes datasiharai1(0) = 50425.
        For id As Integer = 0 To 10
            Select Case id
                Case 0
                    thday = Val(siharai10.Value)
                    thninzuu = Val(SalaryHeadcount.Value)
                    thgaku = Val(siharaigaku0.Value)
                    thgensen = Val(gensen0.Value)
                Case 1
                    thday = Val(siharai11.Value)
                    thninzuu = Val(BonusHeadcount.Value)
                    thgaku = Val(siharaigaku1.Value)
                    thgensen = Val(gensen1.Value)
                Case 2
                    thday = Val(siharai12.Value)
                    thninzuu = Val(DayLaborHeadcount.Value)
                    thgaku = Val(siharaigaku2.Value)
                    thgensen = Val(gensen2.Value)
                Case 3
                    thday = Val(siharai13.Value)
                    thninzuu = Val(RetirementHeadcount.Value)
                    thgaku = Val(siharaigaku3.Value)
                    thgensen = Val(gensen3.Value)
                Case 4
                    thday = Val(siharai14.Value)
                    thninzuu = Val(AccountantHeadcount.Value)
                    thgaku = Val(siharaigaku4.Value)
                    thgensen = Val(gensen4.Value)
                Case 5
                    thday = Val(siharai15.Value)
                    thninzuu = Val(ProfitBonusHeadcount.Value)
                    thgaku = Val(siharaigaku5.Value)
                    thgensen = Val(gensen5.Value)
                ' Rows 6–10 set only thgensen. The leftover thday, thninzuu and thgaku values from
                ' row 5 are not stored, because the copy below is limited to id 5 and lower.
                Case 6
                    thgensen = Val(gensen6.Value)
                Case 7
                    thgensen = Val(gensen7.Value)
                Case 8
                    thgensen = Val(gensen8.Value)
                Case 9
                    thgensen = Val(gensen9.Value)
                Case 10
                    thgensen = Val(gensen10.Value)
            End Select
            If id <= 5 Then
                WithholdingPrintData.datasiharai1(id) = thday
                WithholdingPrintData.dataninzuu(id) = thninzuu
                WithholdingPrintData.datasiharaigaku(id) = thgaku
            End If
            WithholdingPrintData.datagensen(id) = thgensen
        Next id
    End Sub

    ''' <summary>
    ''' Sets gensen8 to the sum of tax rows 0–6 minus row 7, taken from the arrays, and sets
    ''' gensen10 to gensen8 plus gensen9. It must run after dataokikae.
    ''' </summary>
    Private Sub gensengoukei()
        ' gensen8 also serves as the running total, so it is reset to "0" before the loop reads it
        ' back through Value.
        gensen8.Text = "0"
        ' The loop stops at index 7, so the old gensen8 value copied into datagensen(8) is never
        ' added. For example, taxes of 10000, 5000 and 1021 in rows 0, 1 and 4 give 16021, and
        ' with gensen9 at 500 gensen10 becomes 16521.
        For ig As Integer = 0 To 7
            If ig = 7 Then
                gensen8.Text = Val(gensen8.Value) - WithholdingPrintData.datagensen(ig)
            Else
                gensen8.Text = Val(gensen8.Value) + WithholdingPrintData.datagensen(ig)
            End If
        Next ig
        gensen10.Text = Val(gensen8.Value) + Val(gensen9.Value)
    End Sub

    ''' <summary>
    ''' Draws the single slip page in one pass. HasMorePages is left at its default, so printing
    ''' ends after this page. The period in keisantuki chooses which layout and data routine are
    ''' paired.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage
        Dim pagegr As System.Drawing.Graphics
        pagegr = e.Graphics
        Dim pagelm, pagetm As Single
        Dim pagefont As System.Drawing.Font
        Dim fsize As Integer
        Dim penwidth As Single
        Dim pagedrawformat As System.Drawing.StringFormat = New System.Drawing.StringFormat()
        Dim bold As Integer
        Dim currentrow As Single
        Dim underline, italic As Integer
        ' A pen width of 0 asks GDI+ for the thinnest line the device can draw.
        penwidth = 0

        Dim pagepen As System.Drawing.Pen = New System.Drawing.Pen(System.Drawing.Color.Black, penwidth)
        Dim pagebrush As System.Drawing.SolidBrush = New System.Drawing.SolidBrush(System.Drawing.Color.Green)
        fsize = 10
        pagefont = New System.Drawing.Font("ＭＳ Ｐ明朝", fsize, System.Drawing.FontStyle.Regular)
        bold = 0
        italic = 0
        underline = 0
        currentrow = 1
        ' kihonsettei is given the margin variables and the page Graphics before drawing. Every
        ' layout and data call after it uses pagelm and pagetm.
        CsmDocument1.kihonsettei(pagelm, pagetm, pagegr)
        CsmDocument1.setfont(pagefont, fsize, bold, italic, underline)
        With CsmDocument1
            .DefaultPageSettings.Landscape = True
            ' Values up to 12 use the monthly layout and printdata1, and larger values use the
            ' half-year pair. A layout must always be drawn together with its own data routine,
            ' because the column positions match only within a pair.
            If datateigi.keisantuki <= 12 Then
                DrawMonthlyForm(currentrow, pagelm, pagetm, pagefont, pagedrawformat, pagepen, pagebrush, pagegr)
                Call printdata1(currentrow, pagelm, pagetm, pagefont, pagedrawformat, pagegr)
            Else
                Call DrawSpecialPeriodForm(currentrow, pagelm, pagetm, pagefont, pagedrawformat, pagepen, pagebrush, pagegr)
                Call printdata2(currentrow, pagelm, pagetm, pagefont, pagedrawformat, pagegr)
            End If
        End With


        ' The format, pen, brush and font are created for each page and released here once all
        ' drawing is finished.
        pagedrawformat.Dispose()
        pagepen.Dispose()
        pagebrush.Dispose()
        pagefont.Dispose()
    End Sub

    ''' <summary>
    ''' Closes the form and then ends the whole program with End, so nothing runs after this
    ''' handler.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
        End

    End Sub

    ''' <summary>
    ''' When any editable tax field loses focus, gensen8 and gensen10 are recalculated straight from
    ''' the fields using the same formula as gensengoukei. gensen8 and gensen10 are not in this list
    ''' because they are computed results.
    ''' </summary>
    Private Sub gensen0_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles gensen0.LostFocus,
        gensen1.LostFocus,
        gensen2.LostFocus,
        gensen3.LostFocus,
        gensen4.LostFocus,
        gensen5.LostFocus,
        gensen6.LostFocus,
        gensen7.LostFocus,
        gensen9.LostFocus

        ' Rows 0–6 are added and row 7 is subtracted, so the on-screen totals stay in line with
        ' the totals computed at load.
        gensen8.Text = Val(gensen0.Value) + Val(gensen1.Value) + Val(gensen2.Value) +
                Val(gensen3.Value) + Val(gensen4.Value) + Val(gensen5.Value) + Val(gensen6.Value) -
                Val(gensen7.Value)
        gensen10.Text = Val(gensen8.Value) + Val(gensen9.Value)
    End Sub

End Class
