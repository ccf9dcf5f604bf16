''' <summary>
''' Collects a company's setup details for a payroll year, shows a floating help panel with the
''' valid codes for three code fields, and on confirmation copies the inputs into the shared kaidata
''' record. It then builds a data folder from a shortened company name, writes that folder path to a
''' fixed text file, and runs a fixed sequence of initialization routines before closing. The focus
''' handlers on Textex2–4 place Panel2 and fill it through Helpdata, and on leaving a field they
''' show a description of the entered code in Label17–19. On load, the form closes if another
''' process with the same name is running; otherwise it maximizes and scales its controls.
''' </summary>
Public Class Frmkaisha
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Textex1.Focus()
    End Sub

    ''' <summary>
    ''' Fills the help panel's four labels. Codes 1 to 3 match Textex2, Textex3 and Textex4, and any
    ''' other value shows only the generic title with the other lines blank.
    ''' </summary>
    Private Sub Helpdata(ByVal a As Integer)
        Select Case a
            Case 1
                Me.Label20.Text = "雇用保険の適用"
                Me.Label21.Text = "　　　　　有=1"
                Me.Label22.Text = "　　　　　無=2"
                Me.Label23.Text = ""
            Case 2
                Me.Label20.Text = "雇用保険料率の適用"
                Me.Label21.Text = "一般事業所　　　　　　　（Ａ欄）=1"
                Me.Label22.Text = "建設・農林・水産・清酒業（Ｂ欄）=2"
                Me.Label23.Text = ""
            Case 3
                Me.Label20.Text = "当月の社会保険料を⇒"
                Me.Label21.Text = "当月分の給料から控除=1"
                Me.Label22.Text = "翌月分の給料から控除=2"
                Me.Label23.Text = "社会保険料の適用なし=0"
            Case Else
                Me.Label20.Text = "操作ガイド"
                Me.Label21.Text = ""
                Me.Label22.Text = ""
                Me.Label23.Text = ""
        End Select

    End Sub

    ''' <summary>
    ''' Only case 2 is handled, so any other argument leaves kaidata unchanged. The counters and
    ''' maximum fields are reset to 0, and nen is fixed to "7" to agree with the year label set in
    ''' Textex1_GotFocus.
    ''' </summary>
    Private Sub Kaidataokikae(ByVal a As Integer)
        Select Case a
            Case 2
                kaidata.maxsha = 0
                kaidata.nen = "7"
                ' Val returns 0 for blank or non-numeric text, so an empty code field is stored as
                ' 0.
                kaidata.kcode = CInt(Val(Me.Textex1.Value))
                kaidata.shogo = Me.Textmoji1.Text
                kaidata.yuu1 = Me.Textex8.Text
                kaidata.yuu2 = Me.Textex9.Text
                kaidata.tokoro1 = Me.Textmoji3.Text
                kaidata.tokoro2 = Me.Textmoji4.Text
                kaidata.shahoku = CInt(Val(Me.Textex4.Value))
                kaidata.koyouku = CInt(Val(Me.Textex2.Value))
                kaidata.rituku = CInt(Val(Me.Textex3.Value))
                kaidata.shouyokai = 0
                kaidata.tokoujomax = 0
                kaidata.zeimushomei = Me.Textmoji2.Text
                kaidata.zeimushoban = Me.Textex7.Value
                kaidata.zeimushoseiriban = Me.Textex5.Value
                kaidata.denwa = Me.Textmoji5.Text
                kaidata.maxhojo = 0
                kaidata.maxhoudata = 0
                kaidata.maxhoumei = 0

        End Select

    End Sub

    Private Sub Textex2_GotFocus(sender As Object, e As EventArgs) Handles Textex2.GotFocus, Textex3.GotFocus, Textex4.GotFocus
        Dim mname As String
        mname = CType(sender, TextBox).Name
        Select Case mname
            Case "Textex2"
                ' Textbox coordinates are relative to Panel3, so Panel3's offset is added to place
                ' Panel2 in form space, and the +2 puts the help just below the box.
                Panel2.Top = Panel3.Top + Me.Textex2.Bottom + 2
                Panel2.Left = Panel3.Left + Me.Textex2.Left
                Helpdata(1)
            Case "Textex3"
                Panel2.Top = Panel3.Top + Me.Textex3.Bottom + 2
                ' For Textex3 the help aligns with Label9 rather than with the box's own left
                ' edge.
                Panel2.Left = Panel3.Left + Me.Label9.Left
                Helpdata(2)
            Case "Textex4"
                Panel2.Top = Panel3.Top + Me.Textex4.Bottom + 2
                Panel2.Left = Panel3.Left + Me.Textex4.Left
                Helpdata(3)
        End Select
        Panel2.Visible = True
    End Sub

    Private Sub Textex2_LostFocus(sender As Object, e As EventArgs) Handles Textex2.LostFocus, Textex3.LostFocus, Textex4.LostFocus
        Dim myTextBox As TextBox
        Dim mname As String
        myTextBox = CType(sender, TextBox)
        mname = myTextBox.Name
        Select Case mname
            Case "Textex2"
                Select Case Val(Me.Textex2.Value)
                    Case 1
                        Me.Label17.Text = "雇用保険の適用あり"
                    Case 2
                        Me.Label17.Text = "雇用保険の適用なし"

                    Case Else
                        Me.Label17.Text = ""
                End Select

            Case "Textex3"
                Select Case Val(Me.Textex3.Value)
                    Case 1
                        Me.Label18.Text = "雇用保険のＡ欄適用"
                    Case 2
                        Me.Label18.Text = "雇用保険のＢ欄適用"
                    Case Else
                        Me.Label18.Text = ""
                End Select

            Case "Textex4"
                Select Case Val(Me.Textex4.Value)
                    Case 1
                        Me.Label19.Text = "当月の社会保険料を⇒当月分の給料から控除"
                    Case 2
                        Me.Label19.Text = "当月の社会保険料を⇒翌月分の給料から控除"
                    ' Any value other than 1 or 2, including 0 or blank, is shown as "no social
                    ' insurance", matching code 0 in Helpdata(3).
                    Case Else
                        Me.Label19.Text = "社会保険料の適用なし"
                End Select

        End Select
        Panel2.Visible = False
        ' When the employment insurance code is anything but 1, the rate code is forced to 0, its
        ' label is cleared, and focus skips Textex3 to go straight to Textex4.
        If Val(Me.Textex2.Value) <> 1 And myTextBox.Name = "Textex2" Then
            Me.Textex3.Text = "0"
            Me.Label18.Text = ""
            Me.Textex4.Focus()
        End If

    End Sub


    Private Sub Textmoji1_GotFocus(sender As Object, e As EventArgs) Handles Textmoji1.GotFocus

    End Sub

    Private Sub Textmoji1_LostFocus(sender As Object, e As EventArgs) Handles Textmoji1.LostFocus
        ' kyupass is cleared each time the company name field loses focus.
        menusentaku.kyupass = ""

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' kaidata is overwritten before the name is checked, so it is updated even when a blank
        ' name aborts the save.
        Kaidataokikae(2)
        Fname = "C:\Ginkyuyo\7kyuyo"
        Dim mstr As String = Me.Textmoji1.Text
        Dim mstrout As String
        ' After the two corporate-form words are removed and the result is trimmed, at most four
        ' characters are kept. For example, "ABCDEF" gives the folder C:\Ginkyuyo\7kyuyo\ABCD, so
        ' names that share their first four characters map to the same folder.
        mstr = Replace(mstr, "株式会社", "")
        mstr = Replace(mstr, "有限会社", "")
        mstr = Trim(mstr)
        If Len(mstr) > 4 Then
            mstrout = Mid(mstr, 1, 4)
        Else
            mstrout = mstr
        End If
        If mstrout = "" Then
            MsgBox("会社名を入力してください")
            Me.Textmoji1.Focus()
            Exit Sub
        End If
        Fname = Fname & "\" & mstrout

        ' CreateDirectory also creates any missing parent folders.
        If Not System.IO.Directory.Exists(Fname) Then
            'フォルダを作る
            System.IO.Directory.CreateDirectory(Fname)

        End If
        Dim myHandle As String
        myHandle = "C:\Ginkyuyo\7kyuyo\databasho.txt"
        ' Output mode overwrites databasho.txt. Write stores the path as a quoted string under
        ' file number 1, which is closed straight away.
        FileOpen(1, myHandle, OpenMode.Output)
        Write(1, Fname)
        FileClose(1)
        ' These initialization steps run only after the folder path has been saved.
        Datashoki(50)
        Ansyounyusen(2)
        Shokisettei()
        Shokinyusen()

        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub Button1_KeyDown(sender As Object, e As KeyEventArgs) Handles Button1.KeyDown
        ' Pressing PageUp on the confirm button moves back to Textex7.
        If e.KeyCode = Keys.PageUp Then
            Me.Textex7.Focus()
        End If


    End Sub

    ''' <summary>
    ''' Each time Textex1 gets focus, pickakunin is shown and Datashoki(0) runs again.
    ''' </summary>
    Private Sub Textex1_GotFocus(sender As Object, e As EventArgs) Handles Textex1.GotFocus
        Me.pickakunin.Visible = True
        Datashoki(0)
        Me.Label2.Text = "令和 7 年分"
    End Sub

    Private Sub Frmkaisha_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'マルチタスク化を制御
        Dim myProcess() As System.Diagnostics.Process
        ' 起動中の同じプロセスの数を取得する 
        myProcess = System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)
        ' The result includes the current process, so an upper bound above 0 means at least one
        ' other instance with the same name is running.
        If UBound(myProcess) > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        Dim myDisplaySize As System.Drawing.Size
        ' The client size is read before and after maximizing so that Kakudai can scale the
        ' controls from the design size to the maximized size.
        myDisplaySize = Me.ClientSize
        maeheight = myDisplaySize.Height
        maewidth = myDisplaySize.Width
        Me.WindowState = FormWindowState.Maximized
        myDisplaySize = Me.ClientSize
        goheight = myDisplaySize.Height
        gowidth = myDisplaySize.Width
        Me.Height = goheight
        Me.Width = gowidth
        Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)
        Drvkakunin()

    End Sub

    Private Sub Textex5_TextChanged(sender As Object, e As EventArgs) Handles Textex5.TextChanged

    End Sub
End Class
