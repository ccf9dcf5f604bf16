' Prints a landscape table of employee base pay records, ten to a page, from data held in kaidata
' and kojindata. On load the form quits if another process with the same name is already running,
' maximizes itself, and calls datateigi and namaefile routines before any printing. Button1 resets
' the shared record counter sentakushano and starts CsmDocument1 printing through the print
' dialog. For each page, the PrintPage handler draws the frame and headings with hyoujiwaku. It
' then keeps advancing sentakushano, calling namaefile.namaenyusen(2) and drawing one row with
' hyoujidata, until the page is full or the last record is reached.
Imports System.Drawing.Printing

Public Class frmkoprn
    '個人データ印刷

    Private Sub frmkoprn_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '二重起動の防止
        Dim pName As String = Process.GetCurrentProcess.ProcessName
        Dim ps() As System.Diagnostics.Process = Process.GetProcessesByName(pName)
        ' GetProcessesByName includes this process, so an upper bound above 0 means at least two
        ' processes share the name, and End stops this second one before anything is loaded.
        If UBound(ps) > 0 Then
            Me.Close() '終了
            Me.Dispose() '破棄
            End
        End If
        ' The client size is recorded before and after maximizing, and both pairs are passed to
        ' datateigi.kakudai with the form.
        datateigi.maeheight = Me.ClientSize.Height
        datateigi.maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        datateigi.goheight = Me.ClientSize.Height
        datateigi.gowidth = Me.ClientSize.Width
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth
        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)
        datateigi.drvkakunin()
        datateigi.kaidatanyusen(1)
        namaefile.namaenyusen(1)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CsmDocument1.DefaultPageSettings.Landscape = True   '横印刷 
        ' sentakushano carries over between PrintPage calls, so it must start at 0 for each print
        ' job. Otherwise a second print would begin at maxsha and output only an empty frame.
        sentakushano = 0
        PrintDialog1.Document = CsmDocument1
        'PrintDialogを表示する
        Dim dr As DialogResult = PrintDialog1.ShowDialog()
        '戻り値がOKの時は、印刷する
        If dr = Windows.Forms.DialogResult.OK Then
            CsmDocument1.Print()
        End If
        ' Focus moves to the close button whether the dialog was accepted or cancelled.
        Button2.Focus()
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        '終了
        Me.Close() '終了
        Me.Dispose() '破棄
    End Sub

    Public Sub printdata(ByVal a As Integer, ByVal g As Graphics)

    End Sub

    ''' <summary>
    ''' Draws the page skeleton in the coordinate space used by hyouLine and hyouRectangle: an outer
    ''' box, an inner table from 20,20 to 280,185, ten horizontal rules and nine column dividers,
    ''' then the firm name, title and two-line column headings. Each heading's x sits a few units
    ''' right of its divider, and hyoujidata places its values to match.
    ''' </summary>
    Private Sub hyoujiwaku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)
        '表示枠
        With CsmDocument1
            Dim x, y As Single
            Dim pc As Integer
            Dim bc As Integer
            .hyouRectangle(15, 10, 290, 200, pc, bc, lm, tm, spen, sbrush, g)
            .hyouRectangle(20, 20, 280, 185, pc, bc, lm, tm, spen, sbrush, g)
            ' Rules fall at y = 20 + x*15, so x = 1 gives 35 and x = 10 gives 170. The header band
            ' is 20 to 35, and data row r fills 20+15r to 35+15r, so row 10 ends on the table's
            ' bottom edge at 185.
            For x = 1 To 10
                .hyouLine(20, 20 + x * 15, 280, 20 + x * 15, pc, bc, lm, tm, spen, sbrush, g)
            Next
            '縦線
            .hyouLine(28, 20, 28, 185, pc, bc, lm, tm, spen, sbrush, g)   '部門
            .hyouLine(37, 20, 37, 185, pc, bc, lm, tm, spen, sbrush, g)   '氏名
            .hyouLine(74, 20, 74, 185, pc, bc, lm, tm, spen, sbrush, g)   '生年月日
            .hyouLine(99, 20, 99, 185, pc, bc, lm, tm, spen, sbrush, g)   '郵便番号
            .hyouLine(117, 20, 117, 185, pc, bc, lm, tm, spen, sbrush, g)   '住所
            .hyouLine(193, 20, 193, 185, pc, bc, lm, tm, spen, sbrush, g)   '給料区分
            .hyouLine(214, 20, 214, 185, pc, bc, lm, tm, spen, sbrush, g)   '社保区分
            .hyouLine(232, 20, 232, 185, pc, bc, lm, tm, spen, sbrush, g)   '入社年月日
            .hyouLine(255, 20, 255, 185, pc, bc, lm, tm, spen, sbrush, g)   '勘定科目
            '商号の表示
            .hyoujitext(30, 190, "商号：" + kaidata.shogo, pc, lm, tm, sfont, sdrawformat, 0, g)
            ' The firm name above is drawn in whatever font PrintPage last set. From here the
            ' title uses size 10, the two-line employee code label size 8, and all other headings
            ' size 9.
            .setfont(sfont, 10, 0, 0, 0)
            .hyoujitext(100, 12, ChrW(&H3000) + "平成 " + kaidata.nen + " 年 給料基礎データの一覧表" + ChrW(&H3000), pc, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 8, 0, 0, 0)
            .hyoujitext(21, 23, "社員", pc, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(21, 28, "コード", pc, lm, tm, sfont, sdrawformat, 0, g)
            .setfont(sfont, 9, 0, 0, 0)
            .hyoujitext(29, 25, "部門", pc, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(43, 23, "フリガナ", pc, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(43, 28, "氏名", pc, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(78, 23, "生年月日", pc, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(78, 28, "役職", pc, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(102, 23, "郵便番号", pc, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(102, 28, "性別", pc, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(130, 25, "住所", pc, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(196, 23, "給料区分", pc, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(196, 28, "税区分", pc, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(217, 23, "社保区分", pc, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(217, 28, "雇用区分", pc, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(236, 23, "入社年月日", pc, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(236, 28, "退職年月日", pc, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(262, 23, "給料科目", pc, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(262, 28, "電話番号", pc, lm, tm, sfont, sdrawformat, 0, g)
        End With
    End Sub

    ''' <summary>
    ''' Draws one employee's record inside band row, which runs 1 to 10. The first text line is at y
    ''' = 23 + row*15 and the second at 28 + row*15, and the two numeric codes sit between them at
    ''' 25 + row*15. For example, row 1 gives 38, 43 and 40. The coded fields are turned into labels
    ''' by Select Case, and any unlisted code prints as an empty string.
    ''' </summary>
    Private Sub hyoujidata(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)
        '印刷データ
        Dim i As Integer = 0
        Dim moji As String
        With CsmDocument1
            .setfont(sfont, 9, 0, 0, 0)
            .hyoujinum(23, 25 + row * 15, kojindata.shacode, i, 3, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(33, 25 + row * 15, kojindata.shakubun, i, 3, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(40, 23 + row * 15, kojindata.shahuri, i, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(40, 28 + row * 15, kojindata.shanamae, i, lm, tm, sfont, sdrawformat, 0, g)
            ' shaseinen is read as three two-digit pieces prefixed by an era letter chosen from
            ' shaseigen. For example, code 3 with "580312" gives "S.58.03.12". Codes other than 1
            ' to 4 print nothing.
            Select Case kojindata.shaseigen
                Case 1
                    moji = "M." + Mid(kojindata.shaseinen, 1, 2) + "." + Mid(kojindata.shaseinen, 3, 2) + "." + Mid(kojindata.shaseinen, 5, 2)
                Case 2
                    moji = "T." + Mid(kojindata.shaseinen, 1, 2) + "." + Mid(kojindata.shaseinen, 3, 2) + "." + Mid(kojindata.shaseinen, 5, 2)
                Case 3
                    moji = "S." + Mid(kojindata.shaseinen, 1, 2) + "." + Mid(kojindata.shaseinen, 3, 2) + "." + Mid(kojindata.shaseinen, 5, 2)
                Case 4
                    moji = "H." + Mid(kojindata.shaseinen, 1, 2) + "." + Mid(kojindata.shaseinen, 3, 2) + "." + Mid(kojindata.shaseinen, 5, 2)
                Case Else
                    moji = ""
            End Select
            .hyoujitext(77, 23 + row * 15, moji, i, lm, tm, sfont, sdrawformat, 0, g)
            Select Case kojindata.shayaku
                Case 1
                    moji = "代表取締役"
                Case 2
                    moji = "取締役"
                Case 3
                    moji = "監査役"
                Case 4
                    moji = "社員"
                Case 5
                    moji = "アルバイト"
                Case 6
                    moji = "パート"
                Case Else
                    moji = ""
            End Select
            .hyoujitext(77, 28 + row * 15, moji, i, lm, tm, sfont, sdrawformat, 0, g)
            ' The postal code prints only when its first three characters have a numeric value of
            ' at least 1, so a blank or all-zero code leaves the cell empty.
            If Val(Mid(kojindata.shayuu, 1, 3)) >= 1 Then
                .hyoujitext(102, 23 + row * 15, kojindata.shayuu, i, lm, tm, sfont, sdrawformat, 0, g)
            End If
            Select Case kojindata.shaseibetu
                Case 1
                    moji = "男性"
                Case 2
                    moji = "女性"
                Case Else
                    moji = ""
            End Select
            .hyoujitext(103, 28 + row * 15, moji, i, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(120, 23 + row * 15, kojindata.shatokoro1, i, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(120, 28 + row * 15, kojindata.shatokoro2, i, lm, tm, sfont, sdrawformat, 0, g)
            Select Case kojindata.shakyuku
                Case 1
                    moji = "月給"
                Case 2
                    moji = "日給"
                Case 3
                    moji = "時給"
                Case Else
                    moji = ""
            End Select
            .hyoujitext(198, 23 + row * 15, moji, i, lm, tm, sfont, sdrawformat, 0, g)
            Select Case kojindata.shazeiku
                Case 1
                    moji = "甲欄"
                Case 2
                    moji = "乙欄"
                Case Else
                    moji = ""
            End Select
            .hyoujitext(198, 28 + row * 15, moji, i, lm, tm, sfont, sdrawformat, 0, g)
            Select Case kojindata.shashahoku
                Case 1
                    moji = "適用"
                Case 2
                    moji = "なし"
                Case Else
                    moji = ""
            End Select
            .hyoujitext(218, 23 + row * 15, moji, i, lm, tm, sfont, sdrawformat, 0, g)
            Select Case kojindata.shakoyouku
                Case 1
                    moji = "適用"
                Case 2
                    moji = "なし"
                Case Else
                    moji = ""
            End Select
            .hyoujitext(218, 28 + row * 15, moji, i, lm, tm, sfont, sdrawformat, 0, g)
            ' The hire date prints only when its day digits (characters 5 and 6) are at least 1.
            ' This means a blank or zero-filled date shows nothing. For dates that pass this
            ' check, era codes 1 to 5 are accepted.
            If Val(Mid(kojindata.shanyusha, 5, 2)) >= 1 Then
                Select Case kojindata.shanyugen
                    Case 1
                        moji = "M." + Mid(kojindata.shanyusha, 1, 2) + "." + Mid(kojindata.shanyusha, 3, 2) + "." + Mid(kojindata.shanyusha, 5, 2)
                    Case 2
                        moji = "T." + Mid(kojindata.shanyusha, 1, 2) + "." + Mid(kojindata.shanyusha, 3, 2) + "." + Mid(kojindata.shanyusha, 5, 2)
                    Case 3
                        moji = "S." + Mid(kojindata.shanyusha, 1, 2) + "." + Mid(kojindata.shanyusha, 3, 2) + "." + Mid(kojindata.shanyusha, 5, 2)
                    Case 4
                        moji = "H." + Mid(kojindata.shanyusha, 1, 2) + "." + Mid(kojindata.shanyusha, 3, 2) + "." + Mid(kojindata.shanyusha, 5, 2)
                    Case 5
                        moji = "R." + Mid(kojindata.shanyusha, 1, 2) + "." + Mid(kojindata.shanyusha, 3, 2) + "." + Mid(kojindata.shanyusha, 5, 2)
                    Case Else
                        moji = ""
                End Select
            Else
                moji = ""
            End If
            .hyoujitext(234, 23 + row * 15, moji, i, lm, tm, sfont, sdrawformat, 0, g)
            ' The leaving date follows the same rule as the hire date, so employees still on
            ' staff, with no day digits, get a blank cell.
            If Val(Mid(kojindata.shataisha, 5, 2)) >= 1 Then
                Select Case kojindata.shataigen
                    Case 1
                        moji = "M." + Mid(kojindata.shataisha, 1, 2) + "." + Mid(kojindata.shataisha, 3, 2) + "." + Mid(kojindata.shataisha, 5, 2)
                    Case 2
                        moji = "T." + Mid(kojindata.shataisha, 1, 2) + "." + Mid(kojindata.shataisha, 3, 2) + "." + Mid(kojindata.shataisha, 5, 2)
                    Case 3
                        moji = "S." + Mid(kojindata.shataisha, 1, 2) + "." + Mid(kojindata.shataisha, 3, 2) + "." + Mid(kojindata.shataisha, 5, 2)
                    Case 4
                        moji = "H." + Mid(kojindata.shataisha, 1, 2) + "." + Mid(kojindata.shataisha, 3, 2) + "." + Mid(kojindata.shataisha, 5, 2)
                    Case 5
                        moji = "R." + Mid(kojindata.shataisha, 1, 2) + "." + Mid(kojindata.shataisha, 3, 2) + "." + Mid(kojindata.shataisha, 5, 2)
                    Case Else
                        moji = ""
                End Select
            Else
                moji = ""
            End If
            .hyoujitext(234, 28 + row * 15, moji, i, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(258, 23 + row * 15, kojindata.kkamokumei, i, lm, tm, sfont, sdrawformat, 0, g)
            ' Val reads only leading digits, so "03-1234-5678" gives 3 and prints, while a blank
            ' or zero number is skipped.
            If Val(Trim(kojindata.shadenwa)) >= 1 Then
                .hyoujitext(258, 28 + row * 15, kojindata.shadenwa, i, lm, tm, sfont, sdrawformat, 0, g)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Runs once per printed page. Drawing objects are created fresh each time, and paging depends
    ''' only on sentakushano, which persists between calls, and the local row count.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles CsmDocument1.PrintPage
        ' PrintPage イベントが発生するたびに呼び出される
        'ここで印刷処理を行う
        Dim g As Graphics
        g = e.Graphics
        Dim lm As Single
        Dim tm As Single
        '表示位置の設定
        Dim row As Integer
        Dim sdrawformat As New StringFormat()
        Dim spen As Pen
        Dim weight As Single
        Dim sfont As Font
        Dim fontsize As Integer
        weight = 0.0
        spen = New Pen(Color.Black, weight)  '黒
        Dim sbrush As SolidBrush
        sbrush = New SolidBrush(Color.Green)     '緑塗りつぶし
        fontsize = 10
        sfont = New Font("ＭＳ Ｐ明朝", fontsize, FontStyle.Regular)
        row = 0
        'フォントの設定　その他
        CsmDocument1.kihonsettei(lm, tm, g)
        CsmDocument1.setfont(sfont, fontsize, 0, 0, 0)
        CsmDocument1.DefaultPageSettings.Landscape = True   '横印刷 
        ' The frame and headings are redrawn on every page, before any data rows.
        hyoujiwaku(row, lm, tm, sfont, sdrawformat, spen, sbrush, g)
        '印刷
        Do While sentakushano < kaidata.maxsha
            ' The counter is advanced before namaefile.namaenyusen(2) is called, so the first
            ' record drawn is number 1. Each pass moves down one band.
            sentakushano += 1
            namaefile.namaenyusen(2)
            row = row + 1
            hyoujidata(row, lm, tm, sfont, sdrawformat, g)
            ' The loop stops either after the last record or after ten rows, which is as many as
            ' the frame has bands.
            If sentakushano = kaidata.maxsha Then
                Exit Do
            End If
            If row = 10 Then
                Exit Do
            End If
        Loop
        ' With maxsha = 23, pages hold records 1 to 10 and 11 to 20, and the third page holds 21
        ' to 23 and ends the job. With maxsha = 0 the loop never runs, so a single page with only
        ' the frame is printed.
        If sentakushano = kaidata.maxsha Then
            e.HasMorePages = False
        ElseIf row = 10 Then
            row = 0
            e.HasMorePages = True
        End If
        ' The font, pen, brush and format are created anew for each page, so they are released at
        ' the end of each call.
        sdrawformat.Dispose()
        spen.Dispose()
        sbrush.Dispose()
        sfont.Dispose()
    End Sub

End Class
