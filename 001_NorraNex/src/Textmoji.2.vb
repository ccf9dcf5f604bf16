' Free-text TextBox that starts with the IME in Hiragana mode and, while TabEnter is on, moves
' focus forward with Enter and PageDown and backward with PageUp. Unlike Textex, it accepts any
' character and swallows only the Enter character. On losing focus it resets the background to the
' window colour.
Option Explicit On
Imports System.Windows.Forms
Imports System.Drawing

<ToolboxBitmap(GetType(Textmoji), "Textmoji.bmp")>
Public Class Textmoji
    Inherits TextBox

    Dim m_strFormName As String     'フォーム名

    ''' <summary>
    ''' Backing field for TabEnter, on by default.
    ''' </summary>
    Dim strboo As Boolean = True

    Protected Overrides Sub InitLayout()
        MyBase.InitLayout()

        Dim frmParent As Control
        frmParent = Me.Parent           'このコントロールの親
        m_strFormName = frmParent.GetType.FullName

        Me.AutoSize = False
    End Sub

    Public Sub New()
        ' Sets the starting IME mode of this control to Hiragana.
        Me.ImeModeBase = ImeMode.Hiragana
    End Sub

    '［説明］
    ' 「Enter」押下時、OnKeyPressで始末（Handledを有効に）
    Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
        MyBase.OnKeyDown(e)

        ' The base call raises KeyDown first, and keys a handler has already marked handled are
        ' left alone; unlike Textex, empty text is not changed on Enter.
        If TabEnter = True Then
            If e.Handled = False Then
                If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.PageDown Then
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
        End If
    End Sub


    Public Property TabEnter() As Boolean
        Get
            Return strboo
        End Get
        Set(ByVal value As Boolean)
            strboo = value
        End Set
    End Property

    Private Sub Textmoji_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
    End Sub

    Private Sub Textmoji_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Chr(13) Then     'リターンコードはBeep防止のため終了
            e.Handled = True
        End If
    End Sub

    Private Sub Textmoji_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        ' Returns the background to the window colour whenever focus leaves.
        Me.BackColor = Color.FromKnownColor(KnownColor.Window)
    End Sub

End Class
