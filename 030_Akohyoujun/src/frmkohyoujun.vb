' Shows and edits twenty-six amounts in thousands, two for each index 0 to 12. Each pair comes
' from datateigi.kyuyo's hyoujunkenpo and hyoujunkousei after nyusen.datanyusen(9) runs for that
' index. The hyouren array carries them between steps: Load fills it and the boxes, an edit copies
' forward, and Button1 writes each pair back with datanyusen(8). Both buttons that leave close
' this form and make frmhyouname visible again.
Imports NorraNex
Public Class frmkohyoujun
    ''' <summary>
    ''' Slots 1 to 26 are used, with odd slots holding hyoujunkenpo and even slots hyoujunkousei;
    ''' slot 0 stays unset, and the nth textex in FlowLayoutPanel1 shows slot n.
    ''' </summary>
    Public hyouren(26) As String
    Private Sub frmkohyoujun_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '二重起動をチェックする
        Dim p As Process = Process.GetCurrentProcess

        Dim ps() As Process = Process.GetProcessesByName(p.ProcessName)

        ' The current process is in the list, so an upper bound above zero means another process
        ' of the same name is running, and End stops this one.
        If UBound(ps) > 0 Then
            '既に起動していると判断する
            Me.Close()
            Me.Dispose()
            End
        End If

        'この値は、サイズ変更後のフォームのクライアント領域のサイズを取得する
        datateigi.maeheight = Me.ClientSize.Height
        datateigi.maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        datateigi.goheight = Me.ClientSize.Height
        datateigi.gowidth = Me.ClientSize.Width
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth
        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)
        nenhyouji.Text = "令和" + datateigi.kaidata.nen + "年"
        namaehyouji.Text = datateigi.kojindata.shanamae
        Dim k As Integer = 0
        Dim z As Integer = 1
        For k = 0 To 12
            datateigi.dummytuki = k
            nyusen.datanyusen(9)
            ' Amounts under 1000 show as "0"; otherwise 280000 becomes Str(280), which carries a
            ' leading space for positive numbers.
            If datateigi.kyuyo.hyoujunkenpo >= 1000 Then
                hyouren(z) = Str(datateigi.kyuyo.hyoujunkenpo / 1000)
            Else
                hyouren(z) = "0"
            End If
            z = z + 1
            If datateigi.kyuyo.hyoujunkousei >= 1000 Then
                hyouren(z) = Str(datateigi.kyuyo.hyoujunkousei / 1000)
            Else
                hyouren(z) = "0"
            End If
            z = z + 1
        Next
        Dim x As Integer = 0
        For Each cnt As Control In FlowLayoutPanel1.Controls
            If TypeOf cnt Is textex Then
                x = x + 1
                cnt.Text = hyouren(x)
            End If
        Next
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Textex1.Focus()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
        Application.OpenForms.Item("frmhyouname").Visible = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim x As Integer = 0
        For Each cnt As Control In FlowLayoutPanel1.Controls
            If TypeOf cnt Is TextBox Then
                x = x + 1
                hyouren(x) = cnt.Text
            End If
        Next
        ' r walks the same order as Load, so index k reads slots 2k+1 and 2k+2, e.g. k 3 uses
        ' slots 7 and 8; Val drops the leading space, so " 280" stores 280000.
        Dim r As Integer = 1
        Dim k As Integer = 0
        For k = 0 To 12
            datateigi.dummytuki = k '給与の前１２月からの修正
            nyusen.datanyusen(9)
            datateigi.kyuyo.hyoujunkenpo = Val(hyouren(r)) * 1000
            r = r + 1
            datateigi.kyuyo.hyoujunkousei = Val(hyouren(r)) * 1000
            r = r + 1
            nyusen.datanyusen(8)
        Next
        Me.Close()
        Me.Dispose()
        Application.OpenForms.Item("frmhyouname").Visible = True
    End Sub

    Private Sub Textex1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textex1.KeyDown

    End Sub
    Private Sub Textex1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex1.LostFocus, Textex2.LostFocus, Textex26.LostFocus, Textex25.LostFocus, Textex24.LostFocus, Textex23.LostFocus, Textex22.LostFocus, Textex21.LostFocus, Textex20.LostFocus, Textex19.LostFocus, Textex18.LostFocus, Textex17.LostFocus, Textex16.LostFocus, Textex15.LostFocus, Textex14.LostFocus, Textex13.LostFocus, Textex12.LostFocus, Textex11.LostFocus, Textex10.LostFocus, Textex9.LostFocus, Textex8.LostFocus, Textex7.LostFocus, Textex6.LostFocus, Textex5.LostFocus, Textex4.LostFocus, Textex3.LostFocus
        'LostFocusイベントハンドラ
        'イベントを発生させたコントロールを取得
        Dim tb As TextBox = CType(sender, TextBox)
        Dim nn, mm As String
        Dim p As Integer
        Dim k As Integer
        ' The digits after "Textex" are taken as the slot index, which matches only while the
        ' controls sit in FlowLayoutPanel1 in that numeric order.
        nn = Trim(tb.Name.Replace("Textex", ""))
        mm = ""
        p = 0
        For Each cnt As Control In FlowLayoutPanel1.Controls
            If TypeOf cnt Is textex Then
                p = p + 1
                If p = Val(nn) Then
                    mm = cnt.Text
                    Exit For
                End If
            End If
        Next
        ' Nothing happens unless the numeric value changed; Val treats " 280" and "280" as equal.
        If Val(mm) <> Val(hyouren(Val(nn))) Then
            p = 0
            For Each cnt As Control In FlowLayoutPanel1.Controls
                If TypeOf cnt Is textex Then
                    p = p + 1
                    If p = Val(nn) Then
                        hyouren(p) = cnt.Text
                        Exit For
                    End If
                End If
            Next
            ' Stepping by two keeps to slots of the same kind, so editing Textex4 copies its value
            ' into slots 6, 8 and on up to 26, while earlier slots are left alone.
            For k = Val(nn) + 2 To 26 Step 2
                hyouren(k) = hyouren(Val(nn))
            Next
            p = 0
            ' Every box is rewritten so the copied values show at once.
            For Each cnt As Control In FlowLayoutPanel1.Controls
                If TypeOf cnt Is textex Then
                    p = p + 1
                    cnt.Text = hyouren(p)
                End If
            Next
        End If
    End Sub

    Private Sub Textex17_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textex17.TextChanged

    End Sub

    Private Sub Textex18_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textex18.TextChanged

    End Sub

    Private Sub Textex26_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Textex26.TextChanged

    End Sub
End Class
