' Prints each employee's year-end record as a slip, two slips to a landscape page, or writes the
' records as CSV, for a range of employees chosen on the form. A button sets the mode insatuflag
' (0 to 7) from its own name. Button4 previews CsmDocument1, whose PrintPage handler walks
' shainbangou from shano1 to shano2. For each employee it reads the record from nentyousei.kyu as
' file 8, or rebuilds it with Genhyounyusen, then draws it with Hyoujiwaku and Prnnentyoudata.
' Button3 does the same per-employee reading for modes 6 and 7 and writes file 5 through
' Csvkokuzeidata or Csvnentyoudata. Shared fields such as shainbangou, insatuflag and nentyoudata
' carry state between handlers and across pages.
Imports NorraNex
Imports System.Drawing.Printing
Partial Public Class Frmgensenhyou
    Inherits System.Windows.Forms.Form

    ' コンポーネント クラスを必要とします。

    Private Sub CsmDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage
        ' i counts the slips already placed on the current page: 0 means the left slot is free and
        ' 1 the right, and the page ends when i reaches 2.
        Dim i As Single
        Dim leftPos As Single
        Dim topPos As Single
        Dim kazeiHanteiFlag As Integer
        Dim lm As Single
        Dim tm As Single

        Dim g As Graphics = e.Graphics
        Dim sf As New StringFormat()
        Dim penWidth As Single = 0.25F
        Dim myPen As Pen = New Pen(Color.Black, penWidth)
        Dim myBrush As SolidBrush = New SolidBrush(Color.Green)
        Dim pointFontz As Integer = 10
        Dim myFont As Font = New Font("ＭＳ Ｐ明朝", pointFontz, FontStyle.Regular)
        ' lm and tm come out of the document's basic setup and are handed unchanged to every
        ' drawing call below.
        CsmDocument1.kihonsettei(lm, tm, g)
        CsmDocument1.setfont(myFont, pointFontz, 0, 0, 0)

        ' From here on, any failing statement in this handler is skipped and the next one runs,
        ' including the file reads and the drawing calls.
        On Error Resume Next
        ' The file is opened for random access with a record length equal to the size of
        ' nentyoudata, so FileGet can fetch an employee's record by using the employee number as
        ' the record number. It is opened on every page and closed again at the end of the
        ' handler.
        FileOpen(8, Fname & "\nentyousei.kyu", OpenMode.Random, , , Len(nentyoudata))

        With CsmDocument1
            i = 0
' Each pass through this label handles one employee, and control jumps back here until the page is
' full or the range is used up.
pagectr:
            ' Turns the list position shainbangou into an employee number through namae before the
            ' per-employee loading and reordering calls run.
            sentakushano = namae(shainbangou).shano

            Call Namaenyusen(2)


            '処理順によるデータの入れ換え
            If insatuflag = 2 Then
                ' Mode 2 writes fixed values into shataigen and shataisha and shows the latter on
                ' Label11, and this happens before Okikae runs.
                kojindata.shataigen = 5
                kojindata.shataisha = taitukihi
                Label11.Text = kojindata.shataisha
            End If
            Call Okikae()
            zeimuflag = 0
            ' The slot is chosen from i alone: the first slip on a page goes to the left at 0 and
            ' the second to the right at 148.5, both at 3 from the top.
            If i = 0 Then
                leftPos = 0
                topPos = 3
            Else
                leftPos = 148.5
                topPos = 3
            End If

            tekiyougyou = 0
            bikougyou = 0
            fuyougyou = 0
            nensyoufuyougyou = 0
            Select Case insatuflag
                Case 0
                    Call Datashoki(10)
                    ' The record number is kojindata.shano. When the read fails, the cleared
                    ' record from Datashoki(10) is kept, because errors are skipped.
                    FileGet(8, nentyoudata, kojindata.shano)
                    Label2.Text = nentyoudata.nentyouku
                    ' When nentyouku is not 1, the record is rebuilt by Genhyounyusen and kyukei
                    ' is taken from dummykyuyo.kazei, so later steps see that computed amount.
                    If (nentyoudata.nentyouku <> 1) Then
                        Call Genhyounyusen()
                        nentyoudata.kyukei = dummykyuyo.kazei
                    End If

                    sentakushano = kojindata.shano
                    Call Datanyusen(32) '店データ入力

                    Call Hyoujiwaku(leftPos, topPos, insatuflag, i, lm, tm, myFont, sf, myPen, myBrush, g)
                    Call Prnnentyoudata(leftPos, topPos, i, lm, tm, myFont, sf, myPen, myBrush, g)
                    i += 1


                Case 1 '税務署提出用
                    zeimuflag = 1

                    ' Cleared first, as in mode 0: an employee past the file's last record (added after
                    ' the year-end file was made) reads nothing under Mono, and the error is skipped.
                    Call Datashoki(10)
                    FileGet(8, nentyoudata, kojindata.shano)
                    If (nentyoudata.nentyouku <> 1) Then
                        Call Genhyounyusen()
                        nentyoudata.kyukei = dummykyuyo.kazei
                    End If
                    ' This is the print-or-skip test. When shayaku is 1, 2 or 3 the limit is
                    ' 1,500,000, and otherwise it is 5,000,000. For example, kyukei = 2,000,000
                    ' prints when shayaku is 1 but is skipped when shayaku is 0.
                    Select Case kojindata.shayaku
                        Case 1, 2, 3
                            If nentyoudata.kyukei > 1500000 Then
                                kazeiHanteiFlag = 1
                            Else
                                kazeiHanteiFlag = 0
                            End If
                        Case Else
                            If nentyoudata.kyukei > 5000000 Then
                                kazeiHanteiFlag = 1
                            Else
                                kazeiHanteiFlag = 0
                            End If
                    End Select
                    sentakushano = kojindata.shano
                    Call Datanyusen(32) '店データ入力
                    ' A skipped employee leaves i unchanged, so the next employee takes the same
                    ' slot and a page holds only slips that pass the test.
                    If kazeiHanteiFlag = 1 Then
                        zeimuflag = 1
                        Call Hyoujiwaku(leftPos, topPos, insatuflag, i, lm, tm, myFont, sf, myPen, myBrush, g)
                        Call Prnnentyoudata(leftPos, topPos, i, lm, tm, myFont, sf, myPen, myBrush, g)
                        i += 1
                    End If

                Case 2
                    ' Mode 2 reads nothing from file 8: nentyouku is set to 0 and the record is
                    ' always rebuilt by Genhyounyusen.
                    nentyoudata.nentyouku = 0
                    Call Genhyounyusen()
                    sentakushano = kojindata.shano
                    Call Datanyusen(32) '店データ入力
                    Call Hyoujiwaku(leftPos, topPos, insatuflag, i, lm, tm, myFont, sf, myPen, myBrush, g)
                    Call Prnnentyoudata(leftPos, topPos, i, lm, tm, myFont, sf, myPen, myBrush, g)
                    i += 1

                Case 3 '受給者・税務署
                    nentyoudata.nentyouku = 0
                    Call Datashoki(10)
                    FileGet(8, nentyoudata, kojindata.shano)
                    If (nentyoudata.nentyouku <> 1) Then
                        Call Genhyounyusen()
                        nentyoudata.kyukei = dummykyuyo.kazei
                    End If
                    sentakushano = kojindata.shano
                    Call Datanyusen(32) '店データ入力
                    Call Hyoujiwaku(leftPos, topPos, insatuflag, i, lm, tm, myFont, sf, myPen, myBrush, g)
                    Call Prnnentyoudata(leftPos, topPos, i, lm, tm, myFont, sf, myPen, myBrush, g)
                    i += 1
                    ' After the first copy is drawn on the left, the second copy moves to the
                    ' right slot with zeimuflag set to 1.
                    zeimuflag = 1
                    leftPos = 148.5
                    topPos = 3
                    Select Case kojindata.shayaku
                        Case 1, 2, 3
                            If nentyoudata.kyukei > 1500000 Then
                                kazeiHanteiFlag = 1
                            Else
                                kazeiHanteiFlag = 0
                            End If
                        Case Else
                            If nentyoudata.kyukei > 5000000 Then
                                kazeiHanteiFlag = 1
                            Else
                                kazeiHanteiFlag = 0
                            End If
                    End Select
                    If kazeiHanteiFlag = 1 Then
                        Call Hyoujiwaku(leftPos, topPos, insatuflag, i, lm, tm, myFont, sf, myPen, myBrush, g)
                        Call Prnnentyoudata(leftPos, topPos, i, lm, tm, myFont, sf, myPen, myBrush, g)
                    End If
                    ' i is advanced even when the second copy is skipped, so one employee fills
                    ' the whole page and the right half stays blank if the test fails.
                    i += 1
                ' Modes 4 and 5 draw the same employee twice, left then right, and always from the
                ' left slot, so each page carries exactly one employee.
                Case 4, 5 ' 市区町村提出用   普通徴収提出用
                    leftPos = 0
                    topPos = 3
                    zeimuflag = 1
                    nentyoudata.nentyouku = 0

                    Call Datashoki(10)
                    FileGet(8, nentyoudata, kojindata.shano)
                    If (nentyoudata.nentyouku <> 1) Then
                        Call Genhyounyusen()
                        nentyoudata.kyukei = dummykyuyo.kazei
                    End If
                    sentakushano = kojindata.shano
                    Call Datanyusen(32) '店データ入力
                    Call Hyoujiwaku(leftPos, topPos, insatuflag, i, lm, tm, myFont, sf, myPen, myBrush, g)
                    Call Prnnentyoudata(leftPos, topPos, i, lm, tm, myFont, sf, myPen, myBrush, g)
                    i += 1
                    leftPos = 148.5
                    topPos = 3
                    Call Hyoujiwaku(leftPos, topPos, insatuflag, i, lm, tm, myFont, sf, myPen, myBrush, g)
                    Call Prnnentyoudata(leftPos, topPos, i, lm, tm, myFont, sf, myPen, myBrush, g)
                    i += 1
            End Select
            ' For example, with shano1 = 1 and shano2 = 3 in mode 0: page one draws employee 1 on
            ' the left and employee 2 on the right, stops at i = 2, and steps on to 3 with more
            ' pages to come. Page two draws 3 and stops because the end of the range is reached.
            If i = 2 Or shainbangou >= shano2 Then
                GoTo pageend
            End If
            shainbangou = shainbangou + 1
            GoTo pagectr
        End With
pageend:

        ' At the end of the range, shainbangou goes back to shano1 so that a later print, such as
        ' the real print after a preview, starts again from the first employee.
        If shainbangou >= shano2 Then
            shainbangou = shano1
            e.HasMorePages = False
        Else
            ' The employee just drawn is done, so the next page starts one further on.
            shainbangou = shainbangou + 1
            e.HasMorePages = True
        End If

        FileClose(8)
        sf.Dispose()
        myPen.Dispose()
        myBrush.Dispose()
        myFont.Dispose()

    End Sub
    Private Sub Senbtn0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles senbtn4.Click, senbtn3.Click, senbtn2.Click, senbtn1.Click, senbtn0.Click, senbtn5.Click, senbtn7.Click, senbtn6.Click
        Dim nn As Double
        Dim nn1 As String

        ' The mode comes from the button's own name: "senbtn4" becomes "4", so insatuflag is 4.
        ' All eight buttons share this handler.
        nn1 = Trim(CType(sender, Button).Name.Replace("senbtn", ""))
        insatuflag = Val(nn1)
        senbtn0.BackColor = System.Drawing.Color.WhiteSmoke
        senbtn1.BackColor = System.Drawing.Color.WhiteSmoke
        senbtn2.BackColor = System.Drawing.Color.WhiteSmoke
        senbtn3.BackColor = System.Drawing.Color.WhiteSmoke
        senbtn4.BackColor = System.Drawing.Color.WhiteSmoke
        senbtn5.BackColor = System.Drawing.Color.WhiteSmoke
        senbtn6.BackColor = System.Drawing.Color.WhiteSmoke
        senbtn7.BackColor = System.Drawing.Color.WhiteSmoke
        ' Every button is first reset to WhiteSmoke, and then only the chosen one is highlighted.
        nn = Val(nn1)
        Select Case nn
            Case 0
                senbtn0.BackColor = System.Drawing.Color.Aquamarine
                Label2.Text = "受給者交付用"
                suutinyu0.Focus()


            Case 1
                senbtn1.BackColor = System.Drawing.Color.Aquamarine
                Label2.Text = "税務署提出用"
                suutinyu0.Focus()


            Case 2
                senbtn2.BackColor = System.Drawing.Color.Aquamarine
                Label2.Text = "中途退職者用"
                ' Only mode 2 shows Panel4 and sends focus to datanyu rather than to the range
                ' start box.
                Panel4.Visible = True
                datanyu.Focus()


            Case 3
                senbtn3.BackColor = System.Drawing.Color.Aquamarine
                Label2.Text = "受給者・税務署"
                suutinyu0.Focus()

            Case 4
                senbtn4.BackColor = System.Drawing.Color.Aquamarine
                Label2.Text = "市区町村提出用"
                suutinyu0.Focus()
            Case 5
                senbtn5.BackColor = System.Drawing.Color.Aquamarine
                Label2.Text = "普通徴収提出用"
                suutinyu0.Focus()
            Case 6
                senbtn6.BackColor = System.Drawing.Color.Aquamarine
                Label2.Text = "国税CSV"
                suutinyu0.Focus()
            Case 7
                senbtn7.BackColor = System.Drawing.Color.Aquamarine
                Label2.Text = "地方税CSV"
                suutinyu0.Focus()
        End Select
        ' Changing the mode clears the employee range and the name labels, so a range must be
        ' entered again for each mode.
        suutinyu0.Text = 0
        suutinyu1.Text = 0
        insatunamae0.Text = ""
        insatunamae1.Text = ""

    End Sub

    Private Sub Insatukaku3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles insatukaku3.Click
        Me.Close()
        Dispose()
    End Sub

    Private Sub Suutinyu1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu1.LostFocus
        ' A number outside 1 to kaidata.maxsha falls back to the start value, which narrows the
        ' range to a single employee. The chosen employee's name is then shown beside the box.
        shano2 = Val(suutinyu1.Value)
        If shano2 >= 1 And shano2 <= (kaidata.maxsha) Then

        Else
            shano2 = Val(suutinyu0.Value)
        End If
        insatunamae1.Text = namae(shano2).shanamae
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        senbtn0.Focus()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Mono's FileGet throws past the last record (Windows reads an empty record): such a read
        ' is skipped with the record cleared before it.
        On Error Resume Next
        Dim kazeiHanteiFlag As Integer
        ' The export always starts at the first employee of the range and goes through to shano2
        ' in one call, with no paging.
        shainbangou = shano1
        Dim filename As String = ""
        FileOpen(8, Fname & "\nentyousei.kyu", OpenMode.Random, , , Len(nentyoudata))

        ' Mode 6 writes to 国税.csv, and any other mode writes to 地方税.csv in the Fname folder.
        If insatuflag = 6 Then
            filename = Fname & "\国税.csv"


        Else
            filename = Fname & "\地方税.csv"


        End If

        ' File 5 is opened for output, so an existing CSV of the same name is replaced.
        FileOpen(5, filename, OpenMode.Output)

pagectr:
        sentakushano = namae(shainbangou).shano

        Call Namaenyusen(2)


        '処理順によるデータの入れ換え
        Call Okikae()


        Select Case insatuflag

            Case 6
                nentyoudata.nentyouku = 0
                ' In the export, unlike the print handler, the store data is loaded before the
                ' year-end record is read.
                sentakushano = kojindata.shano
                Call Datanyusen(32) '店データ入力
                Call Datashoki(10)
                FileGet(8, nentyoudata, kojindata.shano)
                If (nentyoudata.nentyouku <> 1) Then
                    Call Genhyounyusen()
                    nentyoudata.kyukei = dummykyuyo.kazei
                End If
                ' nyukakunin is cleared before Datanyusen(31) runs for this employee.
                zenshokudata.nyukakunin = 0
                Call Datanyusen(31)
                ' This uses the same limits as the print modes: 1,500,000 for shayaku 1, 2 or 3
                ' and 5,000,000 otherwise. Only employees above the limit reach Csvkokuzeidata.
                Select Case kojindata.shayaku
                    Case 1, 2, 3
                        If nentyoudata.kyukei > 1500000 Then
                            kazeiHanteiFlag = 1
                        Else
                            kazeiHanteiFlag = 0
                        End If
                    Case Else
                        If nentyoudata.kyukei > 5000000 Then
                            kazeiHanteiFlag = 1
                        Else
                            kazeiHanteiFlag = 0
                        End If
                End Select
            Case 7
                nentyoudata.nentyouku = 0
                sentakushano = kojindata.shano
                Call Datanyusen(32) '店データ入力
                Call Datashoki(10)
                FileGet(8, nentyoudata, kojindata.shano)
                If (nentyoudata.nentyouku <> 1) Then
                    Call Genhyounyusen()
                    nentyoudata.kyukei = dummykyuyo.kazei
                End If
                zenshokudata.nyukakunin = 0
                Call Datanyusen(31)
                ' Mode 7 writes a line for every employee in the range, with no limit test.
                kazeiHanteiFlag = 1
        End Select
        If kazeiHanteiFlag = 1 Then
            Select Case insatuflag
                Case 6
                    Call Csvkokuzeidata()
                Case 7
                    Call Csvnentyoudata()
            End Select
        End If

        ' The end check comes after the write, so shano2 itself is included.
        If shainbangou >= shano2 Then
            GoTo pageend
        End If
        shainbangou = shainbangou + 1
        GoTo pagectr

pageend:
        ' File 5 is closed before file 8, after the last employee of the range.
        FileClose(5)
        FileClose(8)

        insatukaku3.Focus()
    End Sub


    Private Sub Senbtn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles senbtn6.Click


    End Sub

    Private Sub Datanyu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datanyu.TextChanged
    End Sub

    Private Sub Suutinyu1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles suutinyu1.TextChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        suutinyu0.Focus()
    End Sub

    Private Sub Suutinyu0_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles suutinyu0.TextChanged

    End Sub

    Private Sub RadioButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.Click
        If RadioButton1.Checked Then
            ' Only the shared printashurui is set here, and this code does not read it.
            printashurui = 1
        End If
        suutinyu0.Focus()
    End Sub

    Private Sub RadioButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.Click
        If RadioButton2.Checked Then
            printashurui = 2
        End If
        suutinyu0.Focus()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Sets the starting employee for the first PrintPage call, because the page handler reads
        ' and advances shainbangou.
        shainbangou = shano1
        ' Landscape layout gives room for the two side-by-side slots that PrintPage uses, at 0 and
        ' at 148.5.
        CsmDocument1.DefaultPageSettings.Landscape = True
        PrintPreviewDialog1.Document = CsmDocument1
        ' The preview swaps in its own print controller (Mono keeps it); give the document its own back for 印刷.
        Dim controller As PrintController = CsmDocument1.PrintController
        PrintPreviewDialog1.ShowDialog()
        ' The controller is put back after the dialog closes, so it must be saved before
        ' ShowDialog.
        CsmDocument1.PrintController = controller
    End Sub


End Class
