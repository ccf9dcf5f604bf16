Public Class frmzenshoku

    Private zenshokuyomikomizumi As Boolean = False

    Private Sub frmzenshoku_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        drvkakunin()
        datanyusen(31)
    End Sub

    Private Sub zenshokuokikae(kubun As Integer)   'Shortで切り換え 
        ' Only kubun 0 clears the boxes; any other value does nothing.
        Select Case kubun
            Case 0
                zenkainyu.Text = ""     '会社名
                zenjyunyu.Text = ""     '会社住所
                zendatanyu1.Value = 0   '課税対象額
                zendatanyu2.Value = 0   '社会保険料額
                zendatanyu3.Value = 0   '源泉税額
        End Select
    End Sub

    Private Sub zenbtn1_Click(sender As Object, e As EventArgs) Handles zenbtn1.Click, zenbtn3.Click, zenbtn2.Click
        Dim btn As Button = DirectCast(sender, Button)
        Dim v As String = Trim(btn.Name.Replace("zenbtn", ""))
        Dim num As Integer
        ' Buttons are told apart by the digit after "zenbtn" in their Name, so renaming a button
        ' changes what it does; a name without 1, 2 or 3 leaves num at 0 and the form just closes.
        Select Case Val(v)
            Case 1
                num = 1
            Case 2
                num = 2
            Case 3
                num = 3
        End Select

        ' Case 2 (登録しない) has no branch here, so it closes without touching zenshokudata.
        Select Case num
            Case 1
                zenshokudata.nyukakunin = 1          'データの入力確認 0:未入力 1:入力
                zenshokudata.shogo = zenkainyu.Text  '会社名
                zenshokudata.tokoro = zenjyunyu.Text '会社住所
                zenshokudata.kazei = zendatanyu1.Value   '課税対象額
                zenshokudata.shakei = zendatanyu2.Value  '社会保険料額
                zenshokudata.gensen = zendatanyu3.Value  '源泉税額

                datanyusen(34)  '特別処理

                ' The name is blanked before datanyusen(31), so the boxes below show only what
                ' that call leaves in zenshokudata.
                zenshokudata.shogo = ""
                datanyusen(31)  ''支払一覧表示        増減
                zenkainyu.Text = zenshokudata.shogo     '会社名
                zenjyunyu.Text = zenshokudata.tokoro    '会社住所
                zendatanyu1.Text = zenshokudata.kazei   '課税対象額
                zendatanyu2.Text = zenshokudata.shakei  '社会保険料額
                zendatanyu3.Text = zenshokudata.gensen  '源泉税額
            Case 3
                zenshokudata.nyukakunin = 0          'データの入力確認 0:未入力 1:入力
                zenshokudata.shogo = ""    '会社名
                zenshokudata.tokoro = ""   '会社住所
                zenshokudata.kazei = 0   '課税対象額
                zenshokudata.shakei = 0  '社会保険料額
                zenshokudata.gensen = 0  '源泉税額
                datanyusen(34)  '特別処理
        End Select
        '**********************************************************
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' The first time the name box gets focus, all five boxes are filled from zenshokudata;
    ''' later focus changes leave the typed values as they are.
    ''' </summary>
    Private Sub zenkainyu_GotFocus(sender As Object, e As EventArgs) Handles zenkainyu.GotFocus
        '   前職データの部分更新
        ''----------------------------------------------------------------------
        If zenshokuyomikomizumi Then Exit Sub
        zenshokuyomikomizumi = True
        zenkainyu.Text = zenshokudata.shogo     '会社名
        zenjyunyu.Text = zenshokudata.tokoro    '会社住所
        zendatanyu1.Text = zenshokudata.kazei   '課税対象額
        zendatanyu2.Text = zenshokudata.shakei  '社会保険料額
        zendatanyu3.Text = zenshokudata.gensen  '源泉税額
        ''---------------------------------------------------------------------
    End Sub
End Class
