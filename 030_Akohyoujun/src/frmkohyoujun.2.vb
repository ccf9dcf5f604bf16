'
' 社会保険に係る定時優先改定の入力プログラム
'
Public Class Frmkohyoujun
    ''' <summary>
    ''' Holds one value per text box, indexed 1 to 26 with slot 0 left empty: odd slots are the
    ''' health insurance standard monthly amount and even slots the pension amount, in thousands of
    ''' yen, for the 13 months with index 0 to 12.
    ''' </summary>
    Public hyouren(26) As String
    Private Sub Frmkohyoujun_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '多重起動チェック
        If UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If
        '画面の大きさを設定する
        With Me.ClientSize
            ' Record the client size before maximizing so that Kakudai can scale every control
            ' from the old size to the new one.
            maeheight = .Height
            maewidth = .Width
        End With
        WindowState = FormWindowState.Maximized  '画面を最大化

        With Me.ClientSize
            goheight = .Height
            gowidth = .Width
        End With
        '現在の大きさを定着する
        Me.Height = goheight
        Me.Width = gowidth

        '項目の大きさと位置を設定する
        Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

        '初期設定
        nenhyouji.Text = "令和" & kaidata.nen & "年"
        namaehyouji.Text = kojindata.shanamae
        '1月から12月まで
        Dim tuki, r As Integer
        r = 1
        For tuki = 0 To 12
            dummytuki = tuki
            ' dummytuki is set first, then Datanyusen(9) is called, and the month's amounts are
            ' read from kyuyo afterwards.
            Call Datanyusen(9)
            '健康保険標準報酬月額
            If kyuyo.hyoujunkenpo >= 1000 Then
                ' Shown in thousands, for example 280000 becomes " 280", because Str puts a
                ' leading space before positive numbers; amounts under 1000 are shown as "0".
                hyouren(r) = Str(kyuyo.hyoujunkenpo / 1000)
            Else
                hyouren(r) = "0"
            End If
            r = r + 1
            '厚生年金標準報酬月額
            If kyuyo.hyoujunkousei >= 1000 Then
                hyouren(r) = Str(kyuyo.hyoujunkousei / 1000)
            Else
                hyouren(r) = "0"
            End If
            r = r + 1
        Next

        '表示
        Dim i As Integer
        i = 0
        ' The i-th Textex in panel order gets hyouren(i), so the panel's control order must follow
        ' the health/pension pairing by month.
        For Each cr As Control In Me.FlowLayoutPanel1.Controls
            If TypeOf cr Is NorraNex.Textex Then
                i = i + 1
                cr.Text = hyouren(i)
            End If
        Next
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'データの入力
        Textex1.Focus()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
        ' Shows the form named "frmhyouname" again, which must still be open; this button closes
        ' the screen without saving.
        Application.OpenForms().Item("frmhyouname").Visible = True '前の画面を呼び出す
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'データの入力
        Dim i As Integer
        i = 0
        For Each ctl As Control In Me.FlowLayoutPanel1.Controls
            ' Textex counts as a TextBox here, because the LostFocus handler casts it with
            ' DirectCast, so the boxes are read back in the same order they were filled.
            If TypeOf ctl Is System.Windows.Forms.TextBox Then
                i = i + 1
                hyouren(i) = ctl.Text
            End If
        Next
        Dim r, tuki As Integer
        Dim d As Double
        r = 1
        '12回の給与をみる
        For tuki = 0 To 12
            dummytuki = tuki
            Call Datanyusen(9)
            '健康保険標準報酬月額
            d = Val(hyouren(r)) * 1000
            kyuyo.hyoujunkenpo = d
            r = r + 1
            '厚生年金標準報酬月額
            d = Val(hyouren(r)) * 1000
            kyuyo.hyoujunkousei = d
            r = r + 1
            ' Each month's record is reloaded with Datanyusen(9) before both amounts are
            ' overwritten, and is then written with Datanyusen(8).
            Call Datanyusen(8)
        Next
        Me.Close()
        Me.Dispose()
        Application.OpenForms().Item("frmhyouname").Visible = True '前の画面を呼び出す
    End Sub

    Private Sub Textex1_KeyDown(sender As Object, e As KeyEventArgs) Handles Textex1.KeyDown
    End Sub
    Private Sub Textex1_LostFocus(sender As Object, e As EventArgs) Handles Textex1.LostFocus, Textex2.LostFocus, Textex3.LostFocus, Textex4.LostFocus, Textex5.LostFocus, Textex6.LostFocus, Textex7.LostFocus, Textex8.LostFocus, Textex9.LostFocus, Textex10.LostFocus, Textex11.LostFocus, Textex12.LostFocus, Textex13.LostFocus, Textex14.LostFocus, Textex15.LostFocus, Textex16.LostFocus, Textex17.LostFocus, Textex18.LostFocus, Textex19.LostFocus, Textex20.LostFocus, Textex21.LostFocus, Textex22.LostFocus, Textex23.LostFocus, Textex24.LostFocus, Textex25.LostFocus, Textex26.LostFocus
        Dim tekitex, tekikanoji As String
        Dim i, r As Integer
        ' The box number comes from the control name, for example "Textex7" gives 7, and matches
        ' its slot in hyouren.
        tekitex = Trim(DirectCast(sender, System.Windows.Forms.TextBox).Name.Replace("Textex", ""))
        tekikanoji = ""
        r = 0
        For Each cr As Control In Me.FlowLayoutPanel1.Controls
            If TypeOf cr Is NorraNex.Textex Then
                r = r + 1
                If r = Val(tekitex) Then
                    tekikanoji = cr.Text
                    Exit For
                End If
            End If
        Next
        ' Nothing happens unless the box's numeric value differs from the stored one, so leaving a
        ' box unchanged keeps any later manual edits.
        If Val(tekikanoji) <> Val(hyouren(Val(tekitex))) Then
            '値段表に反映する
            r = 0
            For Each cr As Control In Me.FlowLayoutPanel1.Controls
                If TypeOf cr Is NorraNex.Textex Then
                    r = r + 1
                    If r = Val(tekitex) Then
                        hyouren(r) = cr.Text
                        Exit For
                    End If
                End If
            Next
            '値段表を修正する
            For i = Val(tekitex) + 2 To 26 Step 2
                hyouren(i) = hyouren(Val(tekitex))
            Next
            '表示
            r = 0
            ' Redisplays all 26 boxes so the copied values appear.
            For Each cr As Control In Me.FlowLayoutPanel1.Controls
                If TypeOf cr Is NorraNex.Textex Then
                    r = r + 1
                    cr.Text = hyouren(r)
                End If
            Next
        End If
    End Sub

    Private Sub Textex17_TextChanged(sender As Object, e As EventArgs) Handles Textex17.TextChanged

    End Sub

    Private Sub Textex18_TextChanged(sender As Object, e As EventArgs) Handles Textex18.TextChanged

    End Sub

    Private Sub Textex26_TextChanged(sender As Object, e As EventArgs) Handles Textex26.TextChanged

    End Sub
End Class
