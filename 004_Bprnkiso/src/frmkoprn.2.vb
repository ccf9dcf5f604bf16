' Prints a landscape list of each employee's basic payroll data, ten employees per page, from a
' form that refuses to run as a second instance. Load sizes the form to the maximized window and
' calls setup routines. Button1 resets the shared counter sentakushano to 0 and starts the print
' job on CsmDocument1. For each page, the PrintPage handler draws the frame and headings with
' Hyoujiwaku. It then repeatedly advances sentakushano, calls Namaenyusen(2) and lets Hyoujidata
' print the fields of kojindata into the next row, stopping once sentakushano reaches
' kaidata.maxsha.
Option Strict On

Public Class Frmkoprn
    Private Sub Frmkoprn_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' GetProcessesByName includes this process, so an upper bound above 0 means at least two
        ' processes share this name; the new instance then closes, and End stops the program
        ' before any setup runs.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If

        ' The client size is read before maximizing and again after, so Kakudai receives both the
        ' original and the maximized dimensions; reading both after maximizing would pass equal
        ' sizes.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width

        Me.WindowState = FormWindowState.Maximized


        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width

        Me.Height = goheight
        Me.Width = gowidth

        Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)
        Drvkakunin()
        Kaidatanyusen(1)
        Namaenyusen(1)

    End Sub
   
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.CsmDocument1.DefaultPageSettings.Landscape = True

        ' sentakushano counts the employees already printed and is advanced by the PrintPage
        ' handler; resetting it here makes every print job start from the first employee, even
        ' after an earlier job.
        sentakushano = 0
        PrintDialog1.Document = Me.CsmDocument1
        '印刷ダイアログを表示する
        If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            '印刷開始
            Me.CsmDocument1.Print()
        End If
        Button2.Focus()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Sub Printdata(ByVal a As Integer, ByVal g As Graphics)

    End Sub
    '枠と見出しを表示
    Private Sub Hyoujiwaku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, _
                              ByVal sbrush As SolidBrush, ByVal g As Graphics)
        Dim dmmy1, dmmy2 As Integer
        Dim i As Single
        With Me.CsmDocument1
            ' Positions are passed together with the margins lm and tm; the dmmy arguments are
            ' never assigned, so they go in as 0.
            .hyouRectangle(15, 10, 290, 200, dmmy1, dmmy2, lm, tm, spen, sbrush, g)     '外枠
            .hyouRectangle(20, 20, 280, 185, dmmy1, dmmy2, lm, tm, spen, sbrush, g)     '内枠
            ' Ten horizontal lines at y = 35, 50, ... 170 split the inner frame (y 20 to 185) into
            ' one heading band and ten data bands, each 15 high; Hyoujidata places row r between
            ' 20 + 15r and 35 + 15r.
            For i = 1 To 10
                .hyouLine(20, 20 + (i * 15), 280, 20 + (i * 15), dmmy1, dmmy2, lm, tm, spen, sbrush, g)  '横線
            Next i
    
            ' These are the column dividers; each heading below and each field in Hyoujidata
            ' starts just right of one of these x positions, so moving a line means moving the
            ' matching text in both methods.
            .hyouLine(28, 20, 28, 185, dmmy1, dmmy2, lm, tm, spen, sbrush, g)           '縦線1
            .hyouLine(37, 20, 37, 185, dmmy1, dmmy2, lm, tm, spen, sbrush, g)           '縦線2
            .hyouLine(74, 20, 74, 185, dmmy1, dmmy2, lm, tm, spen, sbrush, g)           '縦線3
            .hyouLine(99, 20, 99, 185, dmmy1, dmmy2, lm, tm, spen, sbrush, g)           '縦線4
            .hyouLine(117, 20, 117, 185, dmmy1, dmmy2, lm, tm, spen, sbrush, g)         '縦線5
            .hyouLine(193, 20, 193, 185, dmmy1, dmmy2, lm, tm, spen, sbrush, g)         '縦線6
            .hyouLine(214, 20, 214, 185, dmmy1, dmmy2, lm, tm, spen, sbrush, g)         '縦線7
            .hyouLine(232, 20, 232, 185, dmmy1, dmmy2, lm, tm, spen, sbrush, g)         '縦線8
            .hyouLine(255, 20, 255, 185, dmmy1, dmmy2, lm, tm, spen, sbrush, g)         '縦線9
            '自社情報
            '・自社情報などの印刷
            .hyoujitext(30, 190, "商号：" & kaidata.shogo, dmmy1, _
                             lm, tm, sfont, sdrawformat, 0, g)          '商号の印刷

            ' The title uses size 10; the headings then drop to 8 for the two-line employee code
            ' label and to 9 for the rest.
            .setfont(sfont, 10, 0, 0, 0)
            .hyoujitext(100, 12, "　平成 " & kaidata.nen & " 年 給料基礎データの一覧表　", dmmy1, _
                             lm, tm, sfont, sdrawformat, 0, g)      
            '項目名を印刷
            .setfont(sfont, 8, 0, 0, 0)

            ' Each column has an upper label at y 23 and a lower one at y 28, matching the upper
            ' and lower lines that Hyoujidata prints inside each row band.
            .hyoujitext(21, 23, "社員", dmmy1, _
                             lm, tm, sfont, sdrawformat, 0, g)        
            .hyoujitext(21, 28, "コード", dmmy1, _
                              lm, tm, sfont, sdrawformat, 0, g)       
            .setfont(sfont, 9, 0, 0, 0)
            .hyoujitext(29, 25, "部門", dmmy1, _
                               lm, tm, sfont, sdrawformat, 0, g)          
            .hyoujitext(43, 23, "フリガナ", dmmy1, _
                               lm, tm, sfont, sdrawformat, 0, g)      
            .hyoujitext(43, 28, "氏名", dmmy1, _
                               lm, tm, sfont, sdrawformat, 0, g)          
            .hyoujitext(78, 23, "生年月日", dmmy1, _
                               lm, tm, sfont, sdrawformat, 0, g)         
            .hyoujitext(78, 28, "役職", dmmy1, _
                               lm, tm, sfont, sdrawformat, 0, g)          
            .hyoujitext(102, 23, "郵便番号", dmmy1, _
                               lm, tm, sfont, sdrawformat, 0, g)         
            .hyoujitext(102, 28, "性別", dmmy1, _
                               lm, tm, sfont, sdrawformat, 0, g)          
            .hyoujitext(130, 25, "住所", dmmy1, _
                               lm, tm, sfont, sdrawformat, 0, g)        
            .hyoujitext(196, 23, "給料区分", dmmy1, _
                               lm, tm, sfont, sdrawformat, 0, g)         
            .hyoujitext(196, 28, "税区分", dmmy1, _
                               lm, tm, sfont, sdrawformat, 0, g)         
            .hyoujitext(217, 23, "社保区分", dmmy1, _
                               lm, tm, sfont, sdrawformat, 0, g)         
            .hyoujitext(217, 28, "雇用区分", dmmy1, _
                               lm, tm, sfont, sdrawformat, 0, g)          
            .hyoujitext(236, 23, "入社年月日", dmmy1, _
                               lm, tm, sfont, sdrawformat, 0, g)         
            .hyoujitext(236, 28, "退職年月日", dmmy1, _
                               lm, tm, sfont, sdrawformat, 0, g)         
            .hyoujitext(262, 23, "給料科目", dmmy1, _
                               lm, tm, sfont, sdrawformat, 0, g)          
            .hyoujitext(262, 28, "電話番号", dmmy1, _
                               lm, tm, sfont, sdrawformat, 0, g)          
        End With
    End Sub

    '給料データの印字
    Private Sub Hyoujidata(ByVal row As Single, ByVal lm As Single, ByVal tm As Single _
                           , ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)
        Dim dmmy1 As Integer
        Dim dmmy2 As Long
        Dim dmmy3 As String
        dmmy1 = 0        '印刷位置は文字の中央
        With Me.CsmDocument1
            .setfont(sfont, 9, 0, 0, 0)
            'データの印刷

             '社員コード
            dmmy2 = kojindata.shacode
            ' row runs from 1 to 10, so the offset row * 15 puts each record in its own band; for
            ' row 1 the code is printed at y 40 and the two-line fields at 38 and 43.
            .hyoujinum(23, 25 + (row * 15), dmmy2, dmmy1, 3, _
                       lm, tm, sfont, sdrawformat, 0, g)
            '部門
            dmmy2 = kojindata.shakubun
            .hyoujinum(33, 25 + (row * 15), dmmy2, dmmy1, 3, _
                       lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(40, 23 + (row * 15), kojindata.shahuri, dmmy1, _
                    lm, tm, sfont, sdrawformat, 0, g)                  'カナ名前
            .hyoujitext(40, 28 + (row * 15), kojindata.shanamae, dmmy1, _
                    lm, tm, sfont, sdrawformat, 0, g)                  '名前
            ' shaseinen is read as six characters (era year, month, day), and shaseigen picks the
            ' era letter; for example, code 3 with "450312" prints "S.45.03.12". Codes other than
            ' 1 to 4 print nothing.
            Select Case kojindata.shaseigen
                Case 1
                    dmmy3 = "M." & Mid(kojindata.shaseinen, 1, 2) & "." & Mid(kojindata.shaseinen, 3, 2) & "." & Mid(kojindata.shaseinen, 5, 2)
                Case 2
                    dmmy3 = "T." & Mid(kojindata.shaseinen, 1, 2) & "." & Mid(kojindata.shaseinen, 3, 2) & "." & Mid(kojindata.shaseinen, 5, 2)
                Case 3
                    dmmy3 = "S." & Mid(kojindata.shaseinen, 1, 2) & "." & Mid(kojindata.shaseinen, 3, 2) & "." & Mid(kojindata.shaseinen, 5, 2)
                Case 4
                    dmmy3 = "H." & Mid(kojindata.shaseinen, 1, 2) & "." & Mid(kojindata.shaseinen, 3, 2) & "." & Mid(kojindata.shaseinen, 5, 2)
                Case Else
                    dmmy3 = ""
            End Select
            .hyoujitext(77, 23 + (row * 15), dmmy3, dmmy1, _
                   lm, tm, sfont, sdrawformat, 0, g)                   '生年月日

            ' The numeric codes for post, pay type, tax column, social insurance and employment
            ' insurance are turned into labels the same way; any unlisted code prints as an empty
            ' string rather than as the number.
            Select Case kojindata.shayaku
                Case 1
                    dmmy3 = "代表取締役"
                Case 2
                    dmmy3 = "取締役"
                Case 3
                    dmmy3 = "監査役"
                Case 4
                    dmmy3 = "社員"
                Case 5
                    dmmy3 = "アルバイト"
                Case 6
                    dmmy3 = "パート"
                Case Else
                    dmmy3 = ""
            End Select
            .hyoujitext(77, 28 + (row * 15), dmmy3, dmmy1, _
                  lm, tm, sfont, sdrawformat, 0, g)                    '役職

            ' Val reads only leading digits, so the postal code is printed only when its first
            ' three characters give 1 or more; a blank value or one starting "000" prints nothing.
            If Val(Mid(kojindata.shayuu, 1, 3)) >= 1 Then
                .hyoujitext(102, 23 + (row * 15), kojindata.shayuu, dmmy1, _
                                        lm, tm, sfont, sdrawformat, 0, g)                  '郵便番号
            End If

            Select Case kojindata.shaseibetu
                Case 1
                    dmmy3 = "男性"
                Case 2
                    dmmy3 = "女性"
                Case Else
                    dmmy3 = ""
            End Select
            .hyoujitext(103, 28 + (row * 15), dmmy3, dmmy1, _
                       lm, tm, sfont, sdrawformat, 0, g)                   '性別

            .hyoujitext(120, 23 + (row * 15), kojindata.shatokoro1, dmmy1, _
                        lm, tm, sfont, sdrawformat, 0, g)                  '住所
            .hyoujitext(120, 28 + (row * 15), kojindata.shatokoro2, dmmy1, _
                        lm, tm, sfont, sdrawformat, 0, g)                  '住所
            Select Case kojindata.shakyuku
                Case 1
                    dmmy3 = "月給"
                Case 2
                    dmmy3 = "日給"
                Case 3
                    dmmy3 = "時給"
                Case Else
                    dmmy3 = ""
            End Select
            .hyoujitext(198, 23 + (row * 15), dmmy3, dmmy1, _
                       lm, tm, sfont, sdrawformat, 0, g)                   '給料区分
            Select Case kojindata.shazeiku
                Case 1
                    dmmy3 = "甲欄"
                Case 2
                    dmmy3 = "乙欄"
                Case Else
                    dmmy3 = ""
            End Select
            .hyoujitext(198, 28 + (row * 15), dmmy3, dmmy1, _
                      lm, tm, sfont, sdrawformat, 0, g)                    '税区分
            Select Case kojindata.shashahoku
                Case 1
                    dmmy3 = "適用"
                Case 2
                    dmmy3 = "なし"
                Case Else
                    dmmy3 = ""
            End Select
            .hyoujitext(218, 23 + (row * 15), dmmy3, dmmy1, _
                     lm, tm, sfont, sdrawformat, 0, g)                   '社保区分
            Select Case kojindata.shakoyouku
                Case 1
                    dmmy3 = "適用"
                Case 2
                    dmmy3 = "なし"
                Case Else
                    dmmy3 = ""
            End Select
            .hyoujitext(218, 28 + (row * 15), dmmy3, dmmy1, _
                     lm, tm, sfont, sdrawformat, 0, g)                   '雇用区分
            ' The day part (characters 5 and 6) must be at least 1, so a blank or all-zero date
            ' such as "000000" leaves the hire date empty; here era codes 1 to 5 are accepted.
            If Val(Mid(kojindata.shanyusha, 5, 2)) >= 1 Then
                Select Case kojindata.shanyugen
                    Case 1
                        dmmy3 = "M." & Mid(kojindata.shanyusha, 1, 2) & "." & Mid(kojindata.shanyusha, 3, 2) & "." & Mid(kojindata.shanyusha, 5, 2)
                    Case 2
                        dmmy3 = "T." & Mid(kojindata.shanyusha, 1, 2) & "." & Mid(kojindata.shanyusha, 3, 2) & "." & Mid(kojindata.shanyusha, 5, 2)
                    Case 3
                        dmmy3 = "S." & Mid(kojindata.shanyusha, 1, 2) & "." & Mid(kojindata.shanyusha, 3, 2) & "." & Mid(kojindata.shanyusha, 5, 2)

                    Case 4
                        dmmy3 = "H." & Mid(kojindata.shanyusha, 1, 2) & "." & Mid(kojindata.shanyusha, 3, 2) & "." & Mid(kojindata.shanyusha, 5, 2)
                    Case 5
                        dmmy3 = "R." & Mid(kojindata.shanyusha, 1, 2) & "." & Mid(kojindata.shanyusha, 3, 2) & "." & Mid(kojindata.shanyusha, 5, 2)
                    Case Else
                        dmmy3 = ""
                End Select
            Else
                dmmy3 = ""
            End If
            .hyoujitext(234, 23 + (row * 15), dmmy3, dmmy1, _
                        lm, tm, sfont, sdrawformat, 0, g)                   '雇入年月日
            ' The retirement date follows the same rule as the hire date: a missing or zero day
            ' leaves the column blank.
            If Val(Mid(kojindata.shataisha, 5, 2)) >= 1 Then

                Select Case kojindata.shataigen
                    Case 1
                        dmmy3 = "M." & Mid(kojindata.shataisha, 1, 2) & "." & Mid(kojindata.shataisha, 3, 2) & "." & Mid(kojindata.shataisha, 5, 2)
                    Case 2
                        dmmy3 = "T." & Mid(kojindata.shataisha, 1, 2) & "." & Mid(kojindata.shataisha, 3, 2) & "." & Mid(kojindata.shataisha, 5, 2)
                    Case 3
                        dmmy3 = "S." & Mid(kojindata.shataisha, 1, 2) & "." & Mid(kojindata.shataisha, 3, 2) & "." & Mid(kojindata.shataisha, 5, 2)
                    Case 4
                        dmmy3 = "H." & Mid(kojindata.shataisha, 1, 2) & "." & Mid(kojindata.shataisha, 3, 2) & "." & Mid(kojindata.shataisha, 5, 2)
                    Case 5
                        dmmy3 = "R." & Mid(kojindata.shataisha, 1, 2) & "." & Mid(kojindata.shataisha, 3, 2) & "." & Mid(kojindata.shataisha, 5, 2)
                    Case Else
                        dmmy3 = ""

                End Select
            Else
                dmmy3 = ""
            End If

            .hyoujitext(234, 28 + (row * 15), dmmy3, dmmy1, _
                        lm, tm, sfont, sdrawformat, 0, g)                   '退職年月日
            .hyoujitext(258, 23 + (row * 15), kojindata.kkamokumei, dmmy1, _
                        lm, tm, sfont, sdrawformat, 0, g)                   '給料科目
            ' Val on the trimmed number stops at the first non-digit, so "03-1234-5678" gives 3
            ' and is printed, while a blank number gives 0 and is skipped.
            If Val(Trim(kojindata.shadenwa)) >= 1 Then
                .hyoujitext(258, 28 + (row * 15), kojindata.shadenwa, dmmy1, _
                            lm, tm, sfont, sdrawformat, 0, g)                   '電話番号
            End If
        End With
    End Sub

    '印刷のイベント
    Private Sub CsmDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage
        ' This handler runs once per page; the drawing objects are created afresh on each call and
        ' disposed at the end, so only sentakushano carries over from one page to the next.
        Dim g As Graphics = e.Graphics
        Dim loopcount As Integer = 0        'ループカウント
        Dim lm As Single            '左マージン
        Dim tm As Single            '上マージン
        Dim sdrawformat As New StringFormat  '文字列描画時の書式設定
        Dim spen As New Pen(Color.Black, 0)          '枠線を描画の時に使うペン
        Dim sbrush As New SolidBrush(Color.Green)    '文字列描画などで使うブラシ
        Dim font_height As Integer = 10
        Dim sfont As New Font("ＭＳ Ｐ明朝", font_height, FontStyle.Regular)
        Dim dmmy1 As Integer = 0
        Dim dmmy2 As Integer = 0
        Dim dmmy3 As Integer = 0
        ' kihonsettei receives lm, tm and the page Graphics before any drawing; lm and tm are then
        ' handed to every drawing call.
        Me.CsmDocument1.kihonsettei(lm, tm, g)
        Me.CsmDocument1.setfont(sfont, font_height, dmmy1, dmmy2, dmmy3)
        Me.CsmDocument1.DefaultPageSettings.Landscape = True
        Hyoujiwaku(loopcount, lm, tm, sfont, sdrawformat, spen, sbrush, g)

        ' The loop prints up to ten employees per page; with maxsha 23, page 1 takes employees 1
        ' to 10, page 2 takes 11 to 20 and page 3 takes 21 to 23.
        Do While sentakushano < kaidata.maxsha AndAlso loopcount < 10
            sentakushano = sentakushano + 1
            ' The counter is advanced first, then Namaenyusen(2) is called, and Hyoujidata prints
            ' whatever kojindata holds at that point.
            Namaenyusen(2)
            ' loopcount is raised before drawing, so the first record lands in row 1; row 0 would
            ' overlap the heading band.
            loopcount = loopcount + 1
            Hyoujidata(loopcount, lm, tm, sfont, sdrawformat, g)
        Loop
        ' Reaching the last employee ends the job, even when it falls exactly on the tenth row;
        ' with maxsha 0 the loop never runs and a single page with only the frame is printed.
        ' Otherwise a full page of ten requests another page.
        If sentakushano = kaidata.maxsha Then
            e.HasMorePages = False
        Else
            If loopcount = 10 Then
                loopcount = 0
                e.HasMorePages = True
            End If
        End If
        sdrawformat.Dispose()
        spen.Dispose()
        sbrush.Dispose()
        sfont.Dispose()
        g.Dispose()

    End Sub

End Class
