''' <summary>
''' Builds and prints a monthly payroll journal voucher. Choosing a calculation month runs Denkei,
''' which adds up every employee's payroll for that month into shared totals in datateigi. It then
''' runs Okikae, which turns those totals into up to eleven debit rows and eleven credit rows of
''' text boxes plus a totals row. Printing draws the same figures onto a page through
''' Hyoujidatatoku, which the PrintPage handler of CsmDocument1 calls. The form passes its state to
''' these steps only through datateigi fields, so Denkei must run for a month before Okikae and
''' before printing, since both only read goukeikyuyo and kyudentoutal.
''' </summary>
Public Class Frmprnden

    ''' <summary>
    ''' Runs each time the month box is entered. It reads company data and resets every voucher row,
    ''' so the previous month's figures never stay visible while a new month is chosen. The rows are
    ''' filled again only when focus leaves the box.
    ''' </summary>
    Private Sub Dentukinyu_GotFocus(sender As Object, e As EventArgs) Handles dentukinyu.GotFocus

        datateigi.Drvkakunin()
        datateigi.Kaidatanyusen(1)

        Call Nyusen.Datanyusen(6)

        ' The year number is read from kaidata.nen after the load calls above and is shown after
        ' the fixed era name; no conversion from a Western year is done here.
        Label2.Text = "令和" & " " & datateigi.kaidata.nen & " " & "年"

        ' Amount boxes go back to "0" and the code, name and description boxes to empty. Rows 0
        ' through 10 are the same eleven slots that Kariokikae and Kasiokikae can fill.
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

        ' Row 11 holds only the debit and credit totals, which Okikae writes at its end.
        karikingaku11.Text = "0"
        kasikingaku11.Text = "0"



    End Sub

    ''' <summary>
    ''' Leaving the month box is what actually builds the on-screen voucher for the chosen month.
    ''' </summary>
    Private Sub Dentukinyu_LostFocus(sender As Object, e As EventArgs) Handles dentukinyu.LostFocus

        ' keisantuki is the month that every later step reads. Denkei copies it into dummytuki for
        ' each employee, and both Okikae and the print routine put it into description texts.
        datateigi.keisantuki = dentukinyu.Value

        ' The order matters. Denkei rebuilds goukeikyuyo and kyudentoutal from zero, and Okikae
        ' only reads them, so swapping the two calls would show totals left over from an earlier
        ' run.
        Denkei()
        Okikae()

    End Sub

    ''' <summary>
    ''' Stops a second running copy, then maximizes the form and passes the size before and after
    ''' maximizing to Kakudai.
    ''' </summary>
    Private Sub Frmprnden_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' GetProcessesByName returns every running process with this program's name, this one
        ' included. A UBound greater than 0 therefore means at least two copies are running. The
        ' new copy closes itself, and End stops the program before any layout work starts.
        If UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If

        Dim szke As Size

        ' The client size is captured before maximizing, so Kakudai receives the size the form
        ' opened with.
        szke = ClientSize

        datateigi.maeheight = szke.Height
        datateigi.maewidth = szke.Width

        ' Maximizing changes ClientSize, which is read again right below as the target size.
        WindowState = FormWindowState.Maximized

        szke = ClientSize
        datateigi.goheight = szke.Height
        datateigi.gowidth = szke.Width

        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth

        ' Kakudai receives the form, the old width and height and the new width and height, with 0
        ' as the last argument.
        datateigi.Kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)


    End Sub

    ''' <summary>
    ''' Day of the voucher date, printed on the date line by Hyoujidatatoku.
    ''' </summary>
    Private Sub Hinyu_LostFocus(sender As Object, e As EventArgs) Handles hinyu.LostFocus

        datateigi.denhi = hinyu.Value

    End Sub

    Private Sub Nennyu_LostFocus(sender As Object, e As EventArgs) Handles nennyu.LostFocus

        ' The era name is fixed here, and the value from nennyu is stored as the year number that
        ' follows it on the printed date.
        Label6.Text = "令和"

        datateigi.dennen = nennyu.Value

    End Sub

    Private Sub Tukinyu_LostFocus(sender As Object, e As EventArgs) Handles tukinyu.LostFocus

        ' Month of the voucher date. It is kept apart from keisantuki, so the voucher date and the
        ' calculation month can differ.
        datateigi.dentuki = tukinyu.Value

    End Sub

    ''' <summary>
    ''' Draws the voucher onto the print page, with every position offset by lm and tm. The debit
    ''' column is filled first, then the credit column, and dvalue counts the rows in each. Row k is
    ''' drawn at y = 40 + 10k, so the third row (k = 2) sits at y 60. The longer column decides
    ''' where the totals row, the frames and the grid lines go.
    ''' </summary>
    Private Sub Hyoujidatatoku(row As Single, lm As Single, tm As Single, sfont As Font,
                         sdrawformat As StringFormat, spen As Pen,
                         sbrush As SolidBrush, g As Graphics)

        Dim sa As Integer
        Dim sn As Integer
        Dim skamokui As Integer
        Dim dvalue, skingaku As Single
        Dim stekiyou As String
        Dim tsfloat As Integer

        ' sa and sn are passed as 0 to every drawing call below.
        sa = 0
        sn = 0

        With CsmDocument1

            ' sdrawformat is shared by all drawing calls, so the mode set through setsuumoji lasts
            ' until it is set again. Numbers are drawn after setting 1 and text after setting 0,
            ' and each number block sets it back to 0 before its text.
            tsfloat = CInt(0)
            Call .setsuumoji(tsfloat, sdrawformat)

            ' The title combines the company year and the calculation month. Str puts a leading
            ' space before positive numbers, which Trim removes here.
            Call .hyoujitext(110, 15, "【" & "　" & "令和" & " " & Trim(datateigi.kaidata.nen) & " " & "年" & " " &
                              Trim(Str(datateigi.keisantuki)) & " " & "月分" & " " & "給" & " " & "料" & " " & "伝" &
                              " " & "票" & "　" & "】", sa, lm, tm, sfont, sdrawformat, 0, g)

            ' Voucher date from the three LostFocus handlers. Str is used without Trim, so each
            ' number keeps its leading space.
            Call .hyoujitext(40, 20, "令和 " & Str(datateigi.dennen) & " 年" &
                             Str(datateigi.dentuki) & "月" & Str(datateigi.denhi) & "日", sa, lm, tm, sfont, sdrawformat, 0, g)
            ' The header row at y 30 lies between the inner frame's top at 27 and the first grid
            ' line at 37.
            Call .hyoujitext(40, 30, "借方金額", sa, lm, tm, sfont, sdrawformat, 0, g)
            Call .hyoujitext(80, 30, "借方科目", sa, lm, tm, sfont, sdrawformat, 0, g)
            Call .hyoujitext(125, 30, "摘    要", sa, lm, tm, sfont, sdrawformat, 0, g)
            Call .hyoujitext(180, 30, "貸方科目", sa, lm, tm, sfont, sdrawformat, 0, g)
            Call .hyoujitext(220, 30, "貸方金額", sa, lm, tm, sfont, sdrawformat, 0, g)

            ' dvalue is the debit row counter and starts at row 0 (y 40).
            dvalue = 0

            skamokui = 1

            ' Same 1 to 197 scan and same kakunin flag as in Okikae, so the printed debit rows
            ' come in the same order as on screen. Unlike the screen, the page has no limit of
            ' eleven rows.
            Do While skamokui <= 197

                If datateigi.kyudentoutal(skamokui).kakunin = 1 Then
                    tsfloat = CInt(1)
                    Call .setsuumoji(tsfloat, sdrawformat)
                    Call .hyoujinum(72, 40 + dvalue * 10, datateigi.kyudentoutal(skamokui).kingaku, sa, 12, lm, tm,
                                sfont, sdrawformat, 0, g)
                    tsfloat = CInt(0)
                    Call .setsuumoji(tsfloat, sdrawformat)
                    Call .hyoujitext(78, 40 + dvalue * 10, Trim(Str(datateigi.kyudentoutal(skamokui).kamokucode)), sa, lm, tm,
                                sfont, sdrawformat, 0, g)
                    Call .hyoujitext(87, 40 + dvalue * 10, datateigi.kyudentoutal(skamokui).kamokumei, sa, lm, tm,
                                 sfont, sdrawformat, 0, g)
                    ' The description uses dummytuki, which Denkei set to keisantuki.
                    Call .hyoujitext(120, 40 + dvalue * 10, Str(datateigi.dummytuki) & "月分", sa, lm, tm,
                                 sfont, sdrawformat, 0, g)
                    dvalue = dvalue + 1
                End If
                skamokui = skamokui + 1
            Loop

            ' Commuting pay of employees outside subject numbers 119 to 141 posts to
            ' kyudenkamoku(1).
            If datateigi.goukeikyuyo.hikazei1 <> 0 Then
                tsfloat = CInt(1)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujinum(72, 40 + dvalue * 10, datateigi.goukeikyuyo.hikazei1, sa, 12, lm, tm,
                               sfont, sdrawformat, 0, g)
                tsfloat = CInt(0)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujitext(87, 40 + dvalue * 10, datateigi.kyudenkamoku(1).kamokumei, sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(78, 40 + dvalue * 10, Trim(Str(datateigi.kyudenkamoku(1).kamokucode)), sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(120, 40 + dvalue * 10, "通勤費", sa, lm, tm, sfont, sdrawformat, 0, g)
                dvalue = dvalue + 1
            End If

            ' Commuting pay of employees in subject numbers 119 to 141 posts to kyudenkamoku(2)
            ' with the same description.
            If datateigi.goukeikyuyo.dummyhikazei1 <> 0 Then
                tsfloat = CInt(1)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujinum(72, 40 + dvalue * 10, datateigi.goukeikyuyo.dummyhikazei1, sa, 12, lm, tm,
                               sfont, sdrawformat, 0, g)
                tsfloat = CInt(0)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujitext(87, 40 + dvalue * 10, datateigi.kyudenkamoku(2).kamokumei, sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(78, 40 + dvalue * 10, Trim(Str(datateigi.kyudenkamoku(2).kamokucode)), sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(120, 40 + dvalue * 10, "通勤費", sa, lm, tm, sfont, sdrawformat, 0, g)
                dvalue = dvalue + 1
            End If

            ' skingaku keeps the debit row count. dvalue goes back to 0, so the credit column
            ' starts on the same first row at y 40.
            skingaku = dvalue
            dvalue = 0

            ' Health insurance and nursing-care amounts share one credit row, as in Okikae. Credit
            ' rows put the amount at x 252, the code at 177, the name at 190 and the description
            ' at 150.
            If datateigi.goukeikyuyo.kenpo + datateigi.goukeikyuyo.kaigo <> 0 Then
                tsfloat = CInt(1)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujinum(252, 40 + dvalue * 10, datateigi.goukeikyuyo.kenpo + datateigi.goukeikyuyo.kaigo, sa, 12, lm, tm,
                               sfont, sdrawformat, 0, g)
                tsfloat = CInt(0)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujitext(190, 40 + dvalue * 10, datateigi.kyudenkamoku(3).kamokumei, sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(177, 40 + dvalue * 10, Trim(Str(datateigi.kyudenkamoku(3).kamokucode)), sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(150, 40 + dvalue * 10, "健康保険料", sa, lm, tm, sfont, sdrawformat, 0, g)
                dvalue = dvalue + 1
            End If

            If datateigi.goukeikyuyo.kousei <> 0 Then
                tsfloat = CInt(1)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujinum(252, 40 + dvalue * 10, datateigi.goukeikyuyo.kousei, sa, 12, lm, tm,
                               sfont, sdrawformat, 0, g)
                tsfloat = CInt(0)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujitext(190, 40 + dvalue * 10, datateigi.kyudenkamoku(4).kamokumei, sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(177, 40 + dvalue * 10, Trim(Str(datateigi.kyudenkamoku(4).kamokucode)), sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(150, 40 + dvalue * 10, "厚生年金料", sa, lm, tm, sfont, sdrawformat, 0, g)
                dvalue = dvalue + 1
            End If

            If datateigi.goukeikyuyo.koyou <> 0 Then
                tsfloat = CInt(1)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujinum(252, 40 + dvalue * 10, datateigi.goukeikyuyo.koyou, sa, 12, lm, tm,
                               sfont, sdrawformat, 0, g)
                tsfloat = CInt(0)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujitext(190, 40 + dvalue * 10, datateigi.kyudenkamoku(5).kamokumei, sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(177, 40 + dvalue * 10, Trim(Str(datateigi.kyudenkamoku(5).kamokucode)), sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(150, 40 + dvalue * 10, "雇用保険料", sa, lm, tm, sfont, sdrawformat, 0, g)
                dvalue = dvalue + 1
            End If


            ' This total comes from employees in subject numbers 119 to 141. It uses
            ' kyudenkamoku(6) but the same description as the row above.
            If datateigi.goukeikyuyo.dummykoyou <> 0 Then
                tsfloat = CInt(1)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujinum(252, 40 + dvalue * 10, datateigi.goukeikyuyo.dummykoyou, sa, 12, lm, tm,
                               sfont, sdrawformat, 0, g)
                tsfloat = CInt(0)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujitext(190, 40 + dvalue * 10, datateigi.kyudenkamoku(6).kamokumei, sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(177, 40 + dvalue * 10, Trim(Str(datateigi.kyudenkamoku(6).kamokucode)), sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(150, 40 + dvalue * 10, "雇用保険料", sa, lm, tm, sfont, sdrawformat, 0, g)
                dvalue = dvalue + 1
            End If

            If datateigi.goukeikyuyo.gensen <> 0 Then
                tsfloat = CInt(1)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujinum(252, 40 + dvalue * 10, datateigi.goukeikyuyo.gensen, sa, 12, lm, tm,
                               sfont, sdrawformat, 0, g)
                tsfloat = CInt(0)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujitext(190, 40 + dvalue * 10, datateigi.kyudenkamoku(7).kamokumei, sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(177, 40 + dvalue * 10, Trim(Str(datateigi.kyudenkamoku(7).kamokucode)), sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(150, 40 + dvalue * 10, "源泉所得税", sa, lm, tm, sfont, sdrawformat, 0, g)
                dvalue = dvalue + 1
            End If

            If datateigi.goukeikyuyo.juumin <> 0 Then
                tsfloat = CInt(1)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujinum(252, 40 + dvalue * 10, datateigi.goukeikyuyo.juumin, sa, 12, lm, tm,
                               sfont, sdrawformat, 0, g)
                tsfloat = CInt(0)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujitext(190, 40 + dvalue * 10, datateigi.kyudenkamoku(8).kamokumei, sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(177, 40 + dvalue * 10, Trim(Str(datateigi.kyudenkamoku(8).kamokucode)), sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(150, 40 + dvalue * 10, "住民税", sa, lm, tm, sfont, sdrawformat, 0, g)
                dvalue = dvalue + 1
            End If


            ' The descriptions of the three other deductions come from kyuyoteate(21) to (23), so
            ' changing those entries changes the printed text.
            If datateigi.goukeikyuyo.koujo1 <> 0 Then
                tsfloat = CInt(1)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujinum(252, 40 + dvalue * 10, datateigi.goukeikyuyo.koujo1, sa, 12, lm, tm,
                               sfont, sdrawformat, 0, g)
                tsfloat = CInt(0)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujitext(190, 40 + dvalue * 10, datateigi.kyudenkamoku(9).kamokumei, sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(177, 40 + dvalue * 10, Trim(Str(datateigi.kyudenkamoku(9).kamokucode)), sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                stekiyou = datateigi.kyuyoteate(21)
                Call .hyoujitext(150, 40 + dvalue * 10, stekiyou, sa, lm, tm, sfont, sdrawformat, 0, g)
                dvalue = dvalue + 1
            End If

            If datateigi.goukeikyuyo.koujo2 <> 0 Then
                tsfloat = CInt(1)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujinum(252, 40 + dvalue * 10, datateigi.goukeikyuyo.koujo2, sa, 12, lm, tm,
                               sfont, sdrawformat, 0, g)
                tsfloat = CInt(0)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujitext(190, 40 + dvalue * 10, datateigi.kyudenkamoku(10).kamokumei, sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(177, 40 + dvalue * 10, Trim(Str(datateigi.kyudenkamoku(10).kamokucode)), sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                stekiyou = datateigi.kyuyoteate(22)
                Call .hyoujitext(150, 40 + dvalue * 10, stekiyou, sa, lm, tm, sfont, sdrawformat, 0, g)
                dvalue = dvalue + 1
            End If

            If datateigi.goukeikyuyo.koujo3 <> 0 Then
                tsfloat = CInt(1)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujinum(252, 40 + dvalue * 10, datateigi.goukeikyuyo.koujo3, sa, 12, lm, tm,
                               sfont, sdrawformat, 0, g)
                tsfloat = CInt(0)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujitext(190, 40 + dvalue * 10, datateigi.kyudenkamoku(11).kamokumei, sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(177, 40 + dvalue * 10, Trim(Str(datateigi.kyudenkamoku(11).kamokucode)), sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                stekiyou = datateigi.kyuyoteate(23)
                Call .hyoujitext(150, 40 + dvalue * 10, stekiyou, sa, lm, tm, sfont, sdrawformat, 0, g)
                dvalue = dvalue + 1
            End If

            ' Net payment is the last credit row, described as the calculation month plus 給料.
            If datateigi.goukeikyuyo.shikyugaku <> 0 Then
                tsfloat = CInt(1)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujinum(252, 40 + dvalue * 10, datateigi.goukeikyuyo.shikyugaku, sa, 12, lm, tm,
                               sfont, sdrawformat, 0, g)
                tsfloat = CInt(0)
                Call .setsuumoji(tsfloat, sdrawformat)
                Call .hyoujitext(190, 40 + dvalue * 10, datateigi.kyudenkamoku(12).kamokumei, sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(177, 40 + dvalue * 10, Trim(Str(datateigi.kyudenkamoku(12).kamokucode)), sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                Call .hyoujitext(150, 40 + dvalue * 10, Str(datateigi.keisantuki) & "月分" & " " & "給料", sa, lm, tm,
                             sfont, sdrawformat, 0, g)
                dvalue = dvalue + 1
            End If

            ' The totals row goes under the longer column. With 3 debit rows and 5 credit rows,
            ' dvalue stays 5 and the totals print at y 90.
            If skingaku > dvalue Then
                dvalue = skingaku
            End If

            tsfloat = CInt(1)
            Call .setsuumoji(tsfloat, sdrawformat)
            ' The totals come from karitoutal and kasitoutal, which Okikae computed. They are not
            ' added up from the rows drawn here, so Okikae must have run for the same month.
            Call .hyoujinum(72, 40 + dvalue * 10, datateigi.karitoutal, sa, 12, lm, tm,
                               sfont, sdrawformat, 0, g)
            Call .hyoujinum(252, 40 + dvalue * 10, datateigi.kasitoutal, sa, 12, lm, tm,
                           sfont, sdrawformat, 0, g)
            tsfloat = CInt(0)
            Call .setsuumoji(tsfloat, sdrawformat)
            Call .hyoujitext(85, 40 + dvalue * 10, "合  計", sa, lm, tm, sfont, sdrawformat, 0, g)
            Call .hyoujitext(190, 40 + dvalue * 10, "合  計", sa, lm, tm, sfont, sdrawformat, 0, g)

            ' dvalue now counts every row, the totals row included. The trade name line goes 20
            ' units below the last row's base position; with dvalue 6 it lands at y 110.
            dvalue = dvalue + 1

            Call .hyoujitext(40, 50 + dvalue * 10, "商号：" & datateigi.kaidata.shogo, sa, lm, tm, sfont, sdrawformat, 0, g)

            ' Both frames grow with dvalue, so their height follows the number of rows.
            Call .hyouRectangle(25, 10, 265, dvalue * 10 + 45, sa, sn, lm, tm, spen, sbrush, g)

            ' The inner frame spans y 27 to dvalue*10+37. With dvalue 6 its lower value is 97.
            Call .hyouRectangle(35, 27, 255, dvalue * 10 + 37, sa, sn, lm, tm, spen, sbrush, g)

            ' Horizontal lines fall at 37, 47, … up to 27+(dvalue+1)*10, which equals the inner
            ' frame's dvalue*10+37, so the grid closes on the frame. With dvalue 6 that gives
            ' seven lines, from 37 to 97.
            For isx As Integer = 1 To dvalue + 1
                Dim ly As Double
                ly = 27 + isx * 10
                Call .hyouLine(35, ly, 255, ly, sa, sn, lm, tm, spen, sbrush, g)
            Next

            ' The vertical dividers run the full inner frame height. Together with the divider at
            ' x 74 they split the page into debit amount, debit code and name, description, credit
            ' code and name, and credit amount.
            Call .hyouLine(115, 27, 115, dvalue * 10 + 37, sa, sn, lm, tm, spen, sbrush, g)
            Call .hyouLine(175, 27, 175, dvalue * 10 + 37, sa, sn, lm, tm, spen, sbrush, g)
            Call .hyouLine(215, 27, 215, dvalue * 10 + 37, sa, sn, lm, tm, spen, sbrush, g)

            Call .hyouLine(74, 27, 74, dvalue * 10 + 37, sa, sn, lm, tm, spen, sbrush, g) ' 借方金額

        End With


    End Sub

    ''' <summary>
    ''' Writes one debit row on screen. With sen 1 it reads the subject from kyudentoutal(a), and
    ''' with sen 2 from kyudenkamoku(a). Any other sen leaves all four strings empty, so row z is
    ''' blanked. A z outside 0 to 10 matches no case and changes nothing.
    ''' </summary>
    Private Sub Kariokikae(sen As Integer, z As Integer, a As Integer, kingaku As Decimal, tekiyou As String)

        Dim sskamokumei, sskamokucode, sskingaku, sstekiyou As String

        sskamokumei = ""
        sskamokucode = ""
        sskingaku = ""
        sstekiyou = ""

        Select Case sen
            Case 1
                sskamokumei = datateigi.kyudentoutal(a).kamokumei
                sskamokucode = datateigi.kyudentoutal(a).kamokucode
                ' Decimal.ToString with no format adds no thousands separator, so 240000 shows as
                ' "240000".
                sskingaku = kingaku.ToString
                sstekiyou = tekiyou
            Case 2
                sskamokumei = datateigi.kyudenkamoku(a).kamokumei
                sskamokucode = datateigi.kyudenkamoku(a).kamokucode
                sskingaku = kingaku.ToString
                sstekiyou = tekiyou
        End Select

        ' Each case maps the row index to the matching set of four debit boxes named with that
        ' number.
        Select Case z
            Case 0
                karikamoku0.Text = sskamokumei
                karicode0.Text = sskamokucode
                karikingaku0.Text = sskingaku
                karitekiyou0.Text = sstekiyou
            Case 1
                karikamoku1.Text = sskamokumei
                karicode1.Text = sskamokucode
                karikingaku1.Text = sskingaku
                karitekiyou1.Text = sstekiyou
            Case 2
                karikamoku2.Text = sskamokumei
                karicode2.Text = sskamokucode
                karikingaku2.Text = sskingaku
                karitekiyou2.Text = sstekiyou

            Case 3
                karikamoku3.Text = sskamokumei
                karicode3.Text = sskamokucode
                karikingaku3.Text = sskingaku
                karitekiyou3.Text = sstekiyou

            Case 4
                karikamoku4.Text = sskamokumei
                karicode4.Text = sskamokucode
                karikingaku4.Text = sskingaku
                karitekiyou4.Text = sstekiyou

            Case 5
                karikamoku5.Text = sskamokumei
                karicode5.Text = sskamokucode
                karikingaku5.Text = sskingaku
                karitekiyou5.Text = sstekiyou

            Case 6
                karikamoku6.Text = sskamokumei
                karicode6.Text = sskamokucode
                karikingaku6.Text = sskingaku
                karitekiyou6.Text = sstekiyou

            Case 7
                karikamoku7.Text = sskamokumei
                karicode7.Text = sskamokucode
                karikingaku7.Text = sskingaku
                karitekiyou7.Text = sstekiyou

            Case 8
                karikamoku8.Text = sskamokumei
                karicode8.Text = sskamokucode
                karikingaku8.Text = sskingaku
                karitekiyou8.Text = sstekiyou

            Case 9
                karikamoku9.Text = sskamokumei
                karicode9.Text = sskamokucode
                karikingaku9.Text = sskingaku
                karitekiyou9.Text = sstekiyou

            Case 10
                karikamoku10.Text = sskamokumei
                karicode10.Text = sskamokucode
                karikingaku10.Text = sskingaku
                karitekiyou10.Text = sstekiyou

        End Select

    End Sub

    ''' <summary>
    ''' Credit-side counterpart of Kariokikae, with the same sen and z rules, filling the kasi
    ''' boxes.
    ''' </summary>
    Private Sub Kasiokikae(sen As Integer, z As Integer, a As Integer, kingaku As Decimal, tekiyou As String)

        Dim sskamokumei, sskamokucode, sskingaku, sstekiyou As String

        sskamokumei = ""
        sskamokucode = ""
        sskingaku = ""
        sstekiyou = ""

        Select Case sen
            Case 1
                sskamokumei = datateigi.kyudentoutal(a).kamokumei
                sskamokucode = datateigi.kyudentoutal(a).kamokucode
                sskingaku = kingaku.ToString
                sstekiyou = tekiyou
            Case 2
                sskamokumei = datateigi.kyudenkamoku(a).kamokumei
                sskamokucode = datateigi.kyudenkamoku(a).kamokucode
                sskingaku = kingaku.ToString
                sstekiyou = tekiyou
        End Select

        ' Row index to credit box set. Indexes past 10 are ignored the same way as on the debit
        ' side.
        Select Case z
            Case 0
                kasikamoku0.Text = sskamokumei
                kasicode0.Text = sskamokucode
                kasikingaku0.Text = sskingaku
                kasitekiyou0.Text = sstekiyou
            Case 1
                kasikamoku1.Text = sskamokumei
                kasicode1.Text = sskamokucode
                kasikingaku1.Text = sskingaku
                kasitekiyou1.Text = sstekiyou
            Case 2
                kasikamoku2.Text = sskamokumei
                kasicode2.Text = sskamokucode
                kasikingaku2.Text = sskingaku
                kasitekiyou2.Text = sstekiyou

            Case 3
                kasikamoku3.Text = sskamokumei
                kasicode3.Text = sskamokucode
                kasikingaku3.Text = sskingaku
                kasitekiyou3.Text = sstekiyou

            Case 4
                kasikamoku4.Text = sskamokumei
                kasicode4.Text = sskamokucode
                kasikingaku4.Text = sskingaku
                kasitekiyou4.Text = sstekiyou

            Case 5
                kasikamoku5.Text = sskamokumei
                kasicode5.Text = sskamokucode
                kasikingaku5.Text = sskingaku
                kasitekiyou5.Text = sstekiyou

            Case 6
                kasikamoku6.Text = sskamokumei
                kasicode6.Text = sskamokucode
                kasikingaku6.Text = sskingaku
                kasitekiyou6.Text = sstekiyou

            Case 7
                kasikamoku7.Text = sskamokumei
                kasicode7.Text = sskamokucode
                kasikingaku7.Text = sskingaku
                kasitekiyou7.Text = sstekiyou

            Case 8
                kasikamoku8.Text = sskamokumei
                kasicode8.Text = sskamokucode
                kasikingaku8.Text = sskingaku
                kasitekiyou8.Text = sstekiyou

            Case 9
                kasikamoku9.Text = sskamokumei
                kasicode9.Text = sskamokucode
                kasikingaku9.Text = sskingaku
                kasitekiyou9.Text = sstekiyou

            Case 10
                kasikamoku10.Text = sskamokumei
                kasicode10.Text = sskamokucode
                kasikingaku10.Text = sskingaku
                kasitekiyou10.Text = sstekiyou

        End Select

    End Sub

    ''' <summary>
    ''' Fills the on-screen voucher from the totals Denkei left in datateigi and recomputes the
    ''' debit and credit totals. Debit rows come first, from flagged per-subject entries and then
    ''' fixed commuting and other rows. Credit rows follow in a fixed order of deduction kinds,
    ''' ending with net payment. Rows with a zero amount are skipped, so the remaining rows move up
    ''' without gaps.
    ''' </summary>
    Sub Okikae()

        Dim sskamokui, sz As Integer
        Dim ssstekiyou As String

        ' Called before any row is filled; the kyudenkamoku entries used below are read only after
        ' it.
        Call Nyusen.Datanyusen(14)

        ssstekiyou = ""

        ' The totals restart from zero, so choosing a month again does not add to the previous
        ' figures.
        datateigi.karitoutal = 0
        datateigi.kasitoutal = 0

        ' sz is the next free row in the current column.
        sz = 0

        sskamokui = 1

        Do While sskamokui <= 197

            If datateigi.kyudentoutal(sskamokui).kakunin = 1 Then

                ' Each flagged subject becomes a debit row in index order. Its amount is added to
                ' the debit total even when sz has gone past 10 and no box shows the row.
                Kariokikae(1, sz, sskamokui, datateigi.kyudentoutal(sskamokui).kingaku, Str(datateigi.dummytuki) & "月分")
                datateigi.karitoutal = datateigi.karitoutal + datateigi.kyudentoutal(sskamokui).kingaku
                sz = sz + 1

            End If

            sskamokui = sskamokui + 1

        Loop

        If datateigi.goukeikyuyo.hikazei1 <> 0 Then
            sskamokui = 1
            Kariokikae(2, sz, sskamokui, datateigi.goukeikyuyo.hikazei1, "通勤費")
            datateigi.karitoutal = datateigi.karitoutal + datateigi.goukeikyuyo.hikazei1
            sz = sz + 1
        End If

        If datateigi.goukeikyuyo.dummyhikazei1 <> 0 Then
            sskamokui = 2
            Kariokikae(2, sz, sskamokui, datateigi.goukeikyuyo.dummyhikazei1, "通勤費")
            datateigi.karitoutal = datateigi.karitoutal + datateigi.goukeikyuyo.dummyhikazei1
            sz = sz + 1
        End If

        ' hikazei2 posts to the per-subject entry 167 (sen 1) with the description その他, not to a
        ' kyudenkamoku entry.
        If datateigi.goukeikyuyo.hikazei2 <> 0 Then
            sskamokui = 167
            Kariokikae(1, sz, sskamokui, datateigi.goukeikyuyo.hikazei2, "その他")
            datateigi.karitoutal = datateigi.karitoutal + datateigi.goukeikyuyo.hikazei2
            sz = sz + 1
        End If

        ' sz goes back to 0 so the credit column starts beside the first debit row.
        sz = 0

        ' Health insurance and nursing care are posted together as one credit row.
        If datateigi.goukeikyuyo.kenpo + datateigi.goukeikyuyo.kaigo <> 0 Then
            sskamokui = 3
            Kasiokikae(2, sz, sskamokui, datateigi.goukeikyuyo.kenpo + datateigi.goukeikyuyo.kaigo, "健康保険料")
            datateigi.kasitoutal = datateigi.kasitoutal + (datateigi.goukeikyuyo.kenpo + datateigi.goukeikyuyo.kaigo)
            sz = sz + 1
        End If

        If datateigi.goukeikyuyo.kousei <> 0 Then
            sskamokui = 4
            Kasiokikae(2, sz, sskamokui, datateigi.goukeikyuyo.kousei, "厚生年金料")
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeikyuyo.kousei
            sz = sz + 1
        End If

        If datateigi.goukeikyuyo.koyou <> 0 Then
            sskamokui = 5
            Kasiokikae(2, sz, sskamokui, datateigi.goukeikyuyo.koyou, "雇用保険料")
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeikyuyo.koyou
            sz = sz + 1
        End If

        If datateigi.goukeikyuyo.dummykoyou <> 0 Then
            sskamokui = 6
            Kasiokikae(2, sz, sskamokui, datateigi.goukeikyuyo.dummykoyou, "雇用保険料")
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeikyuyo.dummykoyou
            sz = sz + 1
        End If

        If datateigi.goukeikyuyo.gensen <> 0 Then
            sskamokui = 7
            Kasiokikae(2, sz, sskamokui, datateigi.goukeikyuyo.gensen, "源泉所得税")
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeikyuyo.gensen
            sz = sz + 1
        End If

        If datateigi.goukeikyuyo.juumin <> 0 Then
            sskamokui = 8
            Kasiokikae(2, sz, sskamokui, datateigi.goukeikyuyo.juumin, "住民税")
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeikyuyo.juumin
            sz = sz + 1
        End If

        If datateigi.goukeikyuyo.koujo1 <> 0 Then
            ' The description is read from kyuyoteate, the same source the printed voucher uses.
            ssstekiyou = datateigi.kyuyoteate(21)
            sskamokui = 9
            Kasiokikae(2, sz, sskamokui, datateigi.goukeikyuyo.koujo1, ssstekiyou)
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeikyuyo.koujo1
            sz = sz + 1
        End If

        If datateigi.goukeikyuyo.koujo2 <> 0 Then
            ssstekiyou = datateigi.kyuyoteate(22)
            sskamokui = 10
            Kasiokikae(2, sz, sskamokui, datateigi.goukeikyuyo.koujo2, ssstekiyou)
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeikyuyo.koujo2
            sz = sz + 1
        End If

        If datateigi.goukeikyuyo.koujo3 <> 0 Then
            ssstekiyou = datateigi.kyuyoteate(23)
            sskamokui = 11
            Kasiokikae(2, sz, sskamokui, datateigi.goukeikyuyo.koujo3, ssstekiyou)
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeikyuyo.koujo3
            sz = sz + 1
        End If


        ' Net payment is the final credit row, so sz is not advanced after it.
        If datateigi.goukeikyuyo.shikyugaku <> 0 Then

            ssstekiyou = Str(datateigi.keisantuki) & "月分"
            sskamokui = 12
            Kasiokikae(2, sz, sskamokui, datateigi.goukeikyuyo.shikyugaku, ssstekiyou)
            datateigi.kasitoutal = datateigi.kasitoutal + datateigi.goukeikyuyo.shikyugaku
        End If

        ' The totals go into row 11 and are also kept in datateigi for the print routine.
        karikingaku11.Text = datateigi.karitoutal.ToString
        kasikingaku11.Text = datateigi.kasitoutal.ToString


    End Sub

    ''' <summary>
    ''' Rebuilds this month's payroll totals across all employees. Every goukeikyuyo field and every
    ''' per-subject amount is cleared first. Then each employee's data for keisantuki is read and
    ''' added to the totals. Taxable pay goes to the employee's own subject, and insurance, tax,
    ''' other deductions and net payment go into company-wide sums.
    ''' </summary>
    Sub Denkei()

        Dim sskamokui, sdenkamokui, ssiten As Integer

        ' goukeikyuyo fields that the loop below never adds to, such as kihongaku or zangyou, stay
        ' 0 after this.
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
        datateigi.goukeikyuyo.hikazei1 = 0
        datateigi.goukeikyuyo.hikazei2 = 0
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
        datateigi.goukeikyuyo.dummykoyou = 0
        datateigi.goukeikyuyo.dummyhikazei1 = 0

        sskamokui = 1

        ' Only kingaku is cleared; kakunin, kamokucode and kamokumei keep whatever earlier runs
        ' set.
        Do While sskamokui <= 197

            datateigi.kyudentoutal(sskamokui).kingaku = 0
            sskamokui = sskamokui + 1

        Loop

        ' Employees are numbered 1 to kaidata.maxsha. A value of 0 or less skips the loop and
        ' leaves all totals at zero.
        ssiten = datateigi.kaidata.maxsha

        sskamokui = 1

        Do While sskamokui <= ssiten

            ' sentakushano selects the employee before the two read calls. The kojindata and kyuyo
            ' fields read right after are taken as that employee's data.
            datateigi.sentakushano = sskamokui
            Call Namaefile.Namaenyusen(2)

            ' dummytuki is set to the calculation month before each payroll read. The descriptions
            ' later show it as the month.
            datateigi.dummytuki = datateigi.keisantuki
            Call Nyusen.Datanyusen(9)

            ' Only payroll flagged with nyukakunin 1 and having a nonzero shikyugaku is counted.
            ' Other employees add nothing to any total.
            If datateigi.kyuyo.nyukakunin = 1 And datateigi.kyuyo.shikyugaku <> 0 Then

                ' kkamokuno is used directly as the index into kyudentoutal. Only indexes 1 to 197
                ' are later scanned for display.
                sdenkamokui = datateigi.kojindata.kkamokuno
                datateigi.kyudentoutal(sdenkamokui).kakunin = 1
                datateigi.kyudentoutal(sdenkamokui).kamokucode = datateigi.kojindata.kkamokucode
                datateigi.kyudentoutal(sdenkamokui).kamokumei = datateigi.kojindata.kkamokumei

                ' Pay minus commuting is the amount posted to the subject. For example, sougaku
                ' 250000 and tuukingaku 10000 add 240000 both here and to kazei.
                datateigi.kyudentoutal(sdenkamokui).kingaku = datateigi.kyudentoutal(sdenkamokui).kingaku + datateigi.kyuyo.sougaku - datateigi.kyuyo.tuukingaku

                datateigi.goukeikyuyo.kazei = datateigi.goukeikyuyo.kazei + (datateigi.kyuyo.sougaku - datateigi.kyuyo.tuukingaku)
                datateigi.goukeikyuyo.kenpo = datateigi.goukeikyuyo.kenpo + datateigi.kyuyo.kenpo
                datateigi.goukeikyuyo.kaigo = datateigi.goukeikyuyo.kaigo + datateigi.kyuyo.kaigo
                datateigi.goukeikyuyo.kousei = datateigi.goukeikyuyo.kousei + datateigi.kyuyo.kousei
                ' Subject numbers 119 to 141 route employment insurance and commuting pay to
                ' dummykoyou and dummyhikazei1, which Okikae posts to kyudenkamoku 6 and 2. All
                ' other subjects use koyou and hikazei1, posted to kyudenkamoku 5 and 1.
                If sdenkamokui >= 119 And sdenkamokui <= 141 Then
                    datateigi.goukeikyuyo.dummykoyou = datateigi.goukeikyuyo.dummykoyou + datateigi.kyuyo.koyou
                    ' Commuting pay is added only when shatuukinku is 1. Otherwise that employee's
                    ' tuukingaku appears in no voucher row.
                    If datateigi.kojindata.shatuukinku = 1 Then
                        datateigi.goukeikyuyo.dummyhikazei1 = datateigi.goukeikyuyo.dummyhikazei1 + datateigi.kyuyo.tuukingaku
                    End If
                Else
                    datateigi.goukeikyuyo.koyou = datateigi.goukeikyuyo.koyou + datateigi.kyuyo.koyou
                    If datateigi.kojindata.shatuukinku = 1 Then
                        datateigi.goukeikyuyo.hikazei1 = datateigi.goukeikyuyo.hikazei1 + datateigi.kyuyo.tuukingaku
                    End If
                End If
                datateigi.goukeikyuyo.gensen = datateigi.goukeikyuyo.gensen + datateigi.kyuyo.gensen
                datateigi.goukeikyuyo.juumin = datateigi.goukeikyuyo.juumin + datateigi.kyuyo.juumin

                datateigi.goukeikyuyo.koujo1 = datateigi.goukeikyuyo.koujo1 + datateigi.kyuyo.koujo1
                datateigi.goukeikyuyo.koujo2 = datateigi.goukeikyuyo.koujo2 + datateigi.kyuyo.koujo2
                datateigi.goukeikyuyo.koujo3 = datateigi.goukeikyuyo.koujo3 + datateigi.kyuyo.koujo3

                datateigi.goukeikyuyo.shikyugaku = datateigi.goukeikyuyo.shikyugaku + datateigi.kyuyo.shikyugaku
            End If

            sskamokui = sskamokui + 1

        Loop

    End Sub

    ''' <summary>
    ''' Shows the print dialog and prints the voucher on the chosen printer in landscape.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        ' A new PrinterSettings makes the dialog start from the default printer instead of the
        ' previous choice.
        PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings

        ' Only OK prints. Cancel skips printing but still moves focus below.
        If PrintDialog1.ShowDialog() = DialogResult.OK Then
            'モードを横で印刷したい場合
            CsmDocument1.DefaultPageSettings.Landscape = True  'モードを横に設定

            'プリンターを選択する場合
            Dim prnname As String

            'PRINTダイアログから得られたプリンター名を設定
            prnname = PrintDialog1.PrinterSettings.PrinterName
            ' Only the printer name is copied from the dialog to CsmDocument1; no other dialog
            ' setting is carried over.
            CsmDocument1.PrinterSettings.PrinterName = prnname

            '印刷の実行
            CsmDocument1.Print()

        End If

        ' Focus moves to the close button after printing or cancelling.
        Button2.Focus()
    End Sub

    ''' <summary>
    ''' Creates the drawing objects for the page and hands them to Hyoujidatatoku. e.HasMorePages is
    ''' never set, so the document ends after this one page.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage

        Dim g As Graphics = e.Graphics
        Dim tm, lm As Single
        Dim sdrawformat As New StringFormat
        ' The pen width 0.2 is in the page units of the graphics object.
        Dim sstwidth As Single = 0.2
        Dim sptn As Pen = New Pen(Color.Black, sstwidth)
        Dim sptbrash As New SolidBrush(Color.Green)
        Dim pointsize As Integer = 10
        Dim sfont As New Font("ＭＳ Ｐ明朝", pointsize, FontStyle.Regular)
        Dim bold As Integer = 0
        Dim italic As Integer = 0
        Dim underline As Integer = 0

        ' lm and tm are then passed unchanged to every drawing call in Hyoujidatatoku.
        CsmDocument1.kihonsettei(lm, tm, g) ' フォント、左上マージン、描画用データの準備

        CsmDocument1.setfont(sfont, pointsize, bold, italic, underline) ' フォントの設定

        Dim row As Single

        row = 0

        CsmDocument1.DefaultPageSettings.Landscape = True

        ' row is passed as 0.
        Call Hyoujidatatoku(row, lm, tm, sfont, sdrawformat, sptn, sptbrash, g)

        ' The format, pen, brush and font are created for each page, so they are disposed here
        ' after drawing.
        sdrawformat.Dispose()
        sptn.Dispose()
        sptbrash.Dispose()
        sfont.Dispose()  ' フォントの破棄
        g.Dispose()      ' グラフィックスの破棄

    End Sub

    ''' <summary>
    ''' Closes and disposes the form without changing any datateigi values.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click


        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub Dentukinyu_TextChanged(sender As Object, e As EventArgs) Handles dentukinyu.TextChanged

    End Sub
End Class
