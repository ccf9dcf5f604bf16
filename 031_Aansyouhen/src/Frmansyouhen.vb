''' <summary>
''' On load, the form quits if another process shares its name, records the client size before and
''' after maximizing, and passes both sizes to datateigi.Kakudai before the other datateigi setup
''' calls. Button1 and Button3 set the menusentaku fields before calling Ansyounyusen(2), and
''' Button2 closes without that call.
''' </summary>
Public Class Frmansyouhen
    Private Sub Frmansyouhen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        '２重起動の防止
        If UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
            ' UBound is the process count minus one, so two running copies give 1 and this
            ' instance exits.
            Me.Close()
            Me.Dispose()
            End
        End If
        '画面表示
        'もとの設定を記憶
        datateigi.maeheight = Me.ClientSize.Height
        datateigi.maewidth = Me.ClientSize.Width
        ' フォームの開始位置
        Me.WindowState = FormWindowState.Maximized
        ' These values are read after maximizing, so they hold the maximized size.
        datateigi.goheight = Me.ClientSize.Height
        datateigi.gowidth = Me.ClientSize.Width
        ' フォームの大きさ
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth

        ' フォームコントロールの表示とフォントの設定
        Call datateigi.Kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)
        Call datateigi.Drvkakunin() 'DRV内容確認
        Call datateigi.Ansyounyusen(1) '暗証入力

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Both fields must be set before Ansyounyusen(2) runs.
        datateigi.menusentaku.passkakunin = 1
        datateigi.menusentaku.kyupass = Textmoji1.Text
        Call datateigi.Ansyounyusen(2) '暗証書き込み
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Unlike Button1, this stores 0 and an empty string.
        datateigi.menusentaku.passkakunin = 0
        datateigi.menusentaku.kyupass = ""
        Call datateigi.Ansyounyusen(2) '暗証書き込み
        Me.Close()
        Me.Dispose()
    End Sub
End Class
