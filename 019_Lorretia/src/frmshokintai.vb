''' <summary>
''' Builds a maximized input screen for a 勤怠 base value, rate and amount, showing the previous
''' figures from zenshouyo beside the current ones in shouyo. On load it closes itself if another
''' process with the same name exists, otherwise rescales its controls through datateigi.kakudai and
''' fills the headings. Focusing suutinyu3 shows the previous values, plus stored current ones when
''' shouyo.nyukakunin is 1. Focusing suutinyu5 computes and stores the amount, and Button1 returns
''' to frmshomei.
''' </summary>
Public Class frmshokintai

    Private Sub frmshokintai_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'ﾌﾟﾛｾｽの二重起動をﾁｪｯｸする
        Dim nowProc As System.Diagnostics.Process = _
        System.Diagnostics.Process.GetCurrentProcess()
        '同じ名前のプロセスを取得する
        Dim ps() As System.Diagnostics.Process = _
        System.Diagnostics.Process.GetProcessesByName( _
        nowProc.ProcessName)

        ' The list includes this process, so UBound above 0 means at least two exist; with two
        ' running, UBound is 1 and this instance closes.
        If UBound(ps) > 0 Then
            '既に起動していると判断する
            '自分を終了する
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If

        ' 現在のフォームの大きさを MAEWIDTH, MAEHEIGHT に記録
        datateigi.maewidth = Me.ClientSize.Width
        datateigi.maeheight = Me.ClientSize.Height

        ' 全画面に最大化
        Me.WindowState = FormWindowState.Maximized

        ' 最大化したフォームの大きさを
        ' GOWIDTH, GOHEIGHT に記録
        datateigi.gowidth = Me.ClientSize.Width
        datateigi.goheight = Me.ClientSize.Height

        ' 子コントロールを移動、リサイズする
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth

        ' Passes the size recorded before maximizing and the size after, so kakudai can scale
        ' children by their ratio.
        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)

        '仮想ラベルのサイズ変更
        FlowLayoutPanel1.Width = Label6.Width + Label7.Width + Label8.Width + 2
        FlowLayoutPanel1.Height = Label6.Height + zendata3.Height + suutinyu3.Height + 2

        midasi1.Text = "令和 " & keisannen & " 年 " & shomeishou(keisantuki)
        ' Characters 3–4 of shikyuhi give the month and 5–6 the day, e.g. "240612" yields "06" and
        ' "12".
        shikyuwaku.Text = "支給日 令和 " & keisannen & " 年 " & Mid(shikyuhi, 3, 2) & " 月 " & Mid(shikyuhi, 5, 2) & " 日"

        namaehyouji.Text = "氏名：" & kojindata.shanamae
        '控除額の入力
        'nyukakunin=1, 支給日 範囲、控除額の入力済み,
        suutinyu3.Focus()

    End Sub

    Private Sub utiwakekeisan(a As Integer)
        '前回、今回の勤怠額を計算する
        '1=前回データの計算
        '2=今回データの表示
        Select Case a
            Case 1
                shouyo.kintaikihon = suutinyu3.Value
                shouyo.kintairitu = suutinyu4.Value
                ' Stores the amount as base × rate, e.g. 100000 × 2 gives 200000.
                shouyo.kintaigaku = shouyo.kintaikihon * shouyo.kintairitu

                suutinyu5.Text = shouyo.kintaigaku
            ' Writes the stored shouyo values back without recomputing.
            Case 2
                suutinyu3.Text = shouyo.kintaikihon
                suutinyu4.Text = shouyo.kintairitu
                suutinyu5.Text = shouyo.kintaigaku
        End Select
    End Sub

    Private Sub suutinyu3_GotFocus(sender As Object, e As System.EventArgs) Handles suutinyu3.GotFocus
        zendata3.Text = zenshouyo.kintaikihon
        zendata4.Text = Val(zenshouyo.kintairitu)
        zendata5.Text = zenshouyo.kintaigaku

        If shouyo.nyukakunin = 1 Then
            utiwakekeisan(2)
        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
        Me.Dispose()
        frmshomei.Show()
        frmshomei.suutinyu7.Focus()
    End Sub

    Private Sub suutinyu5_GotFocus(sender As Object, e As System.EventArgs) Handles suutinyu5.GotFocus
        ' Recomputes whenever suutinyu5 gains focus, so the amount tracks the current base and
        ' rate.
        Call utiwakekeisan(1)
    End Sub
End Class
