''' <summary>
''' Registers a new company's payroll settings: the operator enters a code, name, addresses, tax
''' office details and three numeric option fields, and a floating help panel explains the allowed
''' values for whichever option field has focus. Button1 copies the entries into the shared
''' datateigi.kaidata record, derives a folder from the company name, creates it if needed and saves
''' its path to a text file, then runs the datateigi and shokidata setup routines before closing. On
''' load the form quits if another process with the same name is running; otherwise it maximizes and
''' rescales its controls.
''' </summary>
Public Class frmkaisha


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Moves focus back to the first field, which makes Textex1_GotFocus show pickakunin and
        ' call datashoki(0) again.
        Textex1.Focus()

    End Sub
    ''' <summary>
    ''' Fills the help panel for one option field: 1 is whether employment insurance applies (1 yes,
    ''' 2 no), 2 is the rate column (1 general, 2 construction and primary industries), 3 is when
    ''' social insurance is deducted (1 current month, 2 next month, 0 none); any other value shows
    ''' only the generic guide title.
    ''' </summary>
    Private Sub helpdata(ByVal a As Integer)
        Select Case a
            Case 1
                Label20.Text = "雇用保険の適用"
                Label21.Text = "　　　　　有=1"
                Label22.Text = "　　　　　無=2"
                Label23.Text = ""
            Case 2
                Label20.Text = "雇用保険料率の適用"
                Label21.Text = "一般事業所　　　　　　　（Ａ欄）=1"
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
    ''' Only argument 2 changes anything; other values leave kaidata as it was. The counters and
    ''' maximum fields are zeroed so a new company starts with no records, and the year comes from
    ''' datateigi.cdnen.
    ''' </summary>
    Private Sub kaidataokikae(ByVal a As Integer)
        Select Case a
            Case 2
                datateigi.kaidata.maxsha = 0
                datateigi.kaidata.nen = datateigi.cdnen
                ' Val reads only leading digits, so blank or non-numeric input becomes 0 and
                ' "12ab" becomes 12.
                datateigi.kaidata.kcode = CInt(Val(Textex1.Value))
                datateigi.kaidata.shogo = Textmoji1.Text
                datateigi.kaidata.yuu1 = Textex8.Text
                datateigi.kaidata.yuu2 = Textex9.Text
                datateigi.kaidata.tokoro1 = Textmoji3.Text
                datateigi.kaidata.tokoro2 = Textmoji4.Text
                datateigi.kaidata.shahoku = CInt(Val(Textex4.Value))
                datateigi.kaidata.koyouku = CInt(Val(Textex2.Value))
                datateigi.kaidata.rituku = CInt(Val(Textex3.Value))
                datateigi.kaidata.shouyokai = 0
                datateigi.kaidata.tokoujomax = 0
                datateigi.kaidata.zeimushomei = Textmoji2.Text
                datateigi.kaidata.zeimushoban = Textex7.Value
                datateigi.kaidata.zeimushoseiriban = Textex5.Value
                datateigi.kaidata.denwa = Textmoji5.Text
                datateigi.kaidata.maxhojo = 0
                datateigi.kaidata.maxhoudata = 0
                datateigi.kaidata.maxhoumei = 0

        End Select


    End Sub

    ''' <summary>
    ''' One handler serves all three option fields and branches on the control name. The boxes sit
    ''' inside Panel3, so Panel3's offset is added to place Panel2 2 pixels below the focused box;
    ''' for Textex3 the panel aligns with Label9 instead of the box.
    ''' </summary>
    Private Sub Textex2_GotFocus(sender As Object, e As EventArgs) Handles Textex2.GotFocus, Textex3.GotFocus, Textex4.GotFocus
        Dim PTB As TextBox = DirectCast(sender, TextBox)

        Select Case PTB.Name
            Case "Textex2"
                Panel2.Top = Panel3.Top + Textex2.Bottom + 2
                Panel2.Left = Panel3.Left + Textex2.Left
                Call helpdata(1)
            Case "Textex3"
                Panel2.Top = Panel3.Top + Textex3.Bottom + 2
                Panel2.Left = Panel3.Left + Label9.Left
                Call helpdata(2)
            Case "Textex4"
                Panel2.Top = Panel3.Top + Textex4.Bottom + 2
                Panel2.Left = Panel3.Left + Textex4.Left
                Call helpdata(3)
        End Select

        Panel2.Visible = True

    End Sub

    ''' <summary>
    ''' When an option field loses focus, its value is summarized in the matching label. Unlisted
    ''' values blank Label17 or Label18, but for Textex4 any value other than 1 or 2 reads as no
    ''' social insurance.
    ''' </summary>
    Private Sub Textex2_LostFocus(sender As Object, e As EventArgs) Handles Textex2.LostFocus, Textex3.LostFocus, Textex4.LostFocus
        Dim PTB As TextBox = DirectCast(sender, TextBox)

        Select Case PTB.Name
            Case "Textex2"
                Select Case Val(Textex2.Value)
                    Case 1
                        Label17.Text = "雇用保険の適用あり"
                    Case 2
                        Label17.Text = "雇用保険の適用なし"
                    Case Else
                        Label17.Text = ""
                End Select
            Case "Textex3"
                Select Case Val(Textex3.Value)
                    Case 1
                        Label18.Text = "雇用保険のＡ欄適用"
                    Case 2
                        Label18.Text = "雇用保険のＢ欄適用"
                    Case Else
                        Label18.Text = ""
                End Select
            Case "Textex4"
                Select Case Val(Textex4.Value)
                    Case 1
                        Label19.Text = "当月の社会保険料を⇒当月分の給料から控除"
                    Case 2
                        Label19.Text = "当月の社会保険料を⇒翌月分の給料から控除"
                    Case Else
                        Label19.Text = "社会保険料の適用なし"
                End Select
        End Select

        Panel2.Visible = False

        ' Leaving Textex2 with any value but 1 (for example 2 or blank) forces the rate column to
        ' "0", clears its label and skips focus past it to Textex4.
        If Val(Textex2.Value) <> 1 And PTB.Name = "Textex2" Then
            Textex3.Text = "0"
            Label18.Text = ""
            Textex4.Focus()
        End If

    End Sub

    Private Sub Textmoji1_GotFocus(sender As Object, e As EventArgs) Handles Textmoji1.GotFocus

    End Sub

    Private Sub Textmoji1_LostFocus(sender As Object, e As EventArgs) Handles Textmoji1.LostFocus
        ' The kyupass value is cleared each time the company-name field loses focus.
        datateigi.menusentaku.kyupass = ""
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        '新規に会社を登録する
        Dim foldamei As String
        ' The record is overwritten before the name is validated, so kaidata holds the form values
        ' even when registration stops at the empty-name check.
        Call kaidataokikae(2)
        datateigi.Fname = "C:\Ginkyuyo\7kyuyo"
        Dim kaishamei As String
        kaishamei = Textmoji1.Text
        ' The folder name is the company name without the two corporate designations, trimmed and
        ' cut to four characters; a six-character remainder keeps only its first four.
        kaishamei = Replace(Replace(kaishamei, "株式会社", ""), "有限会社", "")
        kaishamei = Trim(kaishamei)
        If Len(kaishamei) > 4 Then
            foldamei = Mid(kaishamei, 1, 4)
        Else
            foldamei = kaishamei
        End If
        ' A name made only of a designation or spaces leaves nothing, so nothing is created or
        ' written.
        If foldamei = "" Then
            MsgBox("会社名を入力してください")
            Textmoji1.Focus()
            Exit Sub
        End If

        datateigi.Fname = datateigi.Fname + "\" + foldamei
        ' An existing folder is reused, so two companies whose names share their first four
        ' characters end up in the same folder.
        If System.IO.Directory.Exists(datateigi.Fname) = False Then
            System.IO.Directory.CreateDirectory(datateigi.Fname)
        End If

        Dim fnamedrv As String
        fnamedrv = "C:\Ginkyuyo\7kyuyo\databasho.txt"
        ' Output mode replaces the file, so only the newest company's folder is recorded. Write
        ' stores the path as one quoted field.
        FileOpen(1, fnamedrv, OpenMode.Output)
        Write(1, datateigi.Fname)
        FileClose(1)


        ' These setup calls run only after kaidata and datateigi.Fname hold the new company's
        ' values.
        Call datateigi.datashoki(50)
        Call datateigi.ansyounyusen(2)
        Call shokidata.shokisettei()
        Call shokidata.shokinyusen()

        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub Button1_KeyDown(sender As Object, e As KeyEventArgs) Handles Button1.KeyDown
        ' PageUp on the register button returns to Textex7, the tax office number field.
        If e.KeyCode = Keys.Prior Then
            Textex7.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Each time the code field gains focus, pickakunin is shown, datashoki(0) is called and the
    ''' year heading is reset.
    ''' </summary>
    Private Sub Textex1_GotFocus(sender As Object, e As EventArgs) Handles Textex1.GotFocus
        pickakunin.Visible = True
        datateigi.datashoki(0)
        Label2.Text = "令和 7 年分"

    End Sub

    Private Sub frmkaisha_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim soname As String
        Dim size As System.Drawing.Size
        Dim procs As Process()

        soname = Process.GetCurrentProcess.ProcessName   'プロセス名取得
        procs = Process.GetProcessesByName(soname)       '同名のプロセスを取得

        ' GetProcessesByName includes this process, so an upper bound above 0 means a second
        ' instance is running and the form closes without doing any setup.
        If UBound(procs) > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        ' The client size is recorded before and after maximizing so that kakudai can scale every
        ' control from the designed size to the maximized one.
        size = Me.ClientSize
        datateigi.maeheight = size.Height
        datateigi.maewidth = size.Width
        Me.WindowState = FormWindowState.Maximized
        size = Me.ClientSize
        datateigi.goheight = size.Height
        datateigi.gowidth = size.Width
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth
        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)

        datateigi.drvkakunin()

    End Sub

    Private Sub Textex5_TextChanged(sender As Object, e As EventArgs) Handles Textex5.TextChanged

    End Sub

End Class
