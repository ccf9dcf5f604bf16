Imports System.Drawing.Printing

''' <summary>
''' The suite's print document. Its helpers draw in millimetres: kihonsettei sets the page unit and
''' hands back the left and top offsets, and every position is measured from them.
''' </summary>
Public Class CsmDocument
    Inherits PrintDocument

    Public Sub New()
        MyBase.New()
    End Sub

    '基本設定（単位をミリにして、用紙の端からの余白を返す）
    Public Sub kihonsettei(ByRef lm As Single, ByRef tm As Single, ByRef g As Graphics)
        g.PageUnit = GraphicsUnit.Millimeter
        lm = -DefaultPageSettings.HardMarginX * 0.254F
        tm = -DefaultPageSettings.HardMarginY * 0.254F
    End Sub

    'フォントの設定（大きさ、太字、斜体、下線）
    Public Sub setfont(ByRef sfont As Font, ByVal size As Single, ByVal bold As Integer, ByVal italic As Integer, ByVal underline As Integer)
        Dim style As FontStyle = FontStyle.Regular
        If bold <> 0 Then style = style Or FontStyle.Bold
        If italic <> 0 Then style = style Or FontStyle.Italic
        If underline <> 0 Then style = style Or FontStyle.Underline
        sfont = New Font(sfont.FontFamily, size, style)
    End Sub

    '線の設定（種類 0:実線 1:破線 2:点線、太さ）
    Public Sub setsen(ByRef spen As Pen, ByVal sbrush As Brush, ByVal shu As Integer, ByVal width As Single)
        spen = New Pen(spen.Color, width)
        spen.DashStyle = CType(shu, Drawing2D.DashStyle)
    End Sub

    '数字の揃え 0:左 1:右 2:中央（hyoujinum が使う。文字は左揃え）
    Public Sub setsuumoji(ByVal a As Integer, ByRef sdrawformat As StringFormat)
        Select Case a
            Case 1
                sdrawformat.Alignment = StringAlignment.Far
            Case 2
                sdrawformat.Alignment = StringAlignment.Center
            Case Else
                sdrawformat.Alignment = StringAlignment.Near
        End Select
    End Sub

    '横書きの文字
    Public Sub hyoujitext(ByVal x As Single, ByVal y As Single, ByVal moji As String, ByVal shu As Integer, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal sen As Single, ByRef g As Graphics)
        Dim hidari As New StringFormat(sdrawformat)
        hidari.Alignment = StringAlignment.Near
        moji_kaku(moji, sfont, lm + x, tm + y, hidari, g)
    End Sub

    '縦書きの文字
    Public Sub hyoujitate(ByVal x As Single, ByVal y As Single, ByVal moji As String, ByVal shu As Integer, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal sen As Single, ByRef g As Graphics)
        Dim tate As New StringFormat(sdrawformat)
        tate.FormatFlags = tate.FormatFlags Or StringFormatFlags.DirectionVertical
        tate.Alignment = StringAlignment.Near
        moji_kaku(moji, sfont, lm + x, tm + y, tate, g)
    End Sub

    '数字（桁区切り）
    Public Sub hyoujinum(ByVal x As Single, ByVal y As Single, ByVal suu As Decimal, ByVal shu As Integer, ByVal keta As Integer, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, Optional ByVal sen As Single = 0, Optional ByRef g As Graphics = Nothing)
        moji_kaku(suu.ToString("#,##0.##########"), sfont, lm + x, tm + y, sdrawformat, g)
    End Sub

    ''' <summary>
    ''' Draws text at a point in page units. Mono's GDI+ takes the origin of DrawString in device
    ''' units whatever the page unit is (lines and sizes it scales right), so the point is moved
    ''' to through the world transform and the text drawn at its origin.
    ''' </summary>
    Private Sub moji_kaku(ByVal moji As String, ByVal sfont As Font, ByVal x As Single, ByVal y As Single, ByVal sdrawformat As StringFormat, ByVal g As Graphics)
        Dim st As Drawing2D.GraphicsState = g.Save()
        g.TranslateTransform(x, y)
        g.DrawString(moji, sfont, Brushes.Black, 0, 0, sdrawformat)
        g.Restore(st)
    End Sub

    '線
    Public Sub hyouLine(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal shu As Integer, ByVal sen As Single, ByVal lm As Single, ByVal tm As Single, ByVal spen As Pen, ByVal sbrush As Brush, ByRef g As Graphics)
        g.DrawLine(spen, lm + x1, tm + y1, lm + x2, tm + y2)
    End Sub

    '四角
    Public Sub hyouRectangle(ByVal x1 As Single, ByVal y1 As Single, ByVal x2 As Single, ByVal y2 As Single, ByVal shu As Integer, ByVal sen As Single, ByVal lm As Single, ByVal tm As Single, ByVal spen As Pen, ByVal sbrush As Brush, ByRef g As Graphics)
        g.DrawRectangle(spen, lm + x1, tm + y1, x2 - x1, y2 - y1)
    End Sub
End Class
