' Right-aligned numeric TextBox that filters keystrokes, reformats its own text after every change
' and again when it loses focus, and can move focus with Enter, PageDown and PageUp. Canma,
' Hyozero with Zeroketa, and Shosu with Shoketa decide which formatting rule runs in TextChanged
' and LostFocus. Value reads the text back with commas removed and empty text mapped to "0". A key
' passes through KeyDown, then KeyPress, then TextChanged, and the base OnKeyDown raises KeyDown,
' so Textex_KeyDown runs before the focus-moving code. Tag set to 1 on Enter makes the first digit
' key clear the old text, and shoflag lets only one "." be typed in Shosu mode.
Option Explicit On
Imports System
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D


<ToolboxBitmap(GetType(Textex), "Textex.bmp")> _
Public Class Textex
    Inherits TextBox
    ''' <summary>
    ''' Full type name of the parent control, captured in InitLayout.
    ''' </summary>
    Dim m_strFormName As String     'フォーム名

    ''' <summary>
    ''' Becomes 1 once a "." is typed in Shosu mode, so a second dot is refused. It is set from the
    ''' text on focus, and cleared on Delete and when the first digit replaces the old text.
    ''' </summary>
    Dim shoflag As Integer = 0
    ''' <summary>
    ''' Backing fields for Zeroketa, Shoketa, Value, TabEnter, Canma, Shosu and Hyozero, in that
    ''' order; TabEnter and Canma start on, Shosu and Hyozero start off, and Shoketa starts at 0,
    ''' which the formatting treats as three decimals.
    ''' </summary>
    Dim strketa As Integer
    Dim strshoketa As Integer
    Dim strvalue As String
    Dim strboo As Boolean = True
    Dim strcanma As Boolean = True
    Dim strshosu As Boolean = False
    Dim strzero As Boolean = False

    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()

        Dim frmParent As Control
        frmParent = Me.Parent           'このコントロールの親
        m_strFormName = frmParent.GetType.FullName

        ' With AutoSize off, the height can be set freely instead of following the font.
        Me.AutoSize = False
    End Sub

    Public Sub New()
        Me.TextAlign = HorizontalAlignment.Right            '入力値を右詰
        ' Only the Hyozero formatting reads this width.
        Me.Zeroketa = 4                                     '表示ゼロは空欄で４桁
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        Dim rect As Rectangle = Me.ClientRectangle
        ' Outline width in points, scaled by DpiX/72, so at 96 DPI the pen is 4 × 96/72 ≈ 5.3
        ' pixels wide.
        Dim w As Integer = 4

        g.SmoothingMode = SmoothingMode.AntiAlias

        Dim path As New GraphicsPath
        ' The ellipse is inscribed in the client rectangle and is used both for the gradient fill
        ' and as the new region.
        path.AddEllipse(rect)

        Dim gbrush As New PathGradientBrush(path)
        gbrush.SurroundColors = {SystemColors.ControlDark}
        g.FillRectangle(gbrush, rect)

        Dim brush As Brush = New SolidBrush(SystemColors.ControlDarkDark)
        Dim pen As New Pen(brush, CSng(g.DpiX / 72) * w)
        g.DrawEllipse(pen, rect)

        Dim oldRegion As Region = Me.Region
        ' Limiting Region to the ellipse hides the rectangle's corners and confines mouse hits to
        ' the ellipse; the previous region is disposed only after the new one is in place.
        Me.Region = New Region(path)
        If oldRegion IsNot Nothing Then oldRegion.Dispose()
        pen.Dispose()
        brush.Dispose()
        gbrush.Dispose()
        path.Dispose()
    End Sub

    '［説明］
    ' 「Enter」押下時、OnKeyPressで始末（Handledを有効に）
    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        ' The base call raises KeyDown, so Textex_KeyDown has already run and may have marked the
        ' key handled, in which case nothing more is done.
        MyBase.OnKeyDown(e)

        ' When the control has no top-level container, TopLevelControl is Nothing; the
        ' NullReferenceException is swallowed and the key is left to normal handling.
        Try
            If TabEnter = True Then
                If e.Handled Then
                    Exit Sub
                End If
                If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.PageDown Then
                    ' An empty field becomes "0" before focus leaves, and the assignment runs the
                    ' TextChanged formatting.
                    If Me.Text = "" Then
                        Me.Text = "0"
                    End If
                    ' Arguments are forward, tab stops only, include nested controls, and wrap
                    ' around at the end.
                    Me.TopLevelControl.SelectNextControl(Me, True, True, True, True)
                    e.Handled = True
                End If
                If e.KeyCode = Keys.PageUp Then
                    Me.TopLevelControl.SelectNextControl(Me, False, True, True, True)
                    e.Handled = True
                End If
            End If
        Catch ex As NullReferenceException
        End Try
    End Sub

    Private Sub Textex_Enter(sender As Object, e As EventArgs) Handles Me.Enter
        Try
            Me.TextAlign = HorizontalAlignment.Right            '入力値を右詰
            ' Puts the caret after the last character so that typed digits append.
            Me.SelectionStart = Me.TextLength + 1
            ' Tag 1 marks a field that was just entered; Textex_KeyDown clears the text on the
            ' next digit or minus key, so that key replaces the old value.
            Me.Tag = 1                                          'CDownec.Visibleチェック用
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace, "エラー")
        End Try
    End Sub

    Private Sub Textex_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        Me.BackColor = Color.FromKnownColor(KnownColor.Gold)
        ' Recomputed from the current text, so a value that already holds a dot, such as "1.5",
        ' blocks a second dot in Textex_KeyPress.
        shoflag = If(Me.Text.Contains("."), 1, 0)
    End Sub

    Private Sub Textex_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Delete    'Deleteキーした場合
                    Me.Tag = 0      'CDownec.Visibleチェック用
                    ' Resets the field to "0" and clears both flags. With Canma on, typing 5 then
                    ' gives "05", which TextChanged reformats to "5".
                    Me.Text = "0"
                    shoflag = 0
                Case Keys.NumPad0, Keys.NumPad1, Keys.NumPad2, Keys.NumPad3,
                     Keys.NumPad4, Keys.NumPad5, Keys.NumPad6, Keys.NumPad7,
                     Keys.NumPad8, Keys.NumPad9, Keys.Subtract, Keys.OemMinus,
                      Keys.D1, Keys.D2, Keys.D3, Keys.D4, Keys.D5, Keys.D6,
                       Keys.D7, Keys.D8, Keys.D9, Keys.D0
                    ' Only the first such key after entering clears the field; Tag goes back to 0
                    ' so later keys append.
                    If (Me.Tag = 1) Then
                        Me.Tag = 0                  'CDownec.Visibleチェック用
                        Me.Text = ""
                        shoflag = 0
                    End If
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace, "エラー")
        End Try
    End Sub

    Private Sub Textex_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        Try
            If e.KeyChar = Chr(13) Then     'リターンコードはBeep防止のため終了
                e.Handled = True
            End If

            '小数点の場合
            If Me.Shosu And shoflag = 0 Then
                ' Digits (codes 48–57), "." and "-" pass while no dot has been typed, and minus is
                ' accepted at any position. The first "." sets shoflag, after which input falls to
                ' the Else branch below, where any further dot is swallowed.
                If (e.KeyChar >= ChrW(48) And e.KeyChar <= ChrW(57)) _
                            Or e.KeyChar = "."c _
                            Or e.KeyChar = "-"c Then 'ドットかマイナスは許可
                    If e.KeyChar = "."c Then        'ドットチェック
                        shoflag = 1
                    End If
                Else
                    e.Handled = True
                End If
            Else
                ' Without Shosu, or once a dot is present, only digits and "-" get through; every
                ' other character, Enter included, is marked handled and never reaches the text.
                If (e.KeyChar >= ChrW(48) And e.KeyChar <= ChrW(57)) _
                            Or e.KeyChar = "-"c Then 'マイナス
                Else
                    e.Handled = True
                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace, "エラー")
        End Try
    End Sub

    Private Sub Textex_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        Dim strstr As String = Me.Text

        '表示ゼロがTrueなのかFalseなのかチェック
        If Me.Hyozero = True And Me.Shosu = False Then
            Try
                Dim aa As String
                ' Builds a format of Zeroketa zeros, so 4 gives "0000" and a Value of 42 shows as
                ' "0042"; parse failures are ignored and the text stays as it was.
                aa = Space(Me.Zeroketa)
                aa = aa.Replace(" ", "0")
                strstr = Format(Convert.ToDecimal(Me.Value), aa)
                Me.Text = strstr
                Me.SelectionStart = Me.Zeroketa + 1
            Catch ex As Exception
            End Try
        End If

        ' Rounds to Shoketa decimals: 1 turns "3" into "3.0", 2 gives "3.00", and any other value,
        ' including the default 0, gives "3.000". The "0" before the point keeps the leading zero
        ' of "0.5". Text that does not parse, such as a lone "-", shows the stack trace and is
        ' left unchanged.
        If Me.Shosu = True And strstr <> "" Then
            Try
                Select Case Me.Shoketa
                    Case 1
                        strstr = Format(Convert.ToDouble(strstr), "#######0.0")
                    Case 2
                        strstr = Format(Convert.ToDouble(strstr), "######0.00")
                    Case Else
                        strstr = Format(Convert.ToDouble(strstr), "#####0.000")
                End Select
                Me.Text = strstr
            Catch ex As Exception
                MessageBox.Show(ex.StackTrace, "エラー")
            End Try

        End If

        Me.BackColor = Color.FromKnownColor(KnownColor.Window)
    End Sub

    '以上確定
    Private Sub Textex_TextChanged(sender As Object, e As EventArgs) Handles Me.TextChanged
        Dim str As String = Me.Text

        Try
            '通常
            If Me.Canma = True And Me.Shosu = False _
                    And Not (Me.Hyozero = True And Me.Zeroketa >= 4 And Me.Zeroketa <= 13) Then

                str = str.Replace(",", "")      '「，」を消し
                Try
                    str = Format(Convert.ToDecimal(str), "###,###,##0")
                    Me.Text = str
                    Me.SelectionStart = Me.TextLength + 1
                Catch ex As Exception
                End Try
            End If

            ' With all three options off, the text is only normalised as a whole number, so "007"
            ' becomes "7".
            If Me.Canma = False And Me.Hyozero = False And Me.Shosu = False Then
                Try
                    str = Format(Convert.ToDecimal(str), "########0")
                    Me.Text = str
                    Me.SelectionStart = Me.TextLength + 1
                Catch ex As Exception
                End Try
            End If

            '表示ゼロＯＮ
            If Me.Hyozero = True And Me.Zeroketa >= 4 And Me.Zeroketa <= 13 Then
                Try
                    If Len(str) > Me.Zeroketa Then
                        str = Mid(str, 2, Me.Zeroketa)      '一旦頭１文字削除
                    End If

                    ' Val keeps the leading numeric part and gives 0 for empty text, so "" shows
                    ' as "0000" at width 4.
                    Dim lngstr As Long = Val(str)               '一旦数値化
                    Select Case Me.Zeroketa                     '指定桁でゼロ詰め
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
            '小数点
            If Me.Shosu = True Then
                Try
                    Me.Text = str
                    Me.SelectionStart = Me.TextLength + 1
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace, "エラー")
        End Try
    End Sub

    ''' <summary>
    ''' Zero-padded width; TextChanged pads only for 4 to 13, while LostFocus uses any value.
    ''' </summary>
    Public Property Zeroketa() As Integer
        Get
            Return strketa
        End Get
        Set(ByVal value As Integer)
            strketa = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal places for Shosu formatting: 1 or 2, and any other value gives 3.
    ''' </summary>
    Public Property Shoketa() As Integer
        Get
            Return strshoketa
        End Get
        Set(ByVal value As Integer)
            strshoketa = value
        End Set
    End Property

    ''' <summary>
    ''' Computed from Text on each read: commas are removed when Canma is on, and with Hyozero the
    ''' digits pass through Str(Val()), so "0042" reads as " 42" with the leading space Str gives a
    ''' non-negative number. Empty text reads as "0". The setter only stores into strvalue and
    ''' leaves Text unchanged, and the next read overwrites that value.
    ''' </summary>
    Public Property Value() As String
        Get
            Dim strText As String = Me.Text

            If Me.Canma Then
                strText = strText.Replace(",", "")
            End If
            If Me.Hyozero Then
                strText = Str(Val(strText))     '小数点入り金額対応
            End If
            If strText = "" Then
                strText = CType(0, String)
            End If

            strvalue = strText
            Return strvalue
        End Get
        Set(ByVal value As String)
            strvalue = value
        End Set
    End Property

    ''' <summary>
    ''' When True, Enter and PageDown move to the next tab stop and PageUp moves to the previous
    ''' one.
    ''' </summary>
    Public Property TabEnter() As Boolean
        Get
            Return strboo
        End Get
        Set(ByVal value As Boolean)
            strboo = value
        End Set
    End Property

    ''' <summary>
    ''' Turns on zero padding to Zeroketa digits in TextChanged and LostFocus; the LostFocus padding
    ''' is skipped when Shosu is on.
    ''' </summary>
    Public Property Hyozero() As Boolean
        Get
            Return strzero
        End Get
        Set(ByVal value As Boolean)
            strzero = value
        End Set
    End Property

    ''' <summary>
    ''' Turns on comma grouping in TextChanged and makes Value strip commas.
    ''' </summary>
    Public Property Canma() As Boolean
        Get
            Return strcanma
        End Get
        Set(ByVal value As Boolean)
            strcanma = value
        End Set
    End Property

    ''' <summary>
    ''' Allows one "." while typing and rounds to Shoketa decimals on LostFocus.
    ''' </summary>
    Public Property Shosu() As Boolean
        Get
            Return strshosu
        End Get
        Set(ByVal value As Boolean)
            strshosu = value
        End Set
    End Property

    ''' <summary>
    '''カンマ付き表示
    ''' </summary>
    ''' <param name="d">対象データ</param>
    ''' <returns>string</returns>
    Public Function Canmahyouji(d As String) As String
        ' Works on any string and leaves Text alone, rounding to a whole number, so "1234567.8"
        ' becomes "1,234,568"; on a parse failure the stack trace is shown and "" is returned.
        Dim aa As String = ""
        Try
            aa = Format(Convert.ToDecimal(d), "###,###,##0")
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace, "エラー")
        End Try
        Return aa
    End Function

    ''' <summary>
    '''小数表示（小数点１，２，３）
    ''' </summary>
    ''' <param name="d">対象データ</param>
    ''' <returns>string</returns>
    Public Function Shosuhyouji(d As String) As String
        ' Unlike the LostFocus formats, these force no digit before the point, so with Shoketa 2
        ' "0.25" gives ".25" and "1.5" gives "1.50"; a parse failure returns "" after the message.
        Dim aa As String = ""
        Try
            Select Case Me.Shoketa
                Case 1
                    aa = Format(Convert.ToDouble(d), "########.0")
                Case 2
                    aa = Format(Convert.ToDouble(d), "#######.00")
                Case Else
                    aa = Format(Convert.ToDouble(d), "######.000")
            End Select
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace, "エラー")
        End Try
        Return aa
    End Function

    ''' <summary>
    '''ゼロ詰め表示
    ''' </summary>
    ''' <param name="d">対象データ</param>
    ''' <param name="keta">表示桁数</param>
    ''' <returns>string</returns>
    Public Function Zerohyouji(d As String, keta As Integer) As String
        Dim aa As String = ""
        ' Pads to keta digits, so keta 6 turns "42" into "000042"; numbers longer than keta are
        ' not cut, so "12345" with keta 3 stays "12345".
        Dim bb As String = Space(keta)
        bb = bb.Replace(" ", "0")

        Try
            aa = Format(Convert.ToDecimal(d), bb)
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace, "エラー")
        End Try
        Return aa
    End Function

End Class
