' Overtime entry form for a payslip: the user enters hours, minutes and a unit rate, and last
' month's overtime figures are shown beside them. On load it quits if another process with the
' same name is running, maximizes itself, rescales its controls through datateigi.kakudai, and
' fills the header labels from shared datateigi values. utiwakekeisan moves figures between the
' input boxes and datateigi.kyuyo. Mode 2 loads them when the first box gains focus, and mode 1
' writes them back and recomputes the allowance whenever any box loses focus. The buttons close
' this form and open the previous or next form.
Namespace Payslip
Public Class frmzangyou
    Private Sub OvertimeInputForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '二重起動
        Dim myProcessName As String
        Dim myProcesses() As System.Diagnostics.Process
        myProcessName = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        myProcesses = System.Diagnostics.Process.GetProcessesByName(myProcessName)
        ' UBound above zero means the array holds at least two processes, so another instance
        ' besides this one exists.
        If UBound(myProcesses) > 0 Then
            '二重起動なので終了
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        With Me
            ' The client size is read before and after maximizing, and both sizes are handed to
            ' kakudai to rescale the controls.
            datateigi.maeheight = .ClientSize.Height
            datateigi.maewidth = .ClientSize.Width
            .WindowState = FormWindowState.Maximized
            datateigi.goheight = .ClientSize.Height
            datateigi.gowidth = .ClientSize.Width
            .Height = datateigi.goheight
            .Width = datateigi.gowidth
        End With
        Call datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0.0F)

        ' The panel is three label widths plus 3 pixels wide, and tall enough for the label,
        ' previous-month and input rows plus 2.
        FlowLayoutPanel1.Width = Label1.Width * 3 + 2 + 1
        FlowLayoutPanel1.Height = Label1.Height + zendata0.Height + suutinyu0.Height + 2

        Label14.Text = datateigi.genkeisantuki & Str(datateigi.keisantuki) & " 月分　給料明細"
        ' Characters 3–4 of shikyuhi are shown as the month and characters 5–6 as the day.
        Label9.Text = "支給日: " & datateigi.genshikyutuki & Mid(datateigi.shikyuhi, 3, 2) & " 月 " & Mid(datateigi.shikyuhi, 5, 2) & " 日"
        EmployeeNameLabel.Text = "氏名：" & datateigi.kojindata.shanamae
        '前月データ
        zendata0.Text = Val(datateigi.zenkyuyo.zanji)
        zendata1.Text = Val(datateigi.zenkyuyo.zanhun)
        zendata2.Text = datateigi.zenkyuyo.zantanka
        '残業手当
        zendata3.Text = (Val(datateigi.zenkyuyo.zanji) + Val(datateigi.zenkyuyo.zanhun) / 60) * datateigi.zenkyuyo.zantanka

    End Sub
    Private Sub utiwakekeisan(ByVal mode As Integer)
        Select Case mode
            Case 1
                datateigi.kyuyo.zanji = suutinyu0.Value
                datateigi.kyuyo.zanhun = suutinyu1.Value
                datateigi.kyuyo.zantanka = suutinyu2.Value
                '内訳データ変更時
                If Val(suutinyu1.Value) >= 1 Then
                    suutinyu3.Text = (Val(suutinyu0.Value) + Val(suutinyu1.Value) / 60) * Val(suutinyu2.Value)
                Else
                    suutinyu3.Text = Val(suutinyu0.Value) * Val(suutinyu2.Value)
                End If
                ' The computed amount is stored back so later forms read the updated allowance.
                datateigi.kyuyo.zangyou = suutinyu3.Value

            Case 2
                suutinyu0.Text = Val(datateigi.kyuyo.zanji)
                suutinyu1.Text = Val(datateigi.kyuyo.zanhun)
                suutinyu2.Text = datateigi.kyuyo.zantanka
                ' Mode 2 always applies the full formula to the freshly loaded values.
                suutinyu3.Text = (Val(suutinyu0.Value) + Val(suutinyu1.Value) / 60) * Val(suutinyu2.Value)
        End Select
    End Sub

    Private Sub suutinyu0_GotFocus(sender As Object, e As EventArgs) Handles suutinyu0.GotFocus

        Call utiwakekeisan(2)
    End Sub
    Private Sub suutinyu0_KeyDown(sender As Object, e As KeyEventArgs) Handles suutinyu3.KeyDown, suutinyu2.KeyDown, suutinyu1.KeyDown, suutinyu0.KeyDown
        Dim tx As TextBox
        Dim txname As String
        Dim number As Double
        tx = sender
        ' The box index comes from the control name, so "suutinyu3" yields 3.
        txname = Trim(tx.Name.Replace("suutinyu", ""))
        number = Val(txname)
        If number = 3 Then
            If e.KeyCode = Keys.Enter Then

            End If
        End If

    End Sub
    ''' <summary>
    ''' Every box writes all four values back on leaving, keeping datateigi.kyuyo current before
    ''' either button is pressed.
    ''' </summary>
    Private Sub suutinyu0_LostFocus(sender As Object, e As EventArgs) Handles suutinyu3.LostFocus, suutinyu2.LostFocus, suutinyu1.LostFocus, suutinyu0.LostFocus

        Call utiwakekeisan(1)
    End Sub
    '「前の画面へ」ボタン
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        Me.Dispose()
        ' shakyuku 1 opens frmkihonA when menubangou is 0 and frmkihonB otherwise; 2 opens
        ' frmhikyu, 3 opens frmjikyu, and any other value opens no form.
        Select Case datateigi.kyuyo.shakyuku
            Case 1
                If datateigi.menusentaku.menubangou = 0 Then
                    frmkihonA.Show()
                Else
                    frmkihonB.Show()
                End If
            Case 2
                frmhikyu.Show()
            Case 3
                frmjikyu.Show()
        End Select
    End Sub
    '「次の画面へ」ボタン
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
        frmkyuujitu.Show()
    End Sub

    Private Sub suutinyu3_TextChanged(sender As Object, e As EventArgs) Handles suutinyu3.TextChanged

    End Sub
End Class
End Namespace
