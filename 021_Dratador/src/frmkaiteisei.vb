''' <summary>
''' Shows one cached record from datateigi.kaidata in editable boxes (year label, codes, names,
''' addresses, tax office fields, phone) and copies the edits back when Button1 is pressed. On load,
''' the form closes at once if another process of the same name is running. Otherwise it scales its
''' controls to the maximized window, calls the drive check and the two nyusen/kaidatanyusen loads,
''' and then fills the controls through kaidataokikae(1). While one of the three code boxes
''' Textex2–Textex4 has focus, a floating guide panel lists its valid codes. When focus leaves, the
''' matching description label is refreshed. Button1 writes the controls into kaidata before calling
''' kaidatanyusen(2) and closing, while Button3 closes without writing back.
''' </summary>
Public Class frmkaiteisei

    ''' <summary>
    ''' Closes without calling kaidataokikae(2), so edits made on the form never reach
    ''' datateigi.kaidata.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Textex1.Focus()

    End Sub

    Private Sub frmkaiteisei_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    ''' <summary>
    ''' Fills the four lines of the guide panel for one field: 1 is the employment insurance flag, 2
    ''' the insurance rate column and 3 the social insurance deduction month; any other value
    ''' restores the generic heading with blank lines.
    ''' </summary>
    Private Sub helpdata(a As Integer)
        Select Case a
            Case 1
                Label20.Text = "雇用保険の適用"
                Label21.Text = "有=1"
                Label22.Text = "無=2"
                Label23.Text = ""
            Case 2
                Label20.Text = "雇用保険料率の適用"
                Label21.Text = "一般事業所（Ａ欄）=1"
                Label22.Text = "建設・農林・水産・清酒業（Ｂ欄）=2"
                Label23.Text = ""
            Case 3
                Label20.Text = "当月の社会保険料を⇒"
                Label21.Text = "当月分の給料から控除=1"
                Label22.Text = "翌月分の給料から控除=2"
                Label23.Text = "社会保険料の適用なし=0"
            Case Else
                Label20.Text = "操作ガイド"
                Label21.Text = ""
                Label22.Text = ""
                Label23.Text = ""
        End Select

    End Sub

    ''' <summary>
    ''' Copies data in both directions: 1 copies kaidata into the controls and derives the three
    ''' description labels, 2 copies the controls back into kaidata, and any other value does
    ''' nothing.
    ''' </summary>
    Private Sub kaidataokikae(a As Integer)
        Select Case a
            Case 1
                'データ設定   キャッシュの値をデスプレイ
                Me.Label2.Text = ("令和 " & datateigi.kaidata.nen & " 年分")
                Me.Textex1.Text = (datateigi.kaidata.kcode)
                Me.Textex6.Text = (datateigi.kaidata.mynumber)
                Me.Textmoji1.Text = (datateigi.kaidata.shogo)
                Me.Textex8.Text = (datateigi.kaidata.yuu1)
                Me.Textex9.Text = (datateigi.kaidata.yuu2)
                Me.Textmoji3.Text = (datateigi.kaidata.tokoro1)
                Me.Textmoji4.Text = (datateigi.kaidata.tokoro2)
                Me.Textex4.Text = (datateigi.kaidata.shahoku)
                ' Val turns an empty or non-numeric value into 0, which falls to Case Else, so a
                ' blank box shows that no social insurance is applied.
                Select Case Val(Me.Textex4.Value)       '社会保険
                    Case 1
                        Me.Label19.Text = ("当月の社会保険料を⇒当月分の給料から控除")
                    Case 2
                        Me.Label19.Text = ("当月の社会保険料を⇒翌月分の給料から控除")
                    Case Else
                        Me.Label19.Text = ("社会保険料の適用なし")
                End Select
                Me.Textex2.Text = (datateigi.kaidata.koyouku)
                ' Unlike the social insurance label, any code other than 1 or 2 leaves this label
                ' empty.
                Select Case Val(Me.Textex2.Value) '雇用保険の適用
                    Case 1
                        Me.Label17.Text = ("雇用保険の適用あり")
                    Case 2
                        Me.Label17.Text = ("雇用保険の適用なし")
                    Case Else
                        Me.Label17.Text = ("")
                End Select
                Me.Textex3.Text = (datateigi.kaidata.rituku)
                Select Case Val(Me.Textex3.Value) '雇用保険料率
                    Case 1
                        Me.Label18.Text = ("雇用保険のＡ欄適用")
                    Case 2
                        Me.Label18.Text = ("雇用保険のＢ欄適用")
                    Case Else
                        Me.Label18.Text = ("")
                End Select
                Me.Textmoji2.Text = datateigi.kaidata.zeimushomei
                Me.Textex7.Text = datateigi.kaidata.zeimushoban
                Me.Textex5.Text = datateigi.kaidata.zeimushoseiriban
                Me.Textmoji5.Text = datateigi.kaidata.denwa

            Case 2
                datateigi.kaidata.kcode = Textex1.Value
                datateigi.kaidata.mynumber = Textex6.Value
                datateigi.kaidata.shogo = Textmoji1.Text
                datateigi.kaidata.yuu1 = Textex8.Text
                datateigi.kaidata.yuu2 = Textex9.Text
                datateigi.kaidata.tokoro1 = Textmoji3.Text
                datateigi.kaidata.tokoro2 = Textmoji4.Text
                datateigi.kaidata.shahoku = Textex4.Value
                datateigi.kaidata.koyouku = Textex2.Value
                datateigi.kaidata.rituku = Textex3.Value
                datateigi.kaidata.zeimushomei = Textmoji2.Text
                datateigi.kaidata.zeimushoban = Textex7.Value
                datateigi.kaidata.zeimushoseiriban = Textex5.Value
                datateigi.kaidata.denwa = Textmoji5.Text

        End Select

    End Sub

    ''' <summary>
    ''' One handler serves all three code boxes. The guide panel is placed 2 pixels below the
    ''' focused box, offset by Panel3's position because the boxes sit inside Panel3; for Textex3
    ''' its left edge follows Label9 instead of the box.
    ''' </summary>
    Private Sub Textex2_GotFocus(sender As Object, e As EventArgs) Handles Textex2.GotFocus, Textex3.GotFocus, Textex4.GotFocus
        Dim moto As System.Windows.Forms.TextBox
        moto = DirectCast(sender, System.Windows.Forms.TextBox)
        Select Case moto.Name
            Case "Textex2"
                Panel2.Top = Panel3.Top + Textex2.Bottom + 2
                Panel2.Left = Panel3.Left + Textex2.Left
                helpdata(1)
            Case "Textex3"
                Panel2.Top = Panel3.Top + Textex3.Bottom + 2
                Panel2.Left = Panel3.Left + Label9.Left
                helpdata(2)
            Case "Textex4"
                Panel2.Top = Panel3.Top + Textex4.Bottom + 2
                Panel2.Left = Panel3.Left + Textex4.Left
                helpdata(3)
        End Select
        Panel2.Visible = True
    End Sub

    ''' <summary>
    ''' Recomputes the description label for the box being left, using the same code-to-text mapping
    ''' as kaidataokikae(1), so the label stays in step with a typed code before saving.
    ''' </summary>
    Private Sub Textex2_LostFocus(sender As Object, e As EventArgs) Handles Textex2.LostFocus, Textex3.LostFocus, Textex4.LostFocus
        Dim moto As System.Windows.Forms.TextBox
        moto = DirectCast(sender, System.Windows.Forms.TextBox)
        Select Case moto.Name
            Case "Textex2" '雇用保険
                Select Case Val(Textex2.Value)
                    Case 1
                        Label17.Text = ("雇用保険の適用あり")
                    Case 2
                        Label17.Text = "雇用保険の適用なし"
                    Case Else
                        Label17.Text = ("")
                End Select
            Case "Textex3" '雇用保険料率
                Select Case Val(Textex3.Value)
                    Case 1
                        Label18.Text = ("雇用保険のＡ欄適用")
                    Case 2
                        Label18.Text = ("雇用保険のＢ欄適用")
                    Case Else
                        Label18.Text = ("")
                End Select
            Case "Textex4"    '社会保険の適用
                Select Case Val(Textex4.Value)
                    Case 1
                        Label19.Text = ("当月の社会保険料を⇒当月分の給料から控除")
                    Case 2
                        Label19.Text = ("当月の社会保険料を⇒翌月分の給料から控除")
                    Case Else
                        Label19.Text = ("社会保険料の適用なし")
                End Select
        End Select
        Panel2.Visible = False
        ' If employment insurance is anything but 1 (for example 2 or blank), the rate code is
        ' forced to "0" and its label cleared. Focus then jumps to Textex4, skipping the rate box,
        ' which only matters when insurance applies.
        If Val(Textex2.Value) <> 1 And moto.Name = "Textex2" Then
            Textex3.Text = "0"
            Label18.Text = ("")
            Textex4.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The order matters: the controls must be copied into kaidata before kaidatanyusen(2) is
    ''' called, or it would see the values loaded at startup.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        kaidataokikae(2)

        datateigi.kaidatanyusen(2)
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' PageUp on the confirm button sends focus back to Textex7.
    ''' </summary>
    Private Sub Button1_KeyDown(sender As Object, e As KeyEventArgs) Handles Button1.KeyDown
        If e.KeyCode = Keys.PageUp Then
            Textex7.Focus()
        End If
    End Sub

    Private Sub frmkaiteisei_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim process_name As String
        Dim processes() As System.Diagnostics.Process
        Dim ClientArea As Size

        ''開いているウィンドウを閉じる。
        process_name = Process.GetCurrentProcess.ProcessName
        'Get process object.
        processes = Process.GetProcessesByName(process_name)
        ' UBound is the process count minus one, so two running instances give 1 here and this
        ' form closes before reading any data.
        If UBound(processes) > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If

        ' The client size is captured before and after maximizing so kakudai can scale every
        ' control from the designed size to the screen; the four size variables are declared
        ' outside this class.
        ClientArea = Me.ClientSize
        maeheight = ClientArea.Height
        maewidth = ClientArea.Width

        Me.WindowState = FormWindowState.Maximized

        ClientArea = Me.ClientSize
        goheight = ClientArea.Height
        gowidth = ClientArea.Width

        Me.Height = goheight
        Me.Width = gowidth

        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

        '-----------------------------------------------------------------
        'Drvフォルダー確認
        '-----------------------------------------------------------------
        datateigi.drvkakunin()    'Drvを確認
        nyusen.datanyusen(0)      'nyusenデータの読込み

        ' kaidatanyusen(1) has to run before kaidataokikae(1), since the display step only reads
        ' whatever kaidata currently holds.
        datateigi.kaidatanyusen(1)
        kaidataokikae(1)
    End Sub
End Class
