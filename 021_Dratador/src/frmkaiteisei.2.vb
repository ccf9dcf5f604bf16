''' <summary>
''' Lets the user review and correct one company record held in the shared Kaidata structure. On
''' load the form closes if another copy is running, maximizes and rescales itself, runs the data
''' loading calls, then copies Kaidata into its text boxes through Kaidataokikae(1). While one of
''' the coded fields Textex2, Textex3 or Textex4 has focus, Panel2 sits under it listing the allowed
''' codes, and on leaving it a label spells out the entered code. 「はい」 copies the boxes back with
''' Kaidataokikae(2), passes Kaidata to Kaidatanyusen(2) and closes, while 「いいえ」 only returns to the
''' first field.
''' </summary>
Public Class Frmkaiteisei
    '会社データ訂正　開発
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'ボタン　「終了」 
        Me.Close() '①
        ' Close is followed by Dispose, the same pair used after saving and on a duplicate start.
        Me.Dispose() '②
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'ボタン　「いいえ」 
        Textex1.Focus() '①
    End Sub

    Private Sub Frmkaiteisei_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        '終了
    End Sub


    ''' <summary>
    ''' Fills the four guide labels of Panel2; any value other than 1, 2 or 3 resets them to the
    ''' generic heading with blank lines. The focus handler passes 1 for Textex2, 2 for Textex3 and
    ''' 3 for Textex4.
    ''' </summary>
    Private Sub Helpdata(a As Integer)
        '入力する項目の操作ガイド      a= 1は雇用保険、2は雇用保険料率、3は社会保険
        Select Case a
            Case 1
                Label20.Text = "雇用保険の適用"
                Label21.Text = "有=1"
                Label22.Text = "無=2"
                Label23.Text = ""
                '--------------------------------------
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
                '--------------------------------------
            Case Else
                Label20.Text = "操作ガイド"
                Label21.Text = ""
                Label22.Text = ""
                Label23.Text = ""
        End Select
    End Sub

    ''' <summary>
    ''' Any value of a other than 1 or 2 changes nothing. Load calls it with 1 after Datanyusen(0)
    ''' and Kaidatanyusen(1); 「はい」 calls it with 2 before Kaidatanyusen(2), so that call sees the
    ''' edited values.
    ''' </summary>
    Private Sub Kaidataokikae(a As Integer)
        '会社データの 表⇔配列　の入替          a= 1，表にロードする
        '                                      a= 2，表から配列にセットする
        Select Case a
            Case 1
                Label2.Text = "令和 " & Kaidata.nen & " 年分"
                Textex1.Text = Kaidata.kcode
                Textex6.Text = Kaidata.mynumber
                Textmoji1.Text = Kaidata.shogo  '会社名
                Textex8.Text = Kaidata.yuu1     '郵便番号-1
                Textex9.Text = Kaidata.yuu2     '郵便番号-2
                Textmoji3.Text = Kaidata.tokoro1
                Textmoji4.Text = Kaidata.tokoro2
                Textex4.Text = Kaidata.shahoku
                ' The description labels are set from the loaded codes by the same rules as the
                ' LostFocus handler. Val gives 0 for text with no leading number, so a blank
                ' social insurance code shows 「社会保険料の適用なし」, while a blank code in the other two
                ' fields leaves their labels empty.
                Dim dval As Double = Val(Textex4.Value)
                If dval = 1 Then
                    Label19.Text = "当月の社会保険料を⇒当月分の給料から控除"
                ElseIf dval = 2 Then
                    Label19.Text = "当月の社会保険料を⇒翌月分の給料から控除"
                Else
                    Label19.Text = "社会保険料の適用なし"
                End If
                Textex2.Text = Kaidata.koyouku
                dval = Val(Textex2.Value)
                If dval = 1 Then
                    Label17.Text = "雇用保険の適用あり"
                ElseIf dval = 2 Then
                    Label17.Text = "雇用保険の適用なし"
                Else
                    Label17.Text = ""
                End If
                Textex3.Text = Kaidata.rituku
                dval = Val(Textex3.Value)
                If dval = 1 Then
                    Label18.Text = "雇用保険のＡ欄適用"
                ElseIf dval = 2 Then
                    Label18.Text = "雇用保険のＢ欄適用"
                Else
                    Label18.Text = ""
                End If
                Textmoji2.Text = Kaidata.zeimushomei
                Textex7.Text = Kaidata.zeimushoban
                Textex5.Text = Kaidata.zeimushoseiriban
                Textmoji5.Text = Kaidata.denwa
                '--------------------------------------
            Case 2
                ' Most numeric boxes are read through Value and the free-text boxes through Text,
                ' but the two postal code parts are read through Text.
                Kaidata.kcode = Textex1.Value
                Kaidata.mynumber = Textex6.Value
                Kaidata.shogo = Textmoji1.Text '会社名
                Kaidata.yuu1 = Textex8.Text     '郵便番号-1
                Kaidata.yuu2 = Textex9.Text     '郵便番号-2
                Kaidata.tokoro1 = Textmoji3.Text
                Kaidata.tokoro2 = Textmoji4.Text
                Kaidata.shahoku = Textex4.Value
                Kaidata.koyouku = Textex2.Value
                Kaidata.rituku = Textex3.Value
                Kaidata.zeimushomei = Textmoji2.Text
                Kaidata.zeimushoban = Textex7.Value
                Kaidata.zeimushoseiriban = Textex5.Value
                Kaidata.denwa = Textmoji5.Text
        End Select
    End Sub

    ''' <summary>
    ''' One handler serves all three fields and picks its case by control name, so a renamed control
    ''' no longer matches any case. Panel2 is placed 2 pixels below the field's bottom edge, with
    ''' Panel3's position added to the field's coordinates; for Textex3 its left edge follows Label9
    ''' instead of the box.
    ''' </summary>
    Private Sub Textex2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex2.GotFocus, Textex3.GotFocus, Textex4.GotFocus
        'テキストボックス【textex2，textex3,textex4】にフォーカスが入った時
        Select Case CType(sender, TextBox).Name
            Case "Textex2"
                Panel2.Top = Panel3.Top + Textex2.Bottom + 2
                Panel2.Left = Panel3.Left + Textex2.Left
                Call Helpdata(1)
            Case "Textex3"
                Panel2.Top = Panel3.Top + Textex3.Bottom + 2
                Panel2.Left = Panel3.Left + Label9.Left
                Call Helpdata(2)
            Case "Textex4"
                Panel2.Top = Panel3.Top + Textex4.Bottom + 2
                Panel2.Left = Panel3.Left + Textex4.Left
                Call Helpdata(3)
        End Select

        Panel2.Visible = True


    End Sub
    ''' <summary>
    ''' Example: leaving Textex2 with 1 shows 「雇用保険の適用あり」 and skips the forced reset below, so focus
    ''' moves on normally; any other code there triggers that reset.
    ''' </summary>
    Private Sub Textex2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex2.LostFocus, Textex3.LostFocus, Textex4.LostFocus
        'テキストボックス【textex2，textex3,textex4】のフォーカスが外れた時
        Dim Temp As TextBox = CType(sender, TextBox)
        Dim dval As Double
        Select Case Temp.Name
            Case "Textex2"
                dval = Val(Textex2.Value)
                If dval = 1 Then
                    Label17.Text = "雇用保険の適用あり"
                ElseIf dval = 2 Then
                    Label17.Text = "雇用保険の適用なし"
                Else
                    Label17.Text = ""
                End If
            Case "Textex3"
                dval = Val(Textex3.Value)
                If dval = 1 Then
                    Label18.Text = "雇用保険のＡ欄適用"
                ElseIf dval = 2 Then
                    Label18.Text = "雇用保険のＢ欄適用"
                Else
                    Label18.Text = ""
                End If
            Case "Textex4"
                dval = Val(Textex4.Value)
                If dval = 1 Then
                    Label19.Text = "当月の社会保険料を⇒当月分の給料から控除"
                ElseIf dval = 2 Then
                    Label19.Text = "当月の社会保険料を⇒翌月分の給料から控除"
                Else
                    Label19.Text = "社会保険料の適用なし"
                End If
        End Select
        ' The guide panel is hidden whichever of the three fields was left.
        Panel2.Visible = False

        ' Leaving the employment insurance field with any value other than 1 forces the rate to 0
        ' and skips the rate field. Textex3 never gets focus here, so its LostFocus does not run
        ' and Label18 is cleared here instead.
        If Val(Textex2.Value) <> 1 And Temp.Name = "Textex2" Then
            Textex3.Text = "0"
            Label18.Text = ""
            Textex4.Focus()
        End If


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'ボタン　「はい」
        Call Kaidataokikae(2) '① '会社データの表⇔配列との入替
        Call Kaidatanyusen(2) '② '会社データの 配列⇔入力業者 
        Me.Close() '①
        Me.Dispose() '②
    End Sub

    ''' <summary>
    ''' Keys.Prior is the PageUp key; on the 「はい」 button it returns focus to Textex7.
    ''' </summary>
    Private Sub Button1_KeyDown(sender As Object, e As KeyEventArgs) Handles Button1.KeyDown
        'PageUpで法定調書の署番号へ戻る
        If e.KeyCode = Keys.Prior Then
            Textex7.Focus()
        End If
    End Sub

    ''' <summary>
    ''' GetProcessesByName returns every running process with this executable's name, the current
    ''' one included, so UBound is 0 for a single instance and 1 or more when another copy runs; the
    ''' form then closes before any sizing or data loading.
    ''' </summary>
    Private Sub Frmkaiteisei_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'フォームロード
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            '二重起動をチェックし、すでに起動していると判断された場合
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If

        '------------------------------------------------------------------
        '全面に引き延ばし
        Dim fsc As Size
        ' The client size is read before and after maximizing, so Kakudai gets the design size
        ' (maewidth, maeheight) and the maximized size (gowidth, goheight), with width and height
        ' scaled independently.
        fsc = Me.ClientSize
        maeheight = fsc.Height ' 元の高さ
        maewidth = fsc.Width '　元の幅
        Me.WindowState = FormWindowState.Maximized
        fsc = Me.ClientSize
        goheight = fsc.Height : gowidth = fsc.Width '　現在の幅

        ' The outer Height and Width are set to the maximized client size.
        Me.Height = goheight : Me.Width = gowidth
        ''ただし縦横比は無視した場合
        Call Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0) '①画面の拡大
        Call Drvkakunin() '①
        '-------------------------------------------------------------------

        '-------------------------------------------------------------------
        'データベース読み込み
        'データテーブルから会社データ（１レコード）を抽出する！                            
        '（３）会社データの              【入力業者から配列への読込】        
        Call Datanyusen(0) '①入力業者への入出力                             

        '　Ａ）データベースから入力業者へ                                      
        Call Kaidatanyusen(1) '②２）会社データの 入力業者⇔配列 
        ' Runs last, after both loading calls, so the boxes and their derived labels show Kaidata
        ' as those calls left it.
        Call Kaidataokikae(1)

    End Sub


End Class
