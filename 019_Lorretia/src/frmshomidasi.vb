''' <summary>
''' Form that sets up a payment run: on load it quits if another copy of the same process is
''' running, resizes itself, reads company data and shows the Reiwa year. The focus handlers turn
''' the chosen item and the three date boxes into shared values: keisantuki, dummytuki, shikyuhi and
''' shikyutuki. Button 1 hides the form and opens frmnamae, first preparing recalculation data when
''' the date qualifies. Button 2 may rewrite one employee's record and then ends the program.
''' </summary>
Public Class frmshomidasi
    ''' <summary>
    ''' The branches in both button handlers that test for 6 run only when this field holds 6.
    ''' </summary>
    Private kyushoku As Integer = 7  '年度（令和７年版：定額減税は６年のみ）
    Private Sub frmshokai_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myProcName As String
        Dim myProcesses() As System.Diagnostics.Process
        '同一プロセス名の起動プログラムの配列をえる
        myProcName = System.Diagnostics.Process.GetCurrentProcess().ProcessName
        myProcesses = System.Diagnostics.Process.GetProcessesByName(myProcName)
        '起動中のプログラムが複数あったら終了する
        If UBound(myProcesses) > 0 Then
            Me.Close() '終了する
            Me.Dispose() '破棄する
            End    'コンソールアプリケーションなら「End」
        End If
        '標準サイズを求める
        Dim ookisa As System.Drawing.Size = Me.ClientSize
        ' Both the client size before maximizing and the size after maximizing are passed to
        ' kakudai.
        maeheight = ookisa.Height
        maewidth = ookisa.Width
        Me.WindowState = FormWindowState.Maximized
        ookisa = Me.ClientSize
        goheight = ookisa.Height
        gowidth = ookisa.Width
        Me.Height = goheight
        Me.Width = gowidth
        Call kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)
        Call drvkakunin()  'USBチェック
        Call datanyusen(0)  'データクリア
        '会社データ読込
        Call kaidatanyusen(1)
        '西暦令和変換
        Dim nen As String = kaidata.nen
        xLabel1.Text = "令和" & nen & "年"
        Call datanyusen(16)
        If kaidata.shahoku = 1 Then
            Call datanyusen(10)  '社会保険料設定
        End If
        meisentaku.Focus()  'フォーカスセット
    End Sub

    Private Sub datanyu3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles datanyu3.LostFocus

        Dim nen As String
        Dim tuki As String
        Dim hi As String
        nen = datanyu1.Text
        nen = Trim(nen)
        ' Each part keeps characters two and three when it has three or more, and a single digit
        ' gets a leading zero. For example, year "6", month "6" and day "1" give "060601".
        If Len(nen) >= 3 Then
            nen = nen.Substring(1, 2)
        End If
        If Len(nen) = 1 Then
            nen = "0" & nen
        End If

        tuki = datanyu2.Text
        tuki = Trim(tuki)
        If Len(tuki) >= 3 Then
            tuki = tuki.Substring(1, 2)
        End If
        If Len(tuki) = 1 Then
            tuki = "0" & tuki
        End If

        hi = datanyu3.Text
        hi = Trim(hi)
        If Len(hi) >= 3 Then
            hi = hi.Substring(1, 2)
        End If
        If Len(hi) = 1 Then
            hi = "0" & hi
        End If
        shikyuhi = nen & tuki & hi  '支給日データセット
        ' The month comes from the raw text through Val, without the padding used for shikyuhi.
        shikyutuki = Val(datanyu2.Text)  '支給月データセット
        shouyo.shikyuhi = shikyuhi

    End Sub

    Private Sub meisentaku_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles meisentaku.GotFocus
        Label7.Text = "１．" & shomeishou(1)
        Label8.Text = "２．" & shomeishou(2)
        Label9.Text = "３．" & shomeishou(3)
        Label10.Text = "４．" & shomeishou(4)
    End Sub

    Private Sub meisentaku_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles meisentaku.LostFocus

        Panel2.Visible = False
        ' dummytuki keeps the raw value, even 0, so a later recalculation is skipped when nothing
        ' was chosen. keisantuki falls back to 1.
        keisantuki = meisentaku.Value
        dummytuki = keisantuki  '再計算データ保存用
        If keisantuki = 0 Then
            keisantuki = 1  '未選択の場合１とする
        End If
        shomei.Text = shomeishou(keisantuki)

    End Sub

    Private Sub xCmdBtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xCmdBtn1.Click
   
        Me.Visible = False
        Call datanyusen(10)  '社会保険料設定
        ' Val of the six-digit date is compared as a number, so "060601" gives 60601 and passes.
        ' And evaluates both sides.
        If kyushoku = 6 And Val(shikyuhi) >= 60601 Then
            dummytuki = keisantuki  '再計算データ保存用
            Call gzdatanyusen(24)  '簡易表前回保険料データセット
            Call gzdatanyusen(27)  '課税互助会データセット
            ' Before the revision, the current next-deduction count is saved in dummykai and then
            ' raised by one. After it, the saved count is taken from teigenkai.kai.
            If teigenkai.nyukakunin = 0 Then  '改定前
                dummykai = teigentugi.tuginokoujokai
                teigentugi.tuginokoujokai = teigentugi.tuginokoujokai + 1
            ElseIf teigenkai.nyukakunin = 1 Then  '改定後
                dummykai = teigenkai.kai  '再計算用の会
            End If
        End If
        '賞与支払画面表示
        frmnamae.Show()

    End Sub

    Private Sub xCmdBtn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xCmdBtn2.Click

        Dim sha As Integer
        Dim dummyname As String

        If kyushoku = 6 AndAlso dummytuki >= 1 Then
            '再計算の場合
            dummyname = Fname & "\" & "gzshouyogenzei" & ".k" & LTrim(Str(dummytuki))
            FileOpen(9, dummyname, OpenMode.Random, , , Len(teigengaku))
            '給与ファイルオープン
            For sha = 1 To kaidata.maxsha
                '各人別データループ
                Call gzdatashoki(1)  '給与課税項目クリア(変数毎)処理
                FileGet(9, teigengaku, sha)  '対象人員のデータセット
                ' Only the first employee who matches is processed, because Exit For leaves the
                ' loop right after the rewrite.
                If teigengaku.nyukakunin = 1 And teigengaku.toukoujo >= 1 Then
                    '改定後加入の場合
                    teigenkai.nyukakunin = 1
                    teigenkai.tuki = dummytuki  '金額改定後給与月
                    teigenkai.kai = dummykai  '金額改定後加入会
                    teigenkai.shubetu = 2  '種別（改定後）
                    Call gzdatanyusen(29)  '社会保険料計算
                    '控除金額セット
                    teigenkahi.nyukakunin = 1
                    teigenkahi.shubetu = 2  '種別（改定後) 
                    teigenkahi.koujokai = dummykai
                    teigenkahi.shukyuutuki = dummytuki
                    teigenkahi.shukyuutukihi = shikyuhi
                    Call gzdatanyusen(22)  '控除保険料履歴保存
                    Call gzdatanyusen(23)  '給与データファイル書替処理
                    Exit For
                End If
            Next
            FileClose(9)  '給与ファイル終了
        End If

        End  '終了
    End Sub

    Private Sub datanyu1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles datanyu1.LostFocus
        Dim nen As String
        nen = datanyu1.Text
        nen = Trim(nen)
        ' Years of 31 or more are reduced by 30, so "36" becomes " 6". Str adds the leading space,
        ' which the date handler trims later.
        If Val(nen) >= 31 Then
            nen = Str(Val(nen) - 30)
        End If
        datanyu1.Text = nen
    End Sub

    Private Sub meisentaku_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles meisentaku.TextChanged

    End Sub
End Class
