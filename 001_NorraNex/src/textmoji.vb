''' <summary>
''' Text entry box that switches the input method to Hiragana when created and, while TabEnter is
''' on, moves focus forward with Enter or PageDown and backward with PageUp. The Enter character
''' itself is dropped in KeyPress. LostFocus sets the background to the Window color, and the
''' GotFocus handler does nothing.
''' </summary>
<System.Drawing.ToolboxBitmap( _
GetType(textmoji), "textmoji.bmp")> _
Public Class textmoji
    Inherits System.Windows.Forms.TextBox

    ''' <summary>
    ''' Backing field for TabEnter, on by default.
    ''' </summary>
    Private strboo As Boolean = True
    Private m_strFormName As String         '親フォーム名を格納

    ''' <summary>
    ''' コントロールの初期化処理を行うメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()

        '親フォーム名を格納する
        Dim ctlparent As System.Windows.Forms.Control
        ' With no parent at layout time, ctlparent is Nothing and GetType throws.
        ctlparent = Me.Parent()
        m_strFormName = ctlparent.GetType.FullName
        AutoSize = False
    End Sub

    Public Sub New()
        ImeMode = Windows.Forms.ImeMode.Hiragana
    End Sub

    'Keydownイベントハンドラ
    Protected Overrides Sub OnKeyDown(ByVal e As System.Windows.Forms.KeyEventArgs)
        ' The base call raises KeyDown first, so a KeyDown handler that sets e.Handled stops the
        ' focus move.
        MyBase.OnKeyDown(e)
        If Me.TabEnter = True Then
            If e.Handled = True Then Exit Sub
            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.PageDown Then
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
    End Sub

    Public Property TabEnter() As Boolean
        Get
            Return strboo
        End Get
        Set(ByVal b As Boolean)
            strboo = b
        End Set
    End Property

    Private Sub textmoji_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
    End Sub

    ''' <summary>
    ''' Enter already moves focus in OnKeyDown; dropping its character keeps it out of the text.
    ''' </summary>
    Private Sub textmoji_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' ENTER キーは入力をキャンセルする
        If e.KeyChar = Chr(13) Then e.Handled = True
    End Sub

    Private Sub textmoji_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus
        ' フォーカスが外れた時に元に戻す
        Me.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Window)
    End Sub
End Class
