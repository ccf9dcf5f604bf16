''' <summary>
''' Runs one instance of a bonus entry screen: on load it closes if another copy is already running,
''' then scales the form to its maximized size and fills the headings. The record is loaded only the
''' first time suutinyu0 gets focus: Utiwakekeisan(0) sets dummytuki, calls datanyusen and reads the
''' shared shouyo, zenshouyo and zenkyuyo values to build the running bonus total and the defaults.
''' Case 2 then shows the record in the fields. Case 1 reads the fields back and multiplies them.
''' Button1 closes this form and returns to frmshomei.
''' </summary>
Public Class Frmshokihon

    Private Sub Frmshokihon_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim p() As System.Diagnostics.Process
        Dim pCur As System.Diagnostics.Process
        pCur = System.Diagnostics.Process.GetCurrentProcess
        '配列に同じ名前のプロセスオブジェクト配列を取得する
        p = System.Diagnostics.Process.GetProcessesByName(pCur.ProcessName)

        'もし、2つ以上起動していれば終了
        If UBound(p) > 0 Then
            Me.Close()
            MyBase.Dispose()
            Exit Sub
        End If

        ' Saves the design size before maximizing, so Kakudai gets both the old and new client
        ' sizes.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized

        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width

        Me.Height = goheight
        Me.Width = gowidth

        Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

        ' Sized from the labels and input rows after scaling, plus 2 pixels of margin.
        Me.FlowLayoutPanel1.Width = Me.Label1.Width + Me.Label2.Width + Me.Label3.Width + 2
        Me.FlowLayoutPanel1.Height = Me.Label1.Height + Me.zendata0.Height + Me.suutinyu0.Height + 2

        Me.midasi1.Text = "令和 " & keisannen & " 年 " & shomeishou(keisantuki)
        Me.shikyuwaku.Text = "支給日 令和 " & keisannen & " 年 " & Mid(shikyuhi, 3, 2) & " 月 " & Mid(shikyuhi, 5, 2) & " 日"

        Me.suutinyu0.Focus()


    End Sub

    ''' <summary>
    ''' The argument picks the action: 0 loads and derives data, 1 reads the fields and multiplies,
    ''' and 2 writes the record to the fields.
    ''' </summary>
    Private Sub Utiwakekeisan(ByVal a As Integer)

        Select Case a
            Case 0

                'データの初期化
                If kojindata.shano >= 1 Then
                    Shoukeisan.shouyoruikei = 0
                    For i As Integer = 5 To 8 Step 1
                        dummytuki = i
                        datanyusen(19)
                        ' Mid(…, 3, 4) takes the month and day digits, so "0615" gives 615; only
                        ' confirmed records dated 401 or later are added.
                        If shouyo.nyukakunin = 1 And Val(Trim(Mid(shouyo.shikyuhi, 3, 4))) >= 401 Then
                            Shoukeisan.shouyoruikei = Shoukeisan.shouyoruikei + shouyo.sougaku
                        End If
                    Next

                    ' When the pay month is 3 or earlier, every confirmed entry in slots 1 to 4
                    ' dated before this pay date is added. Otherwise only entries dated from 401
                    ' up to this pay date are added.
                    If shikyutuki <= 3 Then
                        For i As Integer = 1 To 4 Step 1
                            dummytuki = i
                            datanyusen(19)
                            If shouyo.nyukakunin = 1 And Val(Trim(Mid(shouyo.shikyuhi, 3, 4))) < Val(Trim(Mid(shikyuhi, 3, 4))) Then
                                Shoukeisan.shouyoruikei = Shoukeisan.shouyoruikei + shouyo.sougaku
                            End If
                        Next
                    Else
                        ' Starts the total over, so in this branch only slots 1 to 4 count.
                        Shoukeisan.shouyoruikei = 0
                        For i As Integer = 1 To 4 Step 1
                            dummytuki = i
                            datanyusen(19)
                            If shouyo.nyukakunin = 1 And Val(Trim(Mid(shouyo.shikyuhi, 3, 4))) >= 401 And Val(Trim(Mid(shouyo.shikyuhi, 3, 4))) < Val(Trim(Mid(shikyuhi, 3, 4))) Then
                                Shoukeisan.shouyoruikei = Shoukeisan.shouyoruikei + shouyo.sougaku
                            End If
                        Next
                    End If

                End If

                Datashoki(2)
                ' Each datanyusen call reloads shouyo, so the earlier record must be copied to
                ' zenshouyo before the current slot is read.
                zenshouyo = shouyo
                If kojindata.shano >= 1 Then
                    dummytuki = keisantuki + 4
                    datanyusen(19)


                    If shouyo.nyukakunin = 1 Then
                        zenshouyo = shouyo
                    End If
                    dummytuki = keisantuki
                    datanyusen(19)
                    ' An unconfirmed current record takes the earlier confirmed record's values as
                    ' defaults.
                    If shouyo.nyukakunin <> 1 And zenshouyo.nyukakunin = 1 Then
                        shouyo = zenshouyo
                    End If

                End If


                Me.namaehyouji.Text = "氏名：" & kojindata.shanamae

                ' Uses the month before the pay month, so pay month "07" reads month 6.
                dummytuki = Val(Trim(Mid(shikyuhi, 3, 2))) - 1
                datanyusen(9)
                zenkyuyo = kyuyo
                ' Copies the dependents value from last month's salary only while the bonus is
                ' still unconfirmed.
                If shouyo.nyukakunin <> 1 And zenkyuyo.nyukakunin = 1 Then
                    shouyo.huyou = zenkyuyo.huyou
                End If

                Me.zenkihon.Text = zenkyuyo.kihongaku


            Case 1
                shouyo.kihongaku = suutinyu0.Value
                shouyo.shikyuritu = suutinyu1.Value
                ' Example: base 200000 times rate 2.5 gives 500000.
                shouyo.kihonkyu = shouyo.kihongaku * shouyo.shikyuritu
                suutinyu2.Text = shouyo.kihonkyu

            Case 2
                Me.suutinyu0.Text = shouyo.kihongaku
                Me.suutinyu1.Text = suutinyu1.shosuhyouji(shouyo.shikyuritu)
                Me.suutinyu2.Text = shouyo.kihonkyu

        End Select
    End Sub




    ''' <summary>
    ''' Set on first focus, so case 0 loads only once for each form instance.
    ''' </summary>
    Private yomikomizumi As Boolean
    Private Sub Suutinyu0_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu0.GotFocus
        ' This loads only the first time the field gets focus, so returning to it keeps what was
        ' typed.
        If yomikomizumi Then Exit Sub
        yomikomizumi = True
        Utiwakekeisan(0)

        Me.zenkihon.Text = zenkyuyo.kihongaku
        Me.zendata0.Text = zenshouyo.kihongaku
        Me.zendata1.Text = zendata1.shosuhyouji(zenshouyo.shikyuritu)
        Me.zendata2.Text = zenshouyo.kihonkyu
        Me.Label5.Text = shouyo.nyukakunin
        Utiwakekeisan(2)
        If shouyo.nyukakunin = 1 Then
            Utiwakekeisan(2)
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.Close()
        MyBase.Dispose()
        ' The closed form is disposed first, then frmshomei is shown and its suutinyu1 gets focus.
        frmshomei.Show()
        frmshomei.suutinyu1.Focus()
    End Sub

    Private Sub Suutinyu2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles suutinyu2.GotFocus
        ' Recomputes whenever the result field gets focus, so tabbing into it shows the current
        ' product.
        Call Utiwakekeisan(1)
        Me.Label5.Text = shouyo.kihongaku
    End Sub

    Private Sub Suutinyu1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles suutinyu1.TextChanged

    End Sub

End Class
