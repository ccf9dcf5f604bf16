''' <summary>
''' Sets up one screen of the payroll program: on load it stops if another copy of the program is
''' running, scales the form to a maximized window, and builds its headings from shared values in
''' datateigi. When the first input field first gets focus, the records are read through
''' nyusen.datanyusen, which reads the slot held in datateigi.dummytuki, so each read sets dummytuki
''' first. Results go into shared records such as datateigi.shouyo, zenshouyo and zenkyuyo. Moving
''' into the third field multiplies the first two inputs, and the button hands control to frmshomei.
''' </summary>
Public Class frmshokihon

    ''' <summary>
    ''' GetProcessesByName also returns this process, so UBound is 0 when it runs alone and 1 or
    ''' more when a second copy exists; in that case the form closes before any setup.
    ''' </summary>
    Private Sub frmshokihon_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load 'フォームロード

        Dim Temp As String
        Dim Myps() As Process
        Dim intUbound As Integer

        '多重起動のチェック
        Temp = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        Myps = System.Diagnostics.Process.GetProcessesByName(Temp)

        intUbound = UBound(Myps)

        If intUbound > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If

        'フォーム画面の大きさの変更 

        datateigi.maeheight = Me.ClientSize.Height
        datateigi.maewidth = Me.ClientSize.Width

        Me.WindowState = FormWindowState.Maximized

        datateigi.goheight = Me.ClientSize.Height
        datateigi.gowidth = Me.ClientSize.Width

        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth

        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)

        ' Panel width is the three label widths plus 2, and its height is one label plus two input
        ' heights plus 2.
        FlowLayoutPanel1.Width = Label1.Width + Label2.Width + Label3.Width + 2
        FlowLayoutPanel1.Height = Label1.Height + zendata0.Height + suutinyu0.Height + 2
        midasi1.Text = "令和 " & datateigi.keisannen & " 年 " & datateigi.shomeishou(datateigi.keisantuki)
        ' Mid takes characters 3-4 and 5-6 of shikyuhi as month and day; for "xx0615" it shows 06
        ' and 15.
        shikyuwaku.Text = "支給日 令和 " & datateigi.keisannen & " 年 " & Mid(datateigi.shikyuhi, 3, 2) & " 月 " & Mid(datateigi.shikyuhi, 5, 2) & " 日"
        ' Giving focus here fires suutinyu0_GotFocus, which performs the first data read.
        suutinyu0.Focus()

    End Sub

    ''' <summary>
    ''' kubun 0 reads records into the shared state, 1 computes from the inputs, and 2 copies the
    ''' shouyo record to the inputs.
    ''' </summary>
    Private Sub utiwakekeisan(ByVal kubun As Integer) 'データ読込み
        Select Case kubun

            Case 0 '基本額の読込み
                ' With no valid shano, no slots are read and shouyoruikei keeps its earlier value.
                If datateigi.kojindata.shano >= 1 Then
                    shoukeisan.shouyoruikei = 0
                    Dim map As Integer

                    ' Slots 5 to 8 count only when confirmed and when characters 3-6 of their
                    ' shikyuhi read as 401 or more; "xx0410" gives 410 and counts, "xx0315" gives
                    ' 315 and does not.
                    For map = 5 To 8
                        datateigi.dummytuki = map
                        nyusen.datanyusen(19) '読込み
                        If datateigi.shouyo.nyukakunin = 1 _
                        And Val(Trim(Mid(datateigi.shouyo.shikyuhi, 3, 4))) >= 401 _
                    Then
                            shoukeisan.shouyoruikei = shoukeisan.shouyoruikei + datateigi.shouyo.sougaku
                        End If
                    Next

                    ' Pay months 1 to 3 add slots 1 to 4 paid before the current pay
                    ' date.
                    If datateigi.shikyutuki <= 3 Then
                        Dim tuki As Integer
                        For tuki = 1 To 4
                            datateigi.dummytuki = tuki
                            nyusen.datanyusen(19) '読込み
                            If datateigi.shouyo.nyukakunin = 1 _
                            And Val(Trim(Mid(datateigi.shouyo.shikyuhi, 3, 4))) < Val(Trim(Mid(datateigi.shikyuhi, 3, 4))) _
                            Then
                                shoukeisan.shouyoruikei = shoukeisan.shouyoruikei + datateigi.shouyo.sougaku
                            End If
                        Next
                    Else
                        ' For pay months above 3, the total restarts here, so only slots 1 to 4
                        ' dated from 401 up to the current pay date count.
                        shoukeisan.shouyoruikei = 0
                        Dim tuki As Integer
                        For tuki = 1 To 4
                            datateigi.dummytuki = tuki
                            nyusen.datanyusen(19) '読込み
                            If datateigi.shouyo.nyukakunin = 1 _
                            And Val(Trim(Mid(datateigi.shouyo.shikyuhi, 3, 4))) >= 401 _
                            And Val(Trim(Mid(datateigi.shouyo.shikyuhi, 3, 4))) < Val(Trim(Mid(datateigi.shikyuhi, 3, 4))) _
                            Then
                                shoukeisan.shouyoruikei = shoukeisan.shouyoruikei + datateigi.shouyo.sougaku
                            End If
                        Next
                    End If


                End If
                ' After datashoki(2), zenshouyo starts as a copy of the initialized record and is
                ' kept when no confirmed earlier record exists.
                datateigi.datashoki(2) '初期化
                datateigi.zenshouyo = datateigi.shouyo

                If datateigi.kojindata.shano >= 1 Then '読込み

                    ' For keisantuki 2 this reads slot 6; its record replaces zenshouyo only if
                    ' confirmed.
                    datateigi.dummytuki = datateigi.keisantuki + 4 '月に４ヶ月を加える

                    nyusen.datanyusen(19) '読込み

                    If datateigi.shouyo.nyukakunin = 1 Then
                        datateigi.zenshouyo = datateigi.shouyo
                    End If

                    ' An unconfirmed current slot takes the confirmed earlier record, so the
                    ' inputs open prefilled.
                    datateigi.dummytuki = datateigi.keisantuki '読込み
                    nyusen.datanyusen(19) '読込み
                    If datateigi.shouyo.nyukakunin <> 1 And datateigi.zenshouyo.nyukakunin = 1 Then
                        datateigi.shouyo = datateigi.zenshouyo  '読込み 不要のデータは 離してコピー（重要！！）
                    End If
                End If
                namaehyouji.Text = "氏名：" & datateigi.kojindata.shanamae

                '前月の給料基本額の読込み
                datateigi.dummytuki = Val(Trim(Mid(datateigi.shikyuhi, 3, 2))) - 1 '一月前の月にセット
                nyusen.datanyusen(9) '給与データ読込み
                datateigi.zenkyuyo = datateigi.kyuyo

                ' huyou comes from the previous kyuyo record only when the current record is
                ' unconfirmed and that record is confirmed.
                If datateigi.shouyo.nyukakunin <> 1 And datateigi.zenkyuyo.nyukakunin = 1 Then
                    datateigi.shouyo.huyou = datateigi.zenkyuyo.huyou
                End If

                zenkihon.Text = datateigi.zenkyuyo.kihongaku


            Case 1 '基本額データのセット
                ' For example, 300000 with rate 2.5 gives 750000 in suutinyu2.
                datateigi.shouyo.kihongaku = suutinyu0.Value
                datateigi.shouyo.shikyuritu = suutinyu1.Value
                datateigi.shouyo.kihonkyu = datateigi.shouyo.kihongaku * datateigi.shouyo.shikyuritu
                suutinyu2.Text = datateigi.shouyo.kihonkyu
            Case 2 '基本額データの表示
                suutinyu0.Text = datateigi.shouyo.kihongaku
                suutinyu1.Text = suutinyu1.shosuhyouji(datateigi.shouyo.shikyuritu)
                suutinyu2.Text = datateigi.shouyo.kihonkyu
        End Select
    End Sub
    ''' <summary>
    ''' Set once per form instance and never cleared, so the read in suutinyu0_GotFocus happens only
    ''' once.
    ''' </summary>
    Private yomikomizumi As Boolean
    ''' <summary>
    ''' Reads the data only the first time the first field gets focus, so returning to it keeps the
    ''' amounts typed on screen.
    ''' </summary>
    Private Sub suutinyu0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu0.GotFocus

        If yomikomizumi Then Exit Sub
        yomikomizumi = True
        utiwakekeisan(0) '基本額落込み

        zenkihon.Text = datateigi.zenkyuyo.kihongaku
        zendata0.Text = datateigi.zenshouyo.kihongaku
        zendata1.Text = zendata1.shosuhyouji(datateigi.zenshouyo.shikyuritu)
        zendata2.Text = datateigi.zenshouyo.kihonkyu

        ' Shows the confirmation flag until suutinyu2 gets focus and replaces it with kihongaku.
        Label5.Text = datateigi.shouyo.nyukakunin

        utiwakekeisan(2) '基本額データの表示
        If datateigi.shouyo.nyukakunin = 1 Then 'データが有った時の処理
            utiwakekeisan(2) '基本額データの表示
        End If

    End Sub

    ''' <summary>
    ''' Values entered here survive in datateigi.shouyo after this form is disposed, for frmshomei
    ''' to use.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        '次の画面へ
        Me.Close()
        Me.Dispose()
        frmshomei.Show()
        frmshomei.suutinyu1.Focus()
    End Sub

    ''' <summary>
    ''' The product is recomputed each time this field gets focus, so it reflects whatever suutinyu0
    ''' and suutinyu1 hold at that moment.
    ''' </summary>
    Private Sub suutinyu2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu2.GotFocus  '基本額データの登録
        utiwakekeisan(1) '基本額データの登録
        Label5.Text = datateigi.shouyo.kihongaku
    End Sub

    Private Sub suutinyu1_TextChanged(sender As System.Object, e As System.EventArgs) Handles suutinyu1.TextChanged

    End Sub
End Class
