' Prints one landscape page that lists each employee's base figures, followed by one column for
' each monthly pay file (months 6 to 12) and one for each bonus file (1 to 4). The Load handler
' loads the data that printing relies on. The print button opens a printer dialog and starts
' printing. The PrintPage handler reads each random-access file record by employee number and
' passes the drawing to itiranwaku, prnteigendata and prnteigengaku. Those helpers take their
' position from the shared row counter Gznyusen.tate and column counter Gznyusen.yoko, which
' PrintPage advances and resets around each file.
Imports System.Drawing.Printing

Public Class PrintForm

    ''' <summary>
    ''' Builds the whole table in one call and then sets HasMorePages to False, so every employee
    ''' row and all eleven data columns (seven months plus four bonus files) land on a single page.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage


        Dim fontsize As Int32
        Dim fname As String

        Dim g As Graphics = e.Graphics
        Dim strformat As New Drawing.StringFormat
        Dim lm, col As Single
        Dim P As New Pen(Color.Black, 0.2)
        Dim sbrush As New SolidBrush(Color.Green)
        Dim inpfont As Font
        fontsize = 8
        inpfont = New Font("ＭＳ Ｐ明朝", fontsize, FontStyle.Regular)
        Dim tm As Single

        'プリンターの設定
        CsmDocument1.kihonsettei(lm, tm, g)
        CsmDocument1.setfont(inpfont, fontsize, 0, 0, 0)
        CsmDocument1.DefaultPageSettings.Landscape = True


        col = 0


        ' Draws the empty grid and the fixed headings first (case 0); each column's date heading
        ' is drawn later, with col = 1.
        itiranwaku(col, lm, tm, inpfont, strformat, P, sbrush, g)

        Dim num, tuki, kaisu As Int32
        Dim shanamae As String
        Dim dummy As Int32

        ' From here on, any runtime error, such as a missing file or a failed FileGet, is skipped
        ' and the next statement runs, so a bad read prints whatever the record structure holds
        ' instead of stopping the print.
        On Error Resume Next
        num = 0
        shanamae = ""
        fname = datateigi.Fname + "\kyuteigenzei.kyu"
        ' Record length is the size of the teigendata structure, and the record number used below
        ' is the employee number, so employee n's data sits in record n.
        FileOpen(1, fname, OpenMode.Random, , , Len(Gznyusen.teigendata))
        datateigi.sentakushano = 0
        Gznyusen.tate = 0
        ' Rows follow the order of datateigi.namae from 1 to maxsha; tate counts from 1, so the
        ' first employee lands at y = 20 + 1*15 = 35, just below the header line at 32.
        For dummy = 1 To datateigi.kaidata.maxsha
            Gznyusen.tate = Gznyusen.tate + 1
            datateigi.kojindata.shano = datateigi.namae(dummy).shano
            datateigi.sentakushano = datateigi.namae(dummy).shano
            datateigi.kojindata.shanamae = datateigi.namae(dummy).shanamae
            Gznyusen.Gzdatashoki(0)
            FileGet(1, Gznyusen.teigendata, datateigi.kojindata.shano)
            shanamae = Gznyusen.teigendata.shanamae
            num = Gznyusen.teigendata.genzeigaku
            prnteigendata(col, lm, tm, inpfont, strformat, P, sbrush, g)
        Next

        FileClose(1)


        ' yoko selects the column, starting at 0 for the first month file; tate restarts at 0 so
        ' each file's first employee prints on row 1 again.
        Gznyusen.yoko = 0
        Gznyusen.tate = 0

        col = 0
        datateigi.sentakushano = 0
        datateigi.dummytuki = 6
        ' dummytuki runs in step with tuki; Trim removes the leading space that Str gives positive
        ' numbers, so the first file is gztukikyuyogenzei.t6.
        For tuki = 6 To 12

            fname = datateigi.Fname + "\gztukikyuyogenzei.t" + Trim(Str(datateigi.dummytuki))

            FileOpen(2, fname, OpenMode.Random, , , Len(Gznyusen.teigengaku))

            For kaisu = 1 To datateigi.kaidata.maxsha
                Gznyusen.tate = Gznyusen.tate + 1
                datateigi.kojindata.shano = datateigi.namae(kaisu).shano
                datateigi.kojindata.shanamae = datateigi.namae(kaisu).shanamae
                Gznyusen.Gzdatashoki(1)
                FileGet(2, Gznyusen.teigengaku, datateigi.kojindata.shano)
                ' Only records with nyukakunin = 1 are printed; other employees leave this
                ' column's cells blank.
                If Gznyusen.teigengaku.nyukakunin = 1 Then
                    prnteigengaku(col, lm, tm, inpfont, strformat, P, sbrush, g)

                End If
            Next

            FileClose(2)
            col = 1

            ' The column's date heading is drawn after the loop, so it uses shikyuhi from the
            ' teigengaku record left by the last FileGet, and it must run before yoko is
            ' incremented below.
            itiranwaku(col, lm, tm, inpfont, strformat, P, sbrush, g)

            datateigi.dummytuki = datateigi.dummytuki + 1
            ' After the seven months yoko is 7, so the bonus columns continue at 7 to 10 instead
            ' of starting over.
            Gznyusen.yoko = Gznyusen.yoko + 1
            Gznyusen.tate = 0
        Next

        datateigi.dummytuki = 1
        For tuki = 1 To 4

            ' Same steps as the monthly loop, reading gzshouyogenzei.k1 to .k4; LTrim is enough
            ' because Str only adds a leading space.
            fname = datateigi.Fname + "\gzshouyogenzei.k" + LTrim(Str(datateigi.dummytuki))

            FileOpen(2, fname, OpenMode.Random, , , Len(Gznyusen.teigengaku))

            For kaisu = 1 To datateigi.kaidata.maxsha
                Gznyusen.tate = Gznyusen.tate + 1
                datateigi.kojindata.shano = datateigi.namae(kaisu).shano
                datateigi.kojindata.shanamae = datateigi.namae(kaisu).shanamae
                Gznyusen.Gzdatashoki(1)
                FileGet(2, Gznyusen.teigengaku, datateigi.kojindata.shano)
                If Gznyusen.teigengaku.nyukakunin = 1 Then
                    prnteigengaku(col, lm, tm, inpfont, strformat, P, sbrush, g)
                End If
            Next

            FileClose(2)

            col = 1
            itiranwaku(col, lm, tm, inpfont, strformat, P, sbrush, g)

            datateigi.dummytuki = datateigi.dummytuki + 1
            Gznyusen.yoko = Gznyusen.yoko + 1
            Gznyusen.tate = 0
        Next

        e.HasMorePages = False

        strformat.Dispose()
        P.Dispose()
        sbrush.Dispose()
        inpfont.Dispose()


    End Sub
    ''' <summary>
    ''' Draws the table frame. Row 0 draws the outer frame, the grid lines and the fixed headings;
    ''' row 1 draws the four-line heading of the column picked by Gznyusen.yoko; any other value
    ''' draws nothing.
    ''' </summary>
    Public Sub itiranwaku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)

        Dim shogo, hi As String
        Dim reidefault As Int32
        Dim syotime As String
        Dim dummy As Int32

        Dim cDoc As NorraNex.CsmDocument = CsmDocument1


        Select Case row
            Case 0
                'プリントできる枠ができる
                Call cDoc.hyouRectangle(15, 17, 290, 200, 0, reidefault, lm, tm, spen, sbrush, g)
                Call cDoc.hyouLine(15, 32, 290, 32, 0, reidefault, lm, tm, spen, sbrush, g)

                ' Ten horizontal separators 15 units apart, from y 47 to 182, matching the 15-unit
                ' row step used by prnteigendata and prnteigengaku.
                For dummy = 1 To 10
                    Call cDoc.hyouLine(15, 32 + dummy * 15, 290, 32 + dummy * 15, 0, reidefault, lm, tm, spen, sbrush, g)
                Next

                Call cDoc.hyouLine(40, 17, 40, 200, 0, reidefault, lm, tm, spen, sbrush, g)
                Call cDoc.hyouLine(55, 17, 55, 200, 0, reidefault, lm, tm, spen, sbrush, g)
                Call cDoc.hyouLine(77, 17, 77, 200, 0, reidefault, lm, tm, spen, sbrush, g)
                ' Data column lines start at x 77 and repeat every 18 units, the same step used
                ' for column headings (78 + yoko*18) and for amounts (93 + yoko*18).
                For dummy = 1 To 12
                    Call cDoc.hyouLine(77 + 18 * dummy, 17, 77 + 18 * dummy, 200, 0, reidefault, lm, tm, spen, sbrush, g)
                Next

                Call cDoc.setsuumoji(0, sdrawformat)

                Call cDoc.setfont(sfont, 10, 1, 0, 0)

                shogo = "商号:" + Trim(datateigi.kaidata.shogo)
                Call cDoc.hyoujitext(20, 13, shogo, 0, lm, tm, sfont, sdrawformat, 0, g)

                Call cDoc.setfont(sfont, 12, 1, 0, 0)

                Call cDoc.hyoujitext(120, 12, "  令和 " + datateigi.kaidata.nen + "年分  定額減税　一覧表  ", 0, lm, tm, sfont, sdrawformat, 0, g)

                Call cDoc.setfont(sfont, 8, 0, 0, 0)
                Call cDoc.hyoujitext(20, 22, "基準日在職者", 0, lm, tm, sfont, sdrawformat, 0, g)
                Call cDoc.hyoujitext(20, 27, "受給者の氏名", 0, lm, tm, sfont, sdrawformat, 0, g)
                Call cDoc.hyoujitext(40, 20, "同一生計配", 0, lm, tm, sfont, sdrawformat, 0, g)
                Call cDoc.hyoujitext(40, 25, "配偶者と", 0, lm, tm, sfont, sdrawformat, 0, g)
                Call cDoc.hyoujitext(40, 30, "扶養の数", 0, lm, tm, sfont, sdrawformat, 0, g)
                Call cDoc.hyoujitext(57, 20, "月次減税額", 0, lm, tm, sfont, sdrawformat, 0, g)
                Call cDoc.hyoujitext(57, 25, "本人と扶養等の", 0, lm, tm, sfont, sdrawformat, 0, g)
                Call cDoc.hyoujitext(57, 30, "数×30,000", 0, lm, tm, sfont, sdrawformat, 0, g)


            Case 1
                Call cDoc.setfont(sfont, 6, 0, 0, 0)


                Dim sdate As String
                Dim gg, tt, nn As String
                ' shikyuhi is read as three two-character parts: year, month and day. For example,
                ' "060625" becomes 令06年06月25日.
                sdate = Gznyusen.teigengaku.shikyuhi
                gg = "令"
                tt = Mid(sdate, 1, 2)
                nn = Mid(sdate, 3, 2)
                hi = Mid(sdate, 5, 2)

                syotime = gg + tt + "年" + nn + "月" + hi + "日"

                ' For yoko = 0 the heading starts at x 78, just right of the grid line at 77; for
                ' yoko = 10 it starts at 258.
                Call cDoc.hyoujitext(78 + Gznyusen.yoko * 18, 19, syotime, 0, lm, tm, sfont, sdrawformat, 0, g)

                Call cDoc.hyoujitext(78 + Gznyusen.yoko * 18, 22, "控除前の残額", 0, lm, tm, sfont, sdrawformat, 0, g)
                Call cDoc.hyoujitext(78 + Gznyusen.yoko * 18, 26, "控除した金額", 0, lm, tm, sfont, sdrawformat, 0, g)
                Call cDoc.hyoujitext(78 + Gznyusen.yoko * 18, 30, "控除後の残額", 0, lm, tm, sfont, sdrawformat, 0, g)
        End Select

    End Sub

    ''' <summary>
    ''' Prints the left-hand columns of one employee row: the number and name always, and the count
    ''' and reduction amount only when teigendata.nyukakunin = 1. The vertical position comes from
    ''' Gznyusen.tate; row is not read.
    ''' </summary>
    Private Sub prnteigendata(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)

        Dim reidefault As Int32
        Dim cDoc As NorraNex.CsmDocument = CsmDocument1


        ' The format object is shared, so each helper sets mode 0 before text and mode 1 before
        ' numbers rather than relying on the previous call.
        Call cDoc.setsuumoji(0, sdrawformat)


        Call cDoc.hyoujitext(17, 20 + Gznyusen.tate * 15, Str(datateigi.kojindata.shano), reidefault, lm, tm, sfont, sdrawformat, 0, g)
        Call cDoc.hyoujitext(22, 20 + Gznyusen.tate * 15, datateigi.kojindata.shanamae, reidefault, lm, tm, sfont, sdrawformat, 0, g)

        If Gznyusen.teigendata.nyukakunin = 1 Then
            Call cDoc.setsuumoji(1, sdrawformat)

            Call cDoc.hyoujinum(50, 20 + Gznyusen.tate * 15, Gznyusen.teigendata.kazu, reidefault, 12, lm, tm, sfont, sdrawformat, 0, g)
            Call cDoc.hyoujinum(75, 20 + Gznyusen.tate * 15, Gznyusen.teigendata.genzeigaku, reidefault, 12, lm, tm, sfont, sdrawformat, 0, g)
        End If

    End Sub

    ''' <summary>
    ''' Each click builds a fresh PrinterSettings, so the dialog starts from defaults. On OK the
    ''' choice and landscape orientation are copied to CsmDocument1, and Print raises PrintPage.
    ''' </summary>
    Private Sub insatukakunin1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles insatukakunin1.Click

        datateigi.sentakushano = 0
        Gznyusen.koujokai = 0


        PrintDialog1.PrinterSettings = New PrinterSettings
        Dim result As DialogResult = PrintDialog1.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            'プリントダイアログの設定をプリントドキュメントに渡す
            CsmDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            CsmDocument1.DefaultPageSettings.Landscape = True

            'PrintDocumentのプリンタ名に設定する
            CsmDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            CsmDocument1.Print()
        End If

        ' Focus moves to the exit button whether or not anything was printed.
        insatukakunin4.Focus()


    End Sub


    ''' <summary>
    ''' Draws one employee's three amounts for the current column, stacked 5 units apart: before
    ''' deduction, deducted and remaining. For example, yoko = 2 and tate = 3 put them at x 129 and
    ''' y 65, 70 and 75.
    ''' </summary>
    Private Sub prnteigengaku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)

        Dim reidefault As Int32
        Dim cDoc As NorraNex.CsmDocument = CsmDocument1


        If Gznyusen.teigengaku.nyukakunin = 1 Then
            Call cDoc.setsuumoji(1, sdrawformat)

            Call cDoc.hyoujinum(93 + Gznyusen.yoko * 18, 20 + Gznyusen.tate * 15, Gznyusen.teigengaku.maegenzeizan, reidefault, 12, lm, tm, sfont, sdrawformat, 0, g)
            Call cDoc.hyoujinum(93 + Gznyusen.yoko * 18, 25 + Gznyusen.tate * 15, Gznyusen.teigengaku.toukoujo, reidefault, 12, lm, tm, sfont, sdrawformat, 0, g)
            Call cDoc.hyoujinum(93 + Gznyusen.yoko * 18, 30 + Gznyusen.tate * 15, Gznyusen.teigengaku.touzanteigen, reidefault, 12, lm, tm, sfont, sdrawformat, 0, g)
        End If


    End Sub

    ''' <summary>
    ''' End stops the whole process at once, without raising the forms' closing events.
    ''' </summary>
    Private Sub insatukakunin4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles insatukakunin4.Click
        End
    End Sub

    ''' <summary>
    ''' The order matters: first the single-instance check, then window scaling, then the data loads
    ''' that PrintPage relies on for the folder, the employee list and count, and the year.
    ''' </summary>
    Private Sub frmprnteigen_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        '二重起動防止
        Dim AppName As String
        Dim AppChk() As Process
        AppName = Process.GetCurrentProcess.ProcessName
        AppChk = Process.GetProcessesByName(AppName)
        ' GetProcessesByName includes this process, so an upper bound above 0 means another copy
        ' with the same name is running, and this copy exits.
        If UBound(AppChk) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If

        ' Client size is taken both before and after maximizing so that kakudai receives both
        ' sizes.
        datateigi.maeheight = Me.ClientSize.Height
        datateigi.maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        datateigi.goheight = Me.ClientSize.Height
        datateigi.gowidth = Me.ClientSize.Width
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth
        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)


        datateigi.drvkakunin()

        Call nyusen.datanyusen(0)
        Call datateigi.kaidatanyusen(1)
        Call Gznyusen.gzdatanyusen(25)

        Label7.Text = "令和" + Str(datateigi.kaidata.nen) + "年"

    End Sub
End Class
