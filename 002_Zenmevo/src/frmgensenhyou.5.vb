' This code shows a paged list of ten names, lets the user pick one by number, and prints one
' person's record in landscape through CsmDocument1. The number boxes' key and focus handlers
' write the shared fields namaeno, shano1, sentakushano and kojindata. namaehyouji repaints the
' ten labels from namaeno. The print click copies shano1 into shainbangou before printing.
' hyoujiprndata draws the kojindata, dummykyuyo and prngensen fields onto the page Graphics at
' fixed positions, and some of those positions are shifted by x and y.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Imports NorraNex

Partial Public Class frmgensenhyou
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Label k shows entry a+k-1, and any entry above namaemax gives an empty label. For example,
    ''' with a=11 and namaemax=15, labels 1 to 5 show " 11.name" through " 15.name" and labels 6 to
    ''' 10 are blank. Str puts a leading space before positive numbers.
    ''' </summary>
    Private Sub namaehyouji(ByVal a As Integer)
        Dim i As Integer
        Dim b As String

        For i = 1 To 10
            If (i + a - 1) > namaemax Then
                b = ""
            Else
                b = Str(i + a - 1) + "." & namae(i + a - 1).shanamae
            End If

            Select Case i
                Case 1
                    lblnamae1.Text = b
                Case 2
                    lblnamae2.Text = b
                Case 3
                    lblnamae3.Text = b
                Case 4
                    lblnamae4.Text = b
                Case 5
                    lblnamae5.Text = b
                Case 6
                    lblnamae6.Text = b
                Case 7
                    lblnamae7.Text = b
                Case 8
                    lblnamae8.Text = b
                Case 9
                    lblnamae9.Text = b
                Case 10
                    lblnamae10.Text = b
            End Select

        Next
    End Sub
    ''' <summary>
    ''' This handler serves both boxes but only reads suutinyu0. On Enter, a value of 0 or maxsha+1
    ''' chooses a new record: sentakushano and kojindata.shano become maxsha+1 and nyukakunin is
    ''' cleared. Any other value up to maxsha takes shano from namae at that index. A value above
    ''' maxsha+1 beeps and resets the box to 0.
    ''' </summary>
    Private Sub suutinyu0_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles suutinyu1.KeyDown, suutinyu0.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                If (Val(suutinyu0.Value) = 0) Or (Val(suutinyu0.Value) <= kaidata.maxsha + 1) Then
                    If (Val(suutinyu0.Value) = 0) Or (Val(suutinyu0.Value) = kaidata.maxsha + 1) Then
                        sentakushano = kaidata.maxsha + 1
                        kojindata.nyukakunin = 0
                        kojindata.shano = kaidata.maxsha + 1
                    Else
                        sentakushano = namae(suutinyu0.Value).shano
                    End If
                Else
                    Beep()
                    suutinyu0.Value = 0
                End If

            ' Right and Left page by ten, and the labels are repainted even after a beep. For
            ' example, with maxsha=25, Right goes from 11 to 21, then beeps because 31 is above
            ' 25. Left never goes below 0.
            Case Keys.Right, Keys.Left
                Select Case e.KeyCode
                    Case Keys.Right
                        If (namaeno + 10) <= kaidata.maxsha Then
                            namaeno = namaeno + 10
                        Else
                            Beep()
                        End If
                    Case Keys.Left
                        If (namaeno - 10) >= 0 Then
                            namaeno = namaeno - 10
                        Else
                            Beep()
                        End If
                End Select


                '氏名表示
                namaehyouji(namaeno)

        End Select

    End Sub

    Private Sub insatukaku1_Click(sender As System.Object, e As System.EventArgs) Handles insatukaku1.Click
        Dim dr As DialogResult

        ' shainbangou must be set from shano1 before Print starts, because the page is drawn from
        ' it.
        shainbangou = shano1 'テスト用
        CsmDocument1.DefaultPageSettings.Landscape = True

        ' A fresh PrinterSettings means the dialog never keeps the last choice, and only the
        ' chosen printer name is copied to the document.
        PrintDialog1.PrinterSettings = New PrinterSettings()
        dr = PrintDialog1.ShowDialog()

        If dr = Windows.Forms.DialogResult.OK Then
            CsmDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            CsmDocument1.Print()
        End If
    End Sub

    ''' <summary>
    ''' An empty or zero box is prefilled with the last number taken from suutinyu0.
    ''' </summary>
    Private Sub suutinyu1_GotFocus(sender As System.Object, e As System.EventArgs) Handles suutinyu1.GotFocus
        If Val(suutinyu1.Text) = 0 Then
            suutinyu1.Text = shano1.ToString
        End If
    End Sub

    Private Sub suutinyu0_LostFocus(sender As System.Object, e As System.EventArgs) Handles suutinyu0.LostFocus
        shano1 = CInt(Val(suutinyu0.Value))
        ' Numbers outside 1..maxsha still update shano1, but the name label then keeps its earlier
        ' text.
        If shano1 >= 1 And shano1 <= kaidata.maxsha Then
            insatunamae0.Text = namae(shano1).shanamae
        End If
    End Sub

#Region "印刷ルーティン"
    ''' <summary>
    ''' Coordinates are passed to hyoujitext and hyoujinum along with lm and tm. The x and y offsets
    ''' shift only the title, postal code and address lines. Every other field uses fixed positions.
    ''' </summary>
    Private Sub hyoujiprndata(ByVal x As Single, ByVal y As Single, _
                                   ByVal row As Single, ByVal lm As Single, ByVal tm As Single, _
                                   ByVal sfont As System.Drawing.Font, _
                                   ByVal sdrawformat As System.Drawing.StringFormat, _
                                   ByVal g As Graphics)
        Dim moji20 As String
        Dim moji21 As String
        Dim moji22 As String
        Dim i As Integer
        Dim moji23 As String
        Dim moji30 As String
        Dim shu As Integer

        With CsmDocument1

            .setfont(sfont, 5, 0, 0, 0)
            .hyoujitext(112, 15, Str(kojindata.shacode), shu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(107, 20, kojindata.shahuri, shu, lm, tm, sfont, sdrawformat, 0, g)
            Select Case kojindata.shayaku
                Case 1
                    moji20 = "代表取締役"
                Case 2
                    moji20 = "取締役"
                Case 3
                    moji20 = "監査役"
                Case Else
                    moji20 = ""
            End Select
            .hyoujitext(104 + x, 24 + y, moji20, shu, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitext(102, 27, kojindata.shanamae, shu, lm, tm, sfont, sdrawformat, 0, g)

            moji20 = kojindata.shayuu
            ' Val reads leading digits only, so a blank or non-numeric postal code prints nothing.
            ' For "123-4567", Val gives 123, so the code is printed.
            If Val(Trim(moji20)) = 0 Then
            Else
                moji20 = "〒" + kojindata.shayuu
                .hyoujitext(29 + x, 16 + y, moji20, shu, lm, tm, sfont, sdrawformat, 0, g)
            End If

            moji20 = Trim(kojindata.shatokoro1) + Trim(kojindata.shatokoro2)

            ' The joined address is split after 12 characters. For example, a 20-character address
            ' prints 12 characters on the first line and 8 on the line below. A shorter address
            ' leaves the second line empty.
            If Len(moji20) >= 12 Then
                i = 12
                moji21 = Mid(moji20, 1, i)
                moji22 = Mid(moji20, i + 1, Len(moji20) - i)
            Else
                moji21 = moji20
                moji22 = ""
            End If
            .hyoujitext(29 + x, 20 + y, moji21, shu, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(29 + x, 25 + y, moji22, shu, lm, tm, sfont, sdrawformat, 0, g)

            ' Only era codes 1 to 5 print a name. Any other code leaves the era blank.
            Select Case kojindata.shaseigen
                Case 1
                    moji21 = "明治"
                Case 2
                    moji21 = "大正"
                Case 3
                    moji21 = "昭和"
                Case 4
                    moji21 = "平成"
                Case 5
                    moji21 = "令和"
                Case Else
                    moji21 = ""
            End Select
            .hyoujitext(115, 83, moji21, shu, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(1, sdrawformat)
            ' shaseinen is read as three two-character pieces, each printed two wide. For example,
            ' "630415" prints 63, 4 and 15, and a blank piece prints 0.
            moji21 = Mid(kojindata.shaseinen, 1, 2)
            moji22 = Mid(kojindata.shaseinen, 3, 2)
            moji23 = Mid(kojindata.shaseinen, 5, 2)
            .hyoujinum(132.5, 83, Val(moji21), shu, 2, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(138.5, 83, Val(moji22), shu, 2, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(145, 83, Val(moji23), shu, 2, lm, tm, sfont, sdrawformat, 0, g)
            '課税対象額　源泉
            .hyoujinum(64, 40, dummykyuyo.kazei, shu, 12, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujinum(145, 40, dummykyuyo.gensen, shu, 12, lm, tm, sfont, sdrawformat, 0, g)
            ' The font returns to size 5 for shakei after the size-7 fields.
            .setfont(sfont, 5, 0, 0, 0)
            .hyoujinum(105, 57, dummykyuyo.shakei, shu, 12, lm, tm, sfont, sdrawformat, 0, g)
            '徴収猶予
            moji30 = prngensen.taitukihi
            ' The mark and characters 3 to 6 of taitukihi are printed only when characters 3 and 4
            ' hold a nonzero number.
            If Val(Trim(Mid(moji30, 3, 2))) = 0 Then
            Else
                .hyoujitext(85.0!, 83, "○", shu, lm, tm, sfont, sdrawformat, 0.0!, g)
                .hyoujitext(103.0!, 83, Mid(moji30, 3, 2), shu, lm, tm, sfont, sdrawformat, 0.0!, g)
                .hyoujitext(110.0!, 83, Mid(moji30, 5, 2), shu, lm, tm, sfont, sdrawformat, 0.0!, g)
            End If


        End With

    End Sub
#End Region

End Class
