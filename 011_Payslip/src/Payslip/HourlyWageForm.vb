' Form that reads seven input boxes into datateigi.kyuyo, computes kihonkyu from them, and shows
' the matching datateigi.zenkyuyo values beside them. utiwakekeisan is the shared routine: mode 1
' copies the boxes into kyuyo and derives the amount, mode 2 copies kyuyo back into the boxes, and
' mode 3 zeroes them. Every box runs mode 1 on LostFocus, and focusing suutinyu0 fills the zendata
' boxes before running mode 2. Load sizes the form and builds its headings from datateigi, and
' each button closes this form and opens another.
Namespace Payslip
Public Class frmjikyu
    ''' <summary>
    ''' Any mode other than 1, 2 or 3 does nothing.
    ''' </summary>
    Private Sub utiwakekeisan(ByVal mode As Integer)
        Select Case mode
            Case 1
                datateigi.kyuyo.kinmuhi = suutinyu0.Value
                datateigi.kyuyo.jikesuu = suutinyu1.Value
                datateigi.kyuyo.jikehun = suutinyu2.Value
                datateigi.kyuyo.jikehitanka = suutinyu3.Value
                ' suutinyu2 is divided by 60 and added to suutinyu1 only when it is at least 1.
                ' For example, 8, 30 and 1000 give (8 + 30/60) × 1000 = 8500, while 8, 0 and 1000
                ' give 8 × 1000 = 8000.
                If Val(suutinyu2.Value) >= 1 Then
                    suutinyu4.Text = (Val(suutinyu1.Value) + Val(suutinyu2.Value) / 60) * Val(suutinyu3.Value)
                Else
                    suutinyu4.Text = Val(suutinyu1.Value) * Val(suutinyu3.Value)
                End If
                ' kihonkyu is parsed back from the box just written, kihongaku takes the same
                ' amount, and ketukoujo is reset to 0.
                datateigi.kyuyo.kihonkyu = Decimal.Parse(suutinyu4.Value)
                datateigi.kyuyo.ketukoujo = 0
                datateigi.kyuyo.kihongaku = datateigi.kyuyo.kihonkyu
                datateigi.kyuyo.yukyuhi = suutinyu5.Value
                datateigi.kyuyo.yukyuzan = suutinyu6.Value

            Case 2
                suutinyu0.Text = datateigi.kyuyo.kinmuhi
                suutinyu1.Text = datateigi.kyuyo.jikesuu
                suutinyu2.Text = datateigi.kyuyo.jikehun
                suutinyu3.Text = datateigi.kyuyo.jikehitanka
                suutinyu4.Text = datateigi.kyuyo.kihonkyu
                suutinyu5.Text = datateigi.kyuyo.yukyuhi
                suutinyu6.Text = datateigi.kyuyo.yukyuzan
            Case 3
                suutinyu0.Text = 0
                suutinyu1.Text = 0
                suutinyu2.Text = 0
                suutinyu3.Text = 0
                suutinyu4.Text = 0
                suutinyu5.Text = 0
                suutinyu6.Text = 0
        End Select
    End Sub
    Private Sub suutinyu0_GotFocus(sender As Object, e As EventArgs) Handles suutinyu0.GotFocus
        ' shori is set to 1 only when the zenkyuyo values should be shown; otherwise every zendata
        ' box gets 0.
        Dim shori As Integer = 0
        If datateigi.kyuyo.nyukakunin = 1 Then
            ' When kaidata.nen equals cdnen and keisantuki is 1, zenkyuyo.nyukakunin alone
            ' decides; otherwise the shakyuku values must match.
            If (datateigi.kaidata.nen = datateigi.cdnen And datateigi.keisantuki = 1) Then
                If datateigi.zenkyuyo.nyukakunin = 1 Then
                    shori = 1
                End If
            Else
                If datateigi.kyuyo.shakyuku = datateigi.zenkyuyo.shakyuku Then
                    shori = 1
                End If
            End If
        Else
            ' This is the same test as above, but it compares against kojindata.shakyuku because
            ' kyuyo.nyukakunin is not 1.
            If (datateigi.kaidata.nen = datateigi.cdnen And datateigi.keisantuki = 1) Then
                If datateigi.zenkyuyo.nyukakunin = 1 Then
                    shori = 1
                End If
            Else
                If datateigi.kojindata.shakyuku = datateigi.zenkyuyo.shakyuku Then
                    shori = 1
                End If
            End If
        End If
        If shori = 1 Then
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
        utiwakekeisan(2)
    End Sub
    Private Sub suutinyu0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles suutinyu0.KeyDown, suutinyu1.KeyDown, suutinyu2.KeyDown, suutinyu3.KeyDown, suutinyu4.KeyDown, suutinyu5.KeyDown, suutinyu6.KeyDown
        '現在のテキストボックスの位置（左上）から何列目か？
        Dim cbox As TextBox = sender
        ' The digit after "suutinyu" in the control name gives the column. Only column 0 reacts,
        ' and it beeps on Left.
        Dim kabangou As String = Trim(cbox.Name.Replace("suutinyu", ""))
        Dim bangou As Double = Val(kabangou)
        If bangou = 0 Then
            If e.KeyCode = Keys.Left Then
                Beep()
            End If
        End If
    End Sub
    Private Sub suutinyu0_LostFocus(sender As Object, e As EventArgs) Handles suutinyu0.LostFocus, suutinyu1.LostFocus, suutinyu2.LostFocus, suutinyu3.LostFocus, suutinyu4.LostFocus, suutinyu5.LostFocus, suutinyu6.LostFocus
        utiwakekeisan(1)
    End Sub
    Private Sub frmjikyu_Load(sender As Object, e As EventArgs) Handles Me.Load
        '2重起動禁止
        Dim myProcessName As String = Process.GetCurrentProcess.ProcessName
        Dim myProcesses() As Process = Process.GetProcessesByName(myProcessName)
        ' GetProcessesByName also returns this process, so an upper bound above 0 means another
        ' process with the same name exists, and the form closes.
        If UBound(myProcesses) > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        ' The client size is recorded before and after maximizing, so kakudai receives both the
        ' old and the new dimensions.
        datateigi.maeheight = Me.ClientSize.Height
        datateigi.maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        datateigi.goheight = Me.ClientSize.Height
        datateigi.gowidth = Me.ClientSize.Width
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth
        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)
        FlowLayoutPanel1.Width = kamoku0.Width + Label1.Width + Label2.Width + Label3.Width + Label8.Width + Label9.Width + 2 + 1  'borderstyleで2
        FlowLayoutPanel1.Height = Label1.Height + zendata0.Height + suutinyu0.Height + 2 'borderstyleで2
        datateigi.keisannen = datateigi.kaidata.nen
        Label14.Text = datateigi.genkeisantuki & Str(datateigi.keisantuki) & " 月分　給料明細"
        ' Characters 3–4 of shikyuhi become the month and characters 5–6 the day; for example,
        ' "0425" in those places gives "04 月 25 日".
        Label10.Text = "支給日: " & datateigi.genshikyutuki & Mid(datateigi.shikyuhi, 3, 2) & " 月 " & Mid(datateigi.shikyuhi, 5, 2) & " 日"
        NameLabel.Text = "氏名：" & datateigi.kojindata.shanamae
        ' Button2 appears only for entered data whose shakyuku differs from the one in kojindata.
        If datateigi.kyuyo.nyukakunin = 1 And datateigi.kyuyo.shakyuku <> datateigi.kojindata.shakyuku Then
            Button2.Visible = True
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
        Me.Dispose()
        frmzangyou.Show()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
        ' A shakyuku of 1 opens frmkihonA or frmkihonB depending on menubangou, 2 opens frmhikyu,
        ' 3 only beeps, and any other value opens no form.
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
                Beep()
        End Select
    End Sub


    ''' <summary>
    ''' No action is taken here; suutinyu6 is read into kyuyo only by the LostFocus handler.
    ''' </summary>
    Private Sub suutinyu6_TextChanged(sender As Object, e As EventArgs) Handles suutinyu6.TextChanged
    End Sub
End Class
End Namespace
