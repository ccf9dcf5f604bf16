' Edits one pay period's basic-pay breakdown and shows the previous period's figures beside it for
' comparison. Leaving any of the six input boxes writes their values into the shared kyuyo record
' and recomputes the deduction and net amount. Entering the first box fills the comparison column
' from zenkyuyo, or zeros when the periods don't match. If kyuyo is already marked as entered, it
' also refills the inputs. The buttons close this form and open the next one.
Namespace Payslip
Public Class frmkihonB

    ''' <summary>
    ''' Mode 1 copies the boxes into kyuyo. Mode 2 fills the boxes from kyuyo. Both derive box 4 as
    ''' box 2 times box 3, and box 5 as kihonkyu minus ketukoujo. For example, 2 × 1500 gives 3000,
    ''' and 200000 − 3000 gives 197000.
    ''' </summary>
    Private Sub utiwakekeisan(ByVal mode As Integer)
        Select Case mode
            Case 1
                kyuyo.kinmuhi = suutinyu0.Value
                kyuyo.kihonkyu = suutinyu1.Value
                kyuyo.jikesuu = suutinyu2.Value
                kyuyo.jikehitanka = suutinyu3.Value
                suutinyu4.Text = Val(suutinyu2.Value) * Val(suutinyu3.Value)
                kyuyo.ketukoujo = suutinyu4.Value
                suutinyu5.Text = kyuyo.kihonkyu - kyuyo.ketukoujo
                kyuyo.kihongaku = suutinyu5.Value
            Case 2
                suutinyu0.Text = kyuyo.kinmuhi
                suutinyu1.Text = kyuyo.kihonkyu
                suutinyu2.Text = kyuyo.jikesuu
                suutinyu3.Text = kyuyo.jikehitanka
                ' Unlike mode 1, box 5 here uses the stored ketukoujo rather than the freshly
                ' computed box 4.
                suutinyu4.Text = Val(suutinyu2.Value) * Val(suutinyu3.Value)
                suutinyu5.Text = kyuyo.kihonkyu - kyuyo.ketukoujo
        End Select


    End Sub

    Private Sub suutinyu0_GotFocus(sender As Object, e As EventArgs) Handles suutinyu0.GotFocus
        Dim siyou As Integer = 0

        ' The previous period is shown only when it is comparable. For the first month of one
        ' specific year, that means zenkyuyo was entered. Otherwise the pay type must match, taken
        ' from kyuyo once entered and from kojindata before that.
        If kyuyo.nyukakunin = 1 Then
            If kaidata.nen = "27" And keisantuki = 1 Then
                If zenkyuyo.nyukakunin = 1 Then
                    siyou = 1
                End If
            Else
                If kyuyo.shakyuku = zenkyuyo.shakyuku Then
                    siyou = 1
                End If
            End If
        Else
            If kaidata.nen = "27" And keisantuki = 1 Then
                If zenkyuyo.nyukakunin = 1 Then
                    siyou = 1
                End If
            Else
                If kojindata.shakyuku = zenkyuyo.shakyuku Then
                    siyou = 1
                End If
            End If
        End If

        If siyou = 1 Then
            zendata0.Text = zenkyuyo.kinmuhi
            zendata1.Text = zenkyuyo.kihonkyu
            zendata2.Text = zenkyuyo.jikesuu
            zendata3.Text = zenkyuyo.jikehitanka
            zendata4.Text = Val(zenkyuyo.jikesuu) * Val(zenkyuyo.jikehitanka)
            zendata5.Text = zenkyuyo.kihonkyu - zenkyuyo.ketukoujo

        Else
            zendata0.Text = 0
            zendata1.Text = 0
            zendata2.Text = 0
            zendata3.Text = 0
            zendata4.Text = 0
            zendata5.Text = 0
        End If

        If kyuyo.nyukakunin = 1 Then
            utiwakekeisan(2)
        End If


    End Sub

    Private Sub suutinyu0_KeyDown(sender As Object, e As KeyEventArgs) Handles suutinyu0.KeyDown, suutinyu1.KeyDown, suutinyu2.KeyDown, suutinyu3.KeyDown, suutinyu4.KeyDown, suutinyu5.KeyDown
        Dim textBox1 As TextBox
        textBox1 = CType(sender, TextBox)

        Dim strA As String = Trim(textBox1.Name.Replace("suutinyu", ""))
        ' The number comes from the control name's suffix, so only box 0 beeps on Left.
        Dim bangou As Double = Val(strA)
        If bangou = 0 AndAlso e.KeyCode = Keys.Left Then
            Beep()
        End If
    End Sub

    Private Sub suutinyu0_LostFocus(sender As Object, e As EventArgs) Handles suutinyu0.LostFocus, suutinyu1.LostFocus, suutinyu2.LostFocus, suutinyu3.LostFocus, suutinyu4.LostFocus, suutinyu5.LostFocus
        utiwakekeisan(1)

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The next form is opened after this one is disposed. The data travels through the shared
        ' records, not through this form.
        Me.Close()
        Me.Dispose()

        frmzangyou.Show()
    End Sub

    Private Sub BasicPayForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim sts() As Process
        Dim processNames As String = Process.GetCurrentProcess.ProcessName
        Dim size As System.Drawing.Size
        sts = Process.GetProcessesByName(processNames)
        ' UBound above 0 means more than one process has this name, so a second instance closes at
        ' once.
        If UBound(sts) > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If

        ' The client size is captured before and after maximizing so that kakudai receives both
        ' sizes.
        size = ClientSize
        maeheight = size.Height
        maewidth = size.Width

        Me.WindowState = FormWindowState.Maximized

        size = ClientSize
        goheight = size.Height
        gowidth = size.Width
        Me.Height = goheight
        Me.Width = gowidth
        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)


        FlowLayoutPanel1.Width = kamoku0.Width + Label1.Width + Label2.Width + Label3.Width + Label4.Width + Label5.Width + 2
        FlowLayoutPanel1.Height = (kamoku0.Height + zendata0.Height + suutinyu0.Height) * 2 + 2
        keisannen = kaidata.nen
        midasi1.Text = genkeisantuki & Str(keisantuki) & " 月分　給料明細"

        ' shikyuhi is read as characters 3–4 for the month and 5–6 for the day.
        PayDateLabel.Text = "支給日: " & genshikyutuki & Mid(shikyuhi, 3, 2) & " 月 " & Mid(shikyuhi, 5, 2) & " 日"

        NameLabel.Text = "氏名：" & kojindata.shanamae

        ' This button appears only when the entered pay type differs from the personal record's
        ' type.
        If kyuyo.nyukakunin = 1 And Not (kyuyo.shakyuku = kojindata.shakyuku) Then
            Button2.Visible = True
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
        ' Type 1 only beeps, leaving no form open.
        Select Case kojindata.shakyuku
            Case 1
                Beep()
            Case 2
                frmhikyu.Show()
            Case 3
                frmjikyu.Show()
        End Select

    End Sub
End Class
End Namespace
