' This form collects a salary payment date and then hands control to frmnamaekyu. On load it ends
' the program if another process with the same name is already running, then maximizes and
' rescales itself. The four datanyu text boxes are range-checked when they lose focus, and the day
' box also builds the shared payment-date values. The confirm button picks a deduction round into
' dummykai when cdnen is 6 and the month is 6 or later. The other button reads a random-access
' file to fill teigenkai and teigenkahi, then ends the program.
Namespace Payslip
Public Class frmtukinyu

    Private Sub frmtukinyu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Dummysize As Size
        Dim DaiProcessName As String
        Dim MyProcessList() As System.Diagnostics.Process
        DaiProcessName = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        MyProcessList = System.Diagnostics.Process.GetProcessesByName(DaiProcessName)
        ' The list includes the current process, so one running copy gives an upper bound of 0 and
        ' a second copy gives 1.
        If UBound(MyProcessList) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If
        ' The size before maximizing is kept so that kakudai receives both the old and the new
        ' client size.
        Dummysize = Me.ClientSize
        maeheight = Dummysize.Height
        maewidth = Dummysize.Width

        Me.WindowState = FormWindowState.Maximized
        Dummysize = Me.ClientSize

        goheight = Dummysize.Height
        gowidth = Dummysize.Width
        Me.Height = goheight
        Me.Width = gowidth
        Call kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)
        Call drvkakunin()
        Call ansyounyusen(1)
        Call datanyusen(0)
        Call kaidatanyusen(1)
        xLabel1.Text = "令和 7 年"
        Label3.Text = "支給日：令和"

    End Sub

    Private Sub xCmdBtn2_Click(sender As Object, e As EventArgs) Handles xCmdBtn2.Click
        Dim moto As String
        Dim i As Integer
        Dim ex As IO.IOException
        Try
            ' If the condition fails, no file is read and the End after the Try block still closes
            ' the program.
            If cdnen = 6 And keisantuki >= 6 Then
                ' Str puts a leading space before positive numbers and Trim removes it, so month 7
                ' gives a name ending in ".t7".
                moto = Fname & "\gztukikyuyogenzei.t" & Trim(Str(dummytuki))
                ' The record length is the size of teigengaku, so FileGet with i reads the i-th
                ' fixed-size record.
                FileOpen(9, moto, OpenMode.Random, OpenAccess.Default, OpenShare.Default, Len(teigengaku))

                For i = 1 To kaidata.maxsha
                    Call datashoki(1)

                    FileGet(9, teigengaku, i)
                    If teigengaku.nyukakunin = 1 And teigengaku.toukoujo >= 1 Then
                        teigenkai.nyukakunin = 1
                        teigenkai.tuki = dummytuki
                        teigenkai.kai = dummykai
                        teigenkai.shubetu = 1
                        Call gzdatanyusen(28)
                        teigenkahi.nyukakunin = 1
                        teigenkahi.shubetu = 1
                        teigenkahi.koujokai = dummykai
                        teigenkahi.shukyuutuki = shikyutuki
                        teigenkahi.shukyuutukihi = shikyuhi
                        Call gzdatanyusen(22)
                        Call gzdatanyusen(23)
                        ' Only the first record that is entered and has a positive toukoujo value
                        ' is used.
                        Exit For
                    End If
                Next
                FileClose(9)
            End If
        Catch ex
        End Try
        End

    End Sub

    Private Sub xCmdBtn1_Click(sender As Object, e As EventArgs) Handles xCmdBtn1.Click
        ' Passing datanyu3 as the sender runs the day branch, so keisantuki, shikyuhi and
        ' shikyutuki are refreshed even if the day box never lost focus.
        Call datanyu0_LostFocus(datanyu3, EventArgs.Empty)
        Call datanyusen(10)
        dummytuki = keisantuki
        If cdnen = 6 And keisantuki >= 6 Then
            Call gzdatanyusen(0)
            Call gzdatanyusen(24)
            Dim tuginokoujokai As Integer = teigentugi.tuginokoujokai
            Call gzdatanyusen(26)
            Dim kai As Integer = teigenkai.kai
            ' A round that has not been entered takes the next number and moves the counter
            ' forward. An entered round reuses its stored number. Any other flag value leaves
            ' dummykai as it was.
            If teigenkai.nyukakunin = 0 Then
                dummykai = teigentugi.tuginokoujokai
                teigentugi.tuginokoujokai = teigentugi.tuginokoujokai + 1
            ElseIf teigenkai.nyukakunin = 1 Then
                dummykai = teigenkai.kai
            End If
        End If
        Me.Visible = False
        frmnamaekyu.Show()
    End Sub


    Private Sub datanyu0_LostFocus(sender As Object, e As EventArgs) Handles _
                 datanyu0.LostFocus,
                 datanyu1.LostFocus,
                 datanyu2.LostFocus,
                 datanyu3.LostFocus
        Dim t As TextBox
        t = CType(sender, TextBox)
        Dim systemsu As String
        Dim kyutuki, hi As Integer
        Dim strkyu0, strkyu1, strkyu2 As String

        ' The field number comes from the control name, so "datanyu2" selects case 2.
        Select Case Val(Trim(t.Name.Replace("datanyu", "")))
            Case 0
                kyutuki = Val(datanyu0.Text)
                If kyutuki > 12 Or kyutuki < 1 Then
                    datanyu0.Text = 1
                End If
            Case 1
                kyutuki = Val(datanyu1.Text)
                ' The year is kept between 1 and cdnen + 1. For example, with cdnen 6, an entry of
                ' 9 is reset to 7.
                If kyutuki > cdnen + 1 Or kyutuki < 1 Then
                    datanyu1.Text = Val(cdnen + 1)
                End If
            Case 2
                kyutuki = Val(datanyu2.Text)
                If kyutuki > 12 Or kyutuki < 1 Then
                    datanyu2.Text = 1
                End If
                systemsu = "令和"
                genshikyutuki = "令和 " & datanyu1.Text & " 年 "
            Case 3
                hi = Val(datanyu3.Text)
                If hi > 31 Or hi < 1 Then
                    datanyu3.Text = 31
                End If
                ' These values are read when the day field loses focus or the confirm button is
                ' clicked, so the year and month are taken as they stand at that moment.
                keisantuki = Val(datanyu0.Text)
                ' Each part is padded to two digits. Year 7, month 3 and day 5 give shikyuhi
                ' "070305" and shikyutuki 3.
                If Len(Trim(datanyu1.Text)) = 1 Then
                    strkyu0 = "0" & Trim(datanyu1.Text)
                Else
                    strkyu0 = Trim(datanyu1.Text)
                End If
                If Len(Trim(datanyu2.Text)) = 1 Then
                    strkyu1 = "0" & Trim(datanyu2.Text)
                Else
                    strkyu1 = Trim(datanyu2.Text)

                End If
                If Len(Trim(datanyu3.Text)) = 1 Then
                    strkyu2 = "0" & Trim(datanyu3.Text)
                Else
                    strkyu2 = Trim(datanyu3.Text)

                End If
                shikyuhi = strkyu0 & strkyu1 & strkyu2
                shikyutuki = Val(Trim(strkyu1))
                dummytuki = keisantuki


        End Select
    End Sub

    Private Sub datanyu3_TextChanged(sender As Object, e As EventArgs) Handles datanyu3.TextChanged

    End Sub
End Class
End Namespace
