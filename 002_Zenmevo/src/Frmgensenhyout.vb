' Lists names ten at a time from the shared datateigi arrays, lets the user pick one by number,
' and prints a landscape document for the chosen one. Namaehyouji fills ten labels starting at an
' offset, and the Left/Right keys in either number box move that offset (datateigi.namaeno) by ten
' and redraw the labels. Pressing Enter checks suutinyu0 against kaidata.maxsha and sets
' datateigi.sentakushano. When suutinyu0 loses focus, its value goes into shano1 and the name is
' shown; the print button copies shano1 to shainbangou before printing. Hyoujiprndata places
' fields from datateigi.kojindata and dummykyuyo at fixed positions through CsmDocument1's
' hyoujitext and hyoujinum.
Partial Public Class Frmgensenhyou
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Label i shows entry a+i-1 as Str of the number, a dot, and the name; Str puts a leading
    ''' space before positive numbers. Slots past namaemax are cleared. For example, a=11 and
    ''' namaemax=15 fill labels 1 to 5 with entries 11 to 15 and blank labels 6 to 10.
    ''' </summary>
    Private Sub Namaehyouji(ByVal a As Integer)

        Dim namae As String
        Dim i As Integer = 0

        For i = 1 To 10

            If (i + a - 1) > datateigi.namaemax Then

                namae = ""
            Else
                namae = Str(i + a - 1) + "." + datateigi.namae(i + a - 1).shanamae
            End If


            Select Case i

                Case 1
                    lblnamae1.Text = namae
                Case 2
                    lblnamae2.Text = namae
                Case 3
                    lblnamae3.Text = namae
                Case 4
                    lblnamae4.Text = namae
                Case 5
                    lblnamae5.Text = namae
                Case 6
                    lblnamae6.Text = namae
                Case 7
                    lblnamae7.Text = namae
                Case 8
                    lblnamae8.Text = namae
                Case 9
                    lblnamae9.Text = namae
                Case 10
                    lblnamae10.Text = namae
            End Select
        Next

    End Sub

    ''' <summary>
    ''' Both number boxes share this handler, but the Enter branch reads only suutinyu0.
    ''' </summary>
    Private Sub Suutinyu0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suutinyu1.KeyDown, suutinyu0.KeyDown
        Select Case e.KeyCode

            Case Keys.Return

                ' Values above maxsha+1 beep and reset the box to 0.
                If Val(suutinyu0.Value) = 0 Or Val(suutinyu0.Value) <= datateigi.kaidata.maxsha + 1 Then
                    ' Both 0 and maxsha+1 select the slot one past the last entry and reset
                    ' kojindata for it. For example, with maxsha=20, entering 0 or 21 sets
                    ' sentakushano to 21 and nyukakunin to 0.
                    If Val(suutinyu0.Value) = 0 Or Val(suutinyu0.Value) = datateigi.kaidata.maxsha + 1 Then
                        datateigi.sentakushano = datateigi.kaidata.maxsha + 1
                        datateigi.kojindata.nyukakunin = 0
                        datateigi.kojindata.shano = datateigi.kaidata.maxsha + 1

                    Else
                        ' The selection is the shano stored in that namae entry, so it can differ
                        ' from the typed index.
                        datateigi.sentakushano = datateigi.namae(CType(suutinyu0.Value, Integer)).shano
                    End If
                Else
                    Beep()
                    suutinyu0.Value = 0
                End If

            Case Keys.Left, Keys.Right
                Select Case e.KeyCode
                    Case Keys.Left
                        ' Paging moves by ten only while the offset stays between 0 and maxsha.
                        ' With maxsha=25, Right moves 11 to 21, but 21 beeps because 31 is over
                        ' the limit; Left from 5 beeps.
                        If (datateigi.namaeno - 10) >= 0 Then
                            datateigi.namaeno = datateigi.namaeno - 10
                        Else
                            Beep()
                        End If
                    Case Keys.Right
                        If (datateigi.namaeno + 10) <= datateigi.kaidata.maxsha Then
                            datateigi.namaeno = datateigi.namaeno + 10

                        Else
                            Beep()
                        End If
                End Select
                ' The labels are redrawn even after a beep, using the unchanged offset.
                Namaehyouji(datateigi.namaeno)
        End Select
    End Sub

    Private Sub Insatukaku1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles insatukaku1.Click


        ' The printed record is the number last stored when suutinyu0 lost focus, not the current
        ' box text.
        datateigi.shainbangou = datateigi.shano1
        CsmDocument1.DefaultPageSettings.Landscape = True
        ' A new PrinterSettings object makes the dialog start from the system default printer each
        ' time, not the previous choice.
        PrintDialog1.PrinterSettings = New System.Drawing.Printing.PrinterSettings

        ' プリンタを指定する
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            CsmDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName

            '印刷する
            CsmDocument1.Print()
        End If
    End Sub

    Private Sub Suutinyu1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu1.GotFocus


        ' An empty or zero box is prefilled with the last chosen number.
        If Val(suutinyu1.Text) = 0 Then
            suutinyu1.Text = datateigi.shano1.ToString
        End If

    End Sub

    Private Sub Suutinyu0_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu0.LostFocus

        datateigi.shano1 = Val(suutinyu0.Value)

        ' The name is looked up only for 1 to maxsha; other values keep the previous name on
        ' screen.
        If datateigi.shano1 >= 1 And datateigi.shano1 <= datateigi.kaidata.maxsha Then
            insatunamae0.Text = datateigi.namae(datateigi.shano1).shanamae
        End If

    End Sub

    ''' <summary>
    ''' Only the title, postal code and address lines are shifted by x and y; the other fields use
    ''' fixed coordinates plus lm and tm.
    ''' </summary>
    Private Sub Hyoujiprndata(ByVal x As Single, ByVal y As Single, ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As System.Drawing.Font, ByVal sdrawformat As System.Drawing.StringFormat,
ByVal g As Graphics)

        Dim odate As String
        Dim moji1 As String
        Dim moji2 As String
        Dim porc As NorraNex.CsmDocument


        porc = CsmDocument1

        With porc
            Dim shanamae1 As String
            Dim shatoko As String
            Dim shatoko1 As String
            Dim shatoko2 As String

            .setfont(sfont, 5, 0, 0, 0)
            .hyoujitext(111.5 + 0.5, 15, Str(datateigi.kojindata.shacode), 0, lm, tm, sfont, sdrawformat, 0, g)

            .hyoujitext(106.5 + 0.5, 20, datateigi.kojindata.shahuri, 0, lm, tm, sfont, sdrawformat, 0, g)

            ' Codes 1 to 3 map to an officer title; any other code prints nothing.
            Select Case datateigi.kojindata.shayaku
                Case 1
                    shanamae1 = "代表取締役"
                Case 2
                    shanamae1 = "取締役"

                Case 3
                    shanamae1 = "監査役"

                Case Else
                    shanamae1 = ""

            End Select
            .hyoujitext(104 + x, 24 + y, shanamae1, 0, lm, tm, sfont, sdrawformat, 0, g)

            .setfont(sfont, 7, 0, 0, 0)
            .hyoujitext(102 + 0.5, 27, datateigi.kojindata.shanamae, 0, lm, tm, sfont, sdrawformat, 0, g)

            shanamae1 = datateigi.kojindata.shayuu
            ' The postal code is drawn only when it parses to a nonzero number.
            If Val(Trim(shanamae1)) <> 0 Then
                shanamae1 = "〒" + datateigi.kojindata.shayuu
                .hyoujitext(29 + x, 16 + y, shanamae1, 0, lm, tm, sfont, sdrawformat, 0, g)
            End If

            shatoko1 = Trim(datateigi.kojindata.shatokoro1)
            shatoko2 = Trim(datateigi.kojindata.shatokoro2)
            shatoko = shatoko1 + shatoko2
            ' The joined address is split after 12 characters. A 20-character address gives 12 on
            ' the first line and 8 on the second; an address of exactly 12 leaves the second line
            ' empty.
            If Len(shatoko) >= 12 Then
                Dim lenno As Integer = 12
                shatoko1 = Mid(shatoko, 1, lenno)
                shatoko2 = Mid(shatoko, lenno + 1, Len(shatoko) - lenno)

            Else
                shatoko1 = shatoko
                shatoko2 = ""

            End If

            .hyoujitext(29 + x, 20 + y, shatoko1, 0, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(29 + x, 25 + y, shatoko2, 0, lm, tm, sfont, sdrawformat, 0, g)

            ' Codes other than 1 to 5 print no era name.
            Select Case datateigi.kojindata.shaseigen
                Case 1
                    odate = "明治"
                Case 2
                    odate = "大正"
                Case 3
                    odate = "昭和"

                Case 4
                    odate = "平成"
                Case 5
                    odate = "令和"


                Case Else
                    odate = ""
            End Select


            .hyoujitext(115, 83, odate, 0, lm, tm, sfont, sdrawformat, 0, g)

            .setsuumoji(1, sdrawformat)
            ' shaseinen is read as three two-character parts at positions 1, 3 and 5, and each
            ' part is drawn as a two-digit number.
            odate = Mid(datateigi.kojindata.shaseinen, 1, 2)

            moji1 = Mid(datateigi.kojindata.shaseinen, 3, 2)
            moji2 = Mid(datateigi.kojindata.shaseinen, 5, 2)
            .hyoujinum(132.5, 83, Val(odate), 0, 2, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(138.5, 83, Val(moji1), 0, 2, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(144.5 + 0.5, 83, Val(moji2), 0, 2, lm, tm, sfont, sdrawformat, 0.0, g)


            .hyoujinum(64, 40, datateigi.dummykyuyo.kazei, 0, 12, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujinum(144.5 + 0.5, 40, datateigi.dummykyuyo.gensen, 0, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            .setfont(sfont, 5, 0, 0, 0)
            .hyoujinum(105, 57, datateigi.dummykyuyo.shakei, 0, 12, lm, tm, sfont, sdrawformat, 0.0, g)

            ' The circle mark and characters 3 to 6 of taitukihi are printed only when characters
            ' 3 and 4 parse to a nonzero value.
            If Val(Trim(Mid(Prngensen.taitukihi, 3, 2))) <> 0 Then

                .hyoujitext(85, 83, "○", 0, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujitext(103, 83, Mid(Prngensen.taitukihi, 3, 2), 0, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(110, 83, Mid(Prngensen.taitukihi, 5, 2), 0, lm, tm, sfont, sdrawformat, 0, g)
            End If
        End With


    End Sub


End Class
