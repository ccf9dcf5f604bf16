' Shows an hourly-pay entry screen for one payslip and keeps its seven input boxes in step with
' the shared datateigi.kyuyo record. Leaving any box recalculates base pay and writes every box
' back to that record. Entering the first box shows the previous record (zenkyuyo) beside the
' inputs when it applies, or zeros when it does not, and then reloads the inputs from the record.
' The buttons close this form and open either the next screen or the entry screen that matches the
' person's pay type.
Namespace Bkyuumei
Public Class Frmjikyu
    ''' <summary>
    ''' Keisanketa selects the mode: 1 saves the boxes and computes pay, 2 reloads the boxes from
    ''' the record, and 3 zeroes them. Any other value does nothing.
    ''' </summary>
    Private Sub Utiwakekeisan(ByVal Keisanketa As Integer) '時間、分を時になおす
        Select Case Keisanketa
            '1-----------------------------------------------------------------------------------
            Case 1 '計算して内訳を表示
                datateigi.kyuyo.kinmuhi = suutinyu0.Value '　勤務日数
                datateigi.kyuyo.jikesuu = suutinyu1.Value '　時給時間
                datateigi.kyuyo.jikehun = suutinyu2.Value '　時給分
                datateigi.kyuyo.jikehitanka = suutinyu3.Value '　時給単価
                ' Base pay is (hours + minutes/60) × rate. For example, 8 h 30 min at 1000 gives
                ' (8 + 0.5) × 1000 = 8500. When minutes are below 1, only whole hours count, so 8
                ' h at 1000 gives 8000.
                If Val(suutinyu2.Value) >= 1 Then
                    suutinyu4.Text = (Val(suutinyu1.Value) + Val(suutinyu2.Value) / 60) * Val(suutinyu3.Value) '　基本給
                Else '1分未満は計算しない
                    suutinyu4.Text = (Val(suutinyu1.Value)) * Val(suutinyu3.Value)
                End If
                ' The total is read back from suutinyu4 after its Text is set, so the stored
                ' kihonkyu is whatever that box holds.
                datateigi.kyuyo.kihonkyu = Decimal.Parse(suutinyu4.Value) '　時給
                datateigi.kyuyo.ketukoujo = 0 '　欠勤控除額（未使用)
                datateigi.kyuyo.kihongaku = datateigi.kyuyo.kihonkyu '　基本給
                datateigi.kyuyo.yukyuhi = suutinyu5.Value '　有給時間
                datateigi.kyuyo.yukyuzan = suutinyu6.Value '　有給時間残
                '2-----------------------------------------------------------------------------------
            Case 2 '入力済みデータを再度表示
                suutinyu0.Text = datateigi.kyuyo.kinmuhi
                suutinyu1.Text = datateigi.kyuyo.jikesuu
                suutinyu2.Text = datateigi.kyuyo.jikehun
                suutinyu3.Text = datateigi.kyuyo.jikehitanka
                suutinyu4.Text = datateigi.kyuyo.kihonkyu
                suutinyu5.Text = datateigi.kyuyo.yukyuhi
                suutinyu6.Text = datateigi.kyuyo.yukyuzan
                '3-----------------------------------------------------------------------------------
            Case 3 'クリア
                suutinyu0.Text = 0
                suutinyu1.Text = 0
                suutinyu2.Text = 0
                suutinyu3.Text = 0
                suutinyu4.Text = 0
                suutinyu5.Text = 0
                suutinyu6.Text = 0
                '-----------------------------------------------------------------------------------
        End Select
    End Sub

    Private Sub Suutinyu0_GotFocus(sender As Object, e As System.EventArgs) Handles suutinyu0.GotFocus
        Dim yuudoucopy = 0
        ' While input is in progress, the stored record's shakyuku is compared with the previous
        ' one. Otherwise the personal data's shakyuku is used. In both branches, when nen is "7"
        ' and keisantuki is 1, the previous record is copied only if its own nyukakunin is 1.
        If datateigi.kyuyo.nyukakunin = 1 Then '入力過程の時は個人データと同一なら前の月、前回と違えば未入力
            If datateigi.kaidata.nen = "7" And datateigi.keisantuki = 1 Then
                If datateigi.zenkyuyo.nyukakunin = 1 Then
                    yuudoucopy = 1
                End If
            ElseIf datateigi.kyuyo.shakyuku = datateigi.zenkyuyo.shakyuku Then
                yuudoucopy = 1
            End If
        Else '入力確認の時は個人データと同一なら前の月のコピーがある
            If datateigi.kaidata.nen = "7" And datateigi.keisantuki = 1 Then
                If datateigi.zenkyuyo.nyukakunin = 1 Then
                    yuudoucopy = 1
                End If
            ElseIf datateigi.kojindata.shakyuku = datateigi.zenkyuyo.shakyuku Then
                yuudoucopy = 1
            End If
        End If

        If yuudoucopy = 1 Then
            zendata0.Text = datateigi.zenkyuyo.kinmuhi
            zendata1.Text = datateigi.zenkyuyo.jikesuu
            zendata2.Text = datateigi.zenkyuyo.jikehun
            zendata3.Text = datateigi.zenkyuyo.jikehitanka
            zendata4.Text = datateigi.zenkyuyo.kihonkyu
            zendata5.Text = datateigi.zenkyuyo.yukyuhi
            zendata6.Text = datateigi.zenkyuyo.yukyuzan
        Else
            zendata0.Text = 0
            zendata1.Text = 0
            zendata2.Text = 0
            zendata3.Text = 0
            zendata4.Text = 0
            zendata5.Text = 0
            zendata6.Text = 0
        End If
        ' The previous-record column is filled first, and then the inputs are redrawn from
        ' datateigi.kyuyo.
        Utiwakekeisan(2)

    End Sub
    Private Sub Suutinyu0_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles suutinyu0.KeyDown, suutinyu1.KeyDown, suutinyu2.KeyDown, suutinyu3.KeyDown, suutinyu4.KeyDown, suutinyu5.KeyDown, suutinyu6.KeyDown
        ' The box number is taken from the sender's name, so only suutinyu0 gives a beep on the
        ' Left key.
        If Val(Trim(CType(sender, TextBox).Name.Replace("suutinyu", ""))) = 0 Then
            Select Case e.KeyCode
                Case Keys.Left
                    [Beep]()
            End Select
        End If
    End Sub
    Private Sub Suutinyu0_LostFocus(sender As Object, e As System.EventArgs) Handles suutinyu0.LostFocus, suutinyu1.LostFocus, suutinyu2.LostFocus, suutinyu3.LostFocus, suutinyu4.LostFocus, suutinyu5.LostFocus, suutinyu6.LostFocus
        ' Leaving any of the seven boxes stores all of them and recomputes pay, so a value is
        ' saved as soon as focus moves.
        Utiwakekeisan(1)
    End Sub
    Private Sub Frmjikyu_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' UBound > 0 means at least two processes share this process name. In that case the form
        ' closes before any setup runs.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        ' The client size is captured before and after maximizing so that Kakudai can scale the
        ' controls from the old size to the new one.
        With Me.ClientSize
            datateigi.maeheight = .Height
            datateigi.maewidth = .Width
        End With

        Me.WindowState = FormWindowState.Maximized

        With Me.ClientSize
            datateigi.goheight = .Height
            datateigi.gowidth = .Width
        End With
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth

        datateigi.Kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)
        ' The panel is sized from the scaled label and box sizes, plus a few pixels of margin.
        FlowLayoutPanel1.Width = kamoku0.Width + Label1.Width + Label2.Width + Label3.Width + Label8.Width + Label9.Width + 2 + 1
        FlowLayoutPanel1.Height = Label1.Height + zendata0.Height + suutinyu0.Height + 2

        datateigi.keisannen = datateigi.kaidata.nen '2014.04.22入力年月表示を追加
        Label14.Text = datateigi.genkeisantuki & Str(datateigi.keisantuki) & " 月分　給料明細"
        ' Characters 3–4 and 5–6 of shikyuhi are shown as the month and the day.
        Label10.Text = "支給日: " & datateigi.genshikyutuki & Mid(datateigi.shikyuhi, 3, 2) & " 月 " & Mid(datateigi.shikyuhi, 5, 2) & " 日"

        namaehyouji.Text = "氏名：" & datateigi.kojindata.shanamae

        ' The back button appears only during input, and only when the stored pay type differs
        ' from the personal data's type.
        If datateigi.kyuyo.nyukakunin = 1 And datateigi.kyuyo.shakyuku <> datateigi.kojindata.shakyuku Then
            Button2.Visible = True
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' The form closes and is disposed before the next form opens.
        Me.Close()
        Me.Dispose()

        frmzangyou.Show()

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
        ' The personal data's pay type picks the screen to return to: 1 opens frmkihonA or
        ' frmkihonB depending on menubangou, 2 opens frmhikyu, and 3 only beeps. Any other value
        ' just closes this form.
        Select Case datateigi.kojindata.shakyuku
            Case 1
                If datateigi.menusentaku.menubangou = 0 Then
                    frmkihonA.Show()
                Else
                    frmkihonB.Show()
                End If
            Case 2
                frmhikyu.Show()
            Case 3
                [Beep]()
        End Select
    End Sub

    Private Sub Suutinyu6_TextChanged(sender As System.Object, e As System.EventArgs) Handles suutinyu6.TextChanged

    End Sub
End Class
End Namespace
