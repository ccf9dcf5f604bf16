''' <summary>
''' Numeric entry box drawn as a shaded ellipse and clipped to that shape, with formatting driven by
''' four flags: Canma (thousands separators), hyozero with zeroketa (zero padding), Shosu with
''' shoketa (fixed decimals) and TabEnter (keyboard navigation). Entering the box sets Tag to 1, and
''' GotFocus refreshes shoflag. KeyDown then clears the old text on the first digit or minus, and
''' KeyPress filters characters, allowing one period in decimal mode. Every resulting change is
''' reformatted by the TextChanged handler, which re-enters itself through its own Text assignments,
''' and LostFocus applies final padding or decimal places. Value reads the text back without
''' separators or padding.
''' </summary>
<System.Drawing.ToolboxBitmap( _
GetType(textex), "textex.bmp")> _
Public Class textex
    Inherits System.Windows.Forms.TextBox

    ''' <summary>
    ''' Stays 0 until a period is typed in decimal mode or the box gets focus with a period already
    ''' in its text. After that, KeyPress accepts only digits and minus, so a second period is refused.
    ''' </summary>
    Private shoflag As Integer = 0
    ''' <summary>
    ''' Backing field for zeroketa, the padding width; New sets it to 4, TextChanged pads only for
    ''' widths 4 to 13, and LostFocus uses any width.
    ''' </summary>
    Private strketa As Integer
    ''' <summary>
    ''' Backing field for shoketa: 1 or 2 gives that many decimal places, and any other value,
    ''' including the default 0, gives three.
    ''' </summary>
    Private strshoketa As Integer
    ''' <summary>
    ''' Backing field for Value; the getter overwrites it from Text on every read.
    ''' </summary>
    Private strvalue As String
    ''' <summary>
    ''' Backing field for TabEnter, on by default so Enter, PageDown and PageUp move focus.
    ''' </summary>
    Private strboo As Boolean = True
    Private strcanma As Boolean = True
    Private strshosu As Boolean = False
    Private strzero As Boolean = False
    Private m_strFormName As String         '親フォーム名を格納

    ''' <summary>
    ''' コントロールの初期化処理を行うメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()

        '親フォーム名を格納する
        Dim ctlparent As System.Windows.Forms.Control
        ' Assumes a parent exists when layout is initialized; with none, ctlparent is Nothing and
        ' GetType throws.
        ctlparent = Me.Parent()
        m_strFormName = ctlparent.GetType.FullName
        ' Keeps the assigned height instead of fitting it to the font, so the ellipse in OnPaint
        ' spans the whole client area.
        AutoSize = False
    End Sub

    Sub New()
        TextAlign = HorizontalAlignment.Right
        ' Default pad width, the smallest one TextChanged accepts for zero padding.
        zeroketa = 4
    End Sub

    '描写処理
    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Drawing.Graphics = e.Graphics
        Dim rect As Rectangle
        rect = Me.ClientRectangle                           '枠サイズを取得する
        ' The ellipse inscribed in the client rectangle serves both as the gradient shape and,
        ' below, as the control's region.
        Dim pathobj As New Drawing2D.GraphicsPath()         'パスオブジェクトを作る
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias 'アンチエイリアス

        '円のパスを追加する
        pathobj.AddEllipse(rect)

        'パスのグラデーションブラシを作る
        Dim brush As New Drawing2D.PathGradientBrush(pathobj)

        '各グラデーションカラーを指定する
        brush.SurroundColors = New Color() {System.Drawing.SystemColors.ControlDark}

        '楕円を描く
        g.FillRectangle(brush, rect)

        Dim pencolor As Drawing.Brush
        pencolor = New SolidBrush(System.Drawing.SystemColors.ControlDarkDark)
        Dim w As Integer = 4
        ' Pen width is 4 points converted to pixels: at 96 dpi that is 96 / 72 * 4, about 5.33
        ' pixels.
        Dim pen As New Pen(pencolor, ((g.DpiX / 72) * w))
        g.DrawEllipse(pen, rect)
        pen.Dispose()
        pencolor.Dispose()
        brush.Dispose()

        ' 描画したエリアを表示
        Dim oldRegion As Region = Me.Region
        ' Clips the control to the ellipse, so drawing and mouse input outside it are cut off; the
        ' region is rebuilt on each paint, and the replaced one is disposed only after the swap.
        Me.Region = New Region(pathobj)
        If oldRegion IsNot Nothing Then oldRegion.Dispose()
        ' The path is disposed only after the Region has been built from it.
        pathobj.Dispose()
    End Sub

    'Keydownイベントハンドラ
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        ' The base call raises KeyDown, so textex_KeyDown runs first, and a handler that sets
        ' e.Handled stops the navigation below.
        MyBase.OnKeyDown(e)
        ' When the box is not on a form, TopLevelControl is Nothing; the NullReferenceException is
        ' swallowed and the key stays unhandled.
        Try
            If Me.TabEnter = True Then
                If e.Handled = True Then Exit Sub
                If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.PageDown Then
                    ' Leaving an empty box stores 0, which itself passes through TextChanged
                    ' formatting.
                    If Me.Text = "" Then Me.Text = "0"
                    'かんたんにフォームのコントロール間を移動する
                    TopLevelControl.SelectNextControl(Me, True, True, True, True)
                    e.Handled = True
                End If
                If e.KeyCode = Keys.PageUp Then
                    'かんたんにフォームのコントロール間を移動する
                    TopLevelControl.SelectNextControl(Me, False, True, True, True)
                    e.Handled = True
                End If
            End If
        Catch ex As NullReferenceException
        End Try
    End Sub

    Private Sub textex_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Try
            Me.TextAlign = HorizontalAlignment.Right
            ' A start past the end leaves the caret after the last character.
            Me.SelectionStart = Me.TextLength + 1
            ' Tag = 1 marks a fresh entry: the next digit or minus in textex_KeyDown clears the
            ' text first, so typing 5 into a box showing 1,200 leaves 5 instead of appending.
            Me.Tag = 1
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace, "エラー")
        End Try
    End Sub

    Private Sub textex_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        'フォーカスの入った時
        Me.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Gold)
        ' Lets one period be typed on each visit unless the text already has one.
        If Me.Text.Contains(".") Then shoflag = 1 Else shoflag = 0
    End Sub

    '入力ロック
    Private Sub textex_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' キーコードを取得する
            Select Case e.KeyCode
                ' Delete resets the whole value to 0 rather than removing one character, clears
                ' the fresh-entry mark and lets a period be typed again.
                Case Keys.Delete
                    'デリートボタンなら
                    Me.Tag = 0
                    Me.Text = "0"
                    shoflag = 0
                ' Keys.Subtract is the keypad minus and OemMinus the main keyboard one; the period
                ' key is not listed, so typing a period first after entering appends to the old
                ' text instead of replacing it.
                Case Keys.NumPad0 To Keys.NumPad9, Keys.D0 To Keys.D9, Keys.Subtract, Keys.OemMinus
                    ' テンキーの 0 から 9、キーボードの上の 0 から 9、テンキーのマイナスキーの場合
                    If Me.Tag = 1 Then
                        ' Cleared so only the first such key of a visit replaces the text.
                        Me.Tag = 0
                        Me.Text = ""
                        shoflag = 0
                    End If
                Case Else
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace, "エラー")
        End Try
    End Sub

    Private Sub textex_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try
            ' ENTER キーは入力をキャンセルする
            If e.KeyChar = Chr(13) Then e.Handled = True
            ' With Shosu on, typing 1 . 5 . gives 1.5, because the first period sets shoflag and
            ' sends later keys to the digits-and-minus branch. Minus is accepted at any position,
            ' and control characters such as Backspace are rejected by both branches.
            If Me.Shosu = True And shoflag = 0 Then
                '小数使用の時

                ' 数字、ピリオド、マイナス記号以外ならイベントをキャンセル
                If (e.KeyChar >= "0"c And e.KeyChar <= "9"c) Or _
                e.KeyChar = "."c Or _
                e.KeyChar = "-"c Then
                    'ピリオドなら一度だけ許可し、2度目以降は禁止
                    If e.KeyChar = "."c Then
                        shoflag = 1
                    End If
                Else
                    e.Handled = True
                End If
            Else
                '小数を使用しない
                ' 数字、マイナス記号以外ならイベントをキャンセル
                If (e.KeyChar >= "0"c And e.KeyChar <= "9"c) Or _
                e.KeyChar = "-"c Then
                Else
                    e.Handled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace, "エラー")
        End Try
    End Sub

    Private Sub textex_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        '文字表示の実行
        Dim stra As String = Me.Text
        ' Builds a mask of zeroketa zeros: with zeroketa 6 and Value 42 the mask is 000000 and the
        ' text becomes 000042. Parse failures are swallowed and leave the text unchanged.
        If Me.hyozero = True And Me.Shosu = False Then
            Try
                Dim str As String = Space(Me.zeroketa)
                str = str.Replace(" ", "0")
                stra = Format(Convert.ToDecimal(Me.Value), str)
                Me.Text = stra
                Me.SelectionStart = Me.zeroketa + 1
            Catch ex As Exception

            End Try
        End If
        ' Each mask keeps one digit before the point, so with shoketa 2 the text 1.5 becomes 1.50
        ' and .5 becomes 0.50; text that does not parse, such as a lone minus, shows the stack
        ' trace and stays as typed.
        If Me.Shosu = True And stra <> "" Then
            Try
                Select Case Me.shoketa
                    Case 1
                        stra = Format(Convert.ToDouble(stra), "#######0.0")
                    Case 2
                        stra = Format(Convert.ToDouble(stra), "######0.00")
                    Case Else
                        stra = Format(Convert.ToDouble(stra), "#####0.000")
                End Select
                Me.Text = stra
            Catch ex As Exception
                MessageBox.Show(ex.StackTrace, "エラー")
            End Try
        End If
        ' フォーカスが外れた時に元に戻す
        Me.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
    End Sub

    Private Sub textex_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        Dim str As String = Me.Text
        Try
            ' Comma formatting applies unless zero padding with a width of 4 to 13 is in force:
            ' 1234567 becomes 1,234,567. Existing commas are stripped first, so when the Text
            ' assignment re-enters this handler its own output formats to the same string; empty
            ' text or a lone minus fails to parse and is left alone.
            If Me.Canma = True And Me.Shosu = False And Not (Me.hyozero = True And Me.zeroketa >= 4 And Me.zeroketa <= 13) Then
                'カンマを使用する場合
                str = str.Replace(",", "")
                Try
                    str = Format(Convert.ToDecimal(str), "###,###,##0")
                    Me.Text = str
                    ' The caret goes to the end after each rewrite so the next typed digit
                    ' appends.
                    Me.SelectionStart = Me.TextLength + 1
                Catch ex As Exception

                End Try
            End If
            ' Without commas or padding, leading zeros are dropped: 007 becomes 7.
            If Me.Canma = False And Me.hyozero = False And Me.Shosu = False Then
                'カンマを使用しない場合
                Try
                    str = Format(Convert.ToDecimal(str), "########0")
                    Me.Text = str
                    Me.SelectionStart = Me.TextLength + 1
                Catch ex As Exception

                End Try
            End If
            Dim lngstr As Long
            ' str here is the text as typed, or its comma form if the first branch ran.
            If Me.hyozero = True And Me.zeroketa >= 4 And Me.zeroketa <= 13 Then
                '0表示を使用する場合
                Try
                    ' The caret is at the end, so a typed digit makes the text one character too
                    ' long, and dropping the first character shifts it left: with zeroketa 4,
                    ' typing 5 after 0042 gives 00425, trimmed to 0425.
                    If Len(str) > Me.zeroketa Then str = Mid(str, 2, Me.zeroketa)
                    ' Val reads up to the first character it cannot use, and an empty string gives
                    ' 0, so clearing the box shows 0000 for width 4.
                    lngstr = CLng(Val(str)) '最大数をこえていたらエラー
                    ' The D format pads with leading zeros to the width, after any minus sign: -12
                    ' with width 4 becomes -0012.
                    Select Case Me.zeroketa
                        Case 4
                            Me.Text = lngstr.ToString("D4")
                        Case 5
                            Me.Text = lngstr.ToString("D5")
                        Case 6
                            Me.Text = lngstr.ToString("D6")
                        Case 7
                            Me.Text = lngstr.ToString("D7")
                        Case 8
                            Me.Text = lngstr.ToString("D8")
                        Case 9
                            Me.Text = lngstr.ToString("D9")
                        Case 10
                            Me.Text = lngstr.ToString("D10")
                        Case 11
                            Me.Text = lngstr.ToString("D11")
                        Case 12
                            Me.Text = lngstr.ToString("D12")
                        Case 13
                            Me.Text = lngstr.ToString("D13")
                    End Select
                    Me.SelectionStart = Me.TextLength + 1
                Catch ex As Exception
                    MessageBox.Show(ex.StackTrace, "エラー")
                End Try

            End If
            If Me.Shosu = True Then
                '小数点を使用する場合
                Try
                    ' Decimal mode leaves the text as typed and only moves the caret to the end;
                    ' rounding waits for LostFocus.
                    Me.Text = str
                    Me.SelectionStart = Me.TextLength + 1
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace, "エラー")
        End Try
    End Sub

    Public Property zeroketa() As Integer
        Get
            'ゼロ表示桁数
            Return strketa
        End Get
        Set(ByVal k As Integer)
            strketa = k
        End Set
    End Property
    Public Property shoketa() As Integer
        Get
            '小数点表示桁数
            Return strshoketa
        End Get
        Set(ByVal shok As Integer)
            strshoketa = shok
        End Set
    End Property

    ''' <summary>
    ''' Commas are removed before Val, which would otherwise stop at the first comma and read 1,234
    ''' as 1. With hyozero, Str(Val()) turns 0042 into " 42", with Str's leading space for
    ''' non-negative numbers; empty text reads as 0.
    ''' </summary>
    Public Property Value() As String
        Get
            'コントロールから取り出される値を表す
            Dim valstr As String = Me.Text
            If Me.Canma = True Then valstr = valstr.Replace(",", "")
            If Me.hyozero = True Then valstr = Str(Val(valstr))
            If valstr = "" Then valstr = "0"
            strvalue = valstr
            Return strvalue
        End Get
        Set(ByVal s As String)
            strvalue = s
        End Set
    End Property

    ''' <summary>
    ''' Turns the Enter, PageDown and PageUp focus moves in OnKeyDown on or off.
    ''' </summary>
    Public Property TabEnter() As Boolean
        Get
            Return strboo
        End Get
        Set(ByVal b As Boolean)
            strboo = b
        End Set
    End Property

    ''' <summary>
    ''' Enables zero padding to zeroketa digits; LostFocus pads only while Shosu is off, and
    ''' TextChanged pads whenever zeroketa is 4 to 13.
    ''' </summary>
    Public Property hyozero() As Boolean
        Get
            Return strzero
        End Get
        Set(ByVal z As Boolean)
            strzero = z
        End Set
    End Property

    ''' <summary>
    ''' Enables thousands separators; ignored while Shosu is on or while zero padding with a width
    ''' of 4 to 13 is active.
    ''' </summary>
    Public Property Canma() As Boolean
        Get
            Return strcanma
        End Get
        Set(ByVal c As Boolean)
            strcanma = c
        End Set
    End Property

    ''' <summary>
    ''' Decimal mode: KeyPress then allows one period, LostFocus rounds to shoketa places, and the
    ''' comma and plain formatting in TextChanged are skipped.
    ''' </summary>
    Public Property Shosu() As Boolean
        Get
            Return strshosu
        End Get
        Set(ByVal c As Boolean)
            strshosu = c
        End Set
    End Property

    ''' <summary>
    ''' Formats any string with separators, independent of the control's flags; 1234567.8 gives
    ''' 1,234,568, and unparsable input shows the stack trace and returns an empty string.
    ''' </summary>
    Public Function canmahyouji(ByVal d As String) As String
        Dim stra As String = ""
        Try
            stra = Format(Convert.ToDecimal(d), "###,###,##0")
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace, "エラー")
        End Try
        Return stra
    End Function

    ''' <summary>
    ''' Unlike the LostFocus masks, these have no 0 before the point, so 0.5 with shoketa 2 gives
    ''' .50; failures return an empty string.
    ''' </summary>
    Public Function shosuhyouji(ByVal d As String) As String
        '小数点表示
        Dim stra As String = ""
        Try
            Select Case Me.shoketa
                Case 1
                    stra = Format(Convert.ToDouble(d), "########.0")
                Case 2
                    stra = Format(Convert.ToDouble(d), "#######.00")
                Case Else
                    stra = Format(Convert.ToDouble(d), "######.000")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace, "エラー")
        End Try
        Return stra
    End Function

    ''' <summary>
    ''' Pads to keta digits with a mask of keta zeros: 42 with keta 6 gives 000042.
    ''' </summary>
    Public Function zerohyouji(ByVal d As String, ByVal keta As Integer) As String
        ''0表示
        Dim stra As String = ""
        Dim str As String
        str = Space(keta)
        str = str.Replace(" ", "0")
        Try
            stra = Format(Convert.ToDecimal(d), str)
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace, "エラー")
        End Try
        Return stra
    End Function


End Class
