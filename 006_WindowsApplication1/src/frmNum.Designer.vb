<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNum
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form は Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents rangaikoumoku As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents rangai As System.Windows.Forms.Panel
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents ｌlblhyou As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents xcmdbtn3 As System.Windows.Forms.Button
    Friend WithEvents xcmdbtn2 As System.Windows.Forms.Button
    Friend WithEvents xcmdbtn1 As System.Windows.Forms.Button
    Friend WithEvents pickakunin As System.Windows.Forms.Panel
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents datanamae1 As NorraNex.textmoji
    Friend WithEvents datahuri1 As NorraNex.textmoji
    Friend WithEvents datanumber1 As NorraNex.textex
    Friend WithEvents datakubun1 As NorraNex.textex
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents datanamae2 As NorraNex.textmoji
    Friend WithEvents datahuri2 As NorraNex.textmoji
    Friend WithEvents datanumber2 As NorraNex.textex
    Friend WithEvents datakubun2 As NorraNex.textex
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents datanamae3 As NorraNex.textmoji
    Friend WithEvents datahuri3 As NorraNex.textmoji
    Friend WithEvents datanumber3 As NorraNex.textex
    Friend WithEvents datakubun3 As NorraNex.textex
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents datanamae4 As NorraNex.textmoji
    Friend WithEvents datahuri4 As NorraNex.textmoji
    Friend WithEvents datanumber4 As NorraNex.textex
    Friend WithEvents datakubun4 As NorraNex.textex
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents datanamae5 As NorraNex.textmoji
    Friend WithEvents datahuri5 As NorraNex.textmoji
    Friend WithEvents datanumber5 As NorraNex.textex
    Friend WithEvents datakubun5 As NorraNex.textex
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents datanamae6 As NorraNex.textmoji
    Friend WithEvents datahuri6 As NorraNex.textmoji
    Friend WithEvents datanumber6 As NorraNex.textex
    Friend WithEvents datakubun6 As NorraNex.textex
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents datanamae7 As NorraNex.textmoji
    Friend WithEvents datahuri7 As NorraNex.textmoji
    Friend WithEvents datanumber7 As NorraNex.textex
    Friend WithEvents datakubun7 As NorraNex.textex
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents datanamae8 As NorraNex.textmoji
    Friend WithEvents datahuri8 As NorraNex.textmoji
    Friend WithEvents datanumber8 As NorraNex.textex
    Friend WithEvents datakubun8 As NorraNex.textex
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents datanamae9 As NorraNex.textmoji
    Friend WithEvents datahuri9 As NorraNex.textmoji
    Friend WithEvents datanumber9 As NorraNex.textex
    Friend WithEvents datakubun9 As NorraNex.textex
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents datanamae10 As NorraNex.textmoji
    Friend WithEvents datahuri10 As NorraNex.textmoji
    Friend WithEvents datanumber10 As NorraNex.textex
    Friend WithEvents datakubun10 As NorraNex.textex
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents datanamae11 As NorraNex.textmoji
    Friend WithEvents datahuri11 As NorraNex.textmoji
    Friend WithEvents datanumber11 As NorraNex.textex
    Friend WithEvents datakubun11 As NorraNex.textex
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents datanamae12 As NorraNex.textmoji
    Friend WithEvents datahuri12 As NorraNex.textmoji
    Friend WithEvents datanumber12 As NorraNex.textex
    Friend WithEvents datakubun12 As NorraNex.textex
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents datanamae13 As NorraNex.textmoji
    Friend WithEvents datahuri13 As NorraNex.textmoji
    Friend WithEvents datanumber13 As NorraNex.textex
    Friend WithEvents datakubun13 As NorraNex.textex
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents datanamae14 As NorraNex.textmoji
    Friend WithEvents datahuri14 As NorraNex.textmoji
    Friend WithEvents datanumber14 As NorraNex.textex
    Friend WithEvents datakubun14 As NorraNex.textex
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents datanamae15 As NorraNex.textmoji
    Friend WithEvents datahuri15 As NorraNex.textmoji
    Friend WithEvents datanumber15 As NorraNex.textex
    Friend WithEvents datakubun15 As NorraNex.textex
    Friend WithEvents Label22 As System.Windows.Forms.Label

End Class
