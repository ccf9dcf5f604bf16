' Checks for a second copy of the program at load, maximizes and rescales the form, and runs the
' shared datateigi and Nyusen load routines. It then lets the user enter a month, a year, a month
' and a day. Each box is forced into range when it loses focus. Leaving the day box builds the
' payment date string and stores the month values in datateigi. The confirm button runs that
' day-box step itself, then hides this form and shows frmnamaekyu.
Namespace Bkyuumei
Public Class Frmtukinyu

    '+++ q 20250103
    Private Sub Frmtukinyu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' UBound of the matching-process array is above 0 only when at least two processes share
        ' this name, so a second copy ends at once.
        If UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If

        ' The size before maximizing is kept so Kakudai gets both the old and the new client size.
        datateigi.maeheight = Me.ClientSize.Height
        datateigi.maewidth = Me.ClientSize.Width

        Me.WindowState = FormWindowState.Maximized

        datateigi.goheight = Me.ClientSize.Height
        datateigi.gowidth = Me.ClientSize.Width
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth

        'リサイズする
        datateigi.Kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)

        datateigi.Drvkakunin()

        datateigi.Ansyounyusen(1) '+++ 1)
        Nyusen.Datanyusen(0) '+++ 2)
        datateigi.Kaidatanyusen(1)

        Me.xLabel1.Text = "令和 7 年"
        Me.Label3.Text = "支給日：令和"

    End Sub
    '--- q 20250103

    Private Sub XCmdBtn2_Click(sender As Object, e As EventArgs) Handles xCmdBtn2.Click
        End
    End Sub

    Private Sub XCmdBtn1_Click(sender As Object, e As EventArgs) Handles xCmdBtn1.Click
        ' Calling the day-box handler here sets shikyuhi and keisantuki even if the day box never
        ' lost focus.
        Datanyu0_LostFocus(datanyu3, EventArgs.Empty)
        Nyusen.Datanyusen(10) '+++  --> 10 行く先
        datateigi.dummytuki = datateigi.keisantuki
        Me.Visible = False
        frmnamaekyu.Show()
    End Sub

    Private Sub Datanyu0_LostFocus(sender As Object, e As EventArgs) Handles datanyu0.LostFocus, datanyu1.LostFocus, datanyu2.LostFocus, datanyu3.LostFocus
        Dim part As Integer
        ' The box number comes from the control name, so "datanyu2" gives 2.
        Dim num As Double = Val(Trim(CType(sender, TextBox).Name.Replace("datanyu", "")))
        If num = 0 Then
            part = Val(datanyu0.Text)
            If part > 12 Or part < 1 Then
                datanyu0.Text = 1
            End If
        ElseIf num = 1 Then
            part = Val(datanyu1.Text)
            ' The year is kept within 1 to 8, so 9 becomes 8.
            If part > CDbl("7") + 1 Or part < 1 Then  '1月分が７年の12月になる
                datanyu1.Text = Val(CDbl("7") + 1)
            End If
        ElseIf num = 2 Then
            part = Val(datanyu2.Text)
            If part > 12 Or part < 1 Then
                datanyu2.Text = 1
            End If
            datateigi.genshikyutuki = "令和 " + datanyu1.Text + " 年 "
        ElseIf num = 3 Then
            part = Val(datanyu3.Text)
            If part > 31 Or part < 1 Then
                ' An out-of-range day becomes 31, not 1.
                datanyu3.Text = 31
            End If
            ' These values are set when the day box loses focus or the confirm button is clicked.
            datateigi.keisantuki = Val(datanyu0.Text)

            ' Each part is padded to two characters, so year 7, month 3 and day 25 give "070325".
            Dim strnen As String
            If Len(Trim(datanyu1.Text)) = 1 Then
                strnen = "0" & Trim(datanyu1.Text)
            Else
                strnen = Trim(datanyu1.Text)
            End If

            Dim strtuki As String
            If Len(Trim(datanyu2.Text)) = 1 Then
                strtuki = "0" & Trim(datanyu2.Text)
            Else
                strtuki = Trim(datanyu2.Text)
            End If

            Dim stri As String
            If Len(Trim(datanyu3.Text)) = 1 Then
                stri = "0" & Trim(datanyu3.Text)
            Else
                stri = Trim(datanyu3.Text)
            End If
            datateigi.shikyuhi = strnen & strtuki & stri
            ' Val("03") gives 3, so the stored month drops the padding.
            datateigi.shikyutuki = Val(Trim(strtuki))
            datateigi.dummytuki = datateigi.keisantuki
        End If
    End Sub

    Private Sub Datanyu3_TextChanged(sender As Object, e As EventArgs) Handles datanyu3.TextChanged

    End Sub

End Class
End Namespace
