<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmgensenhyou
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents suutinyu1 As NorraNex.textex
    Friend WithEvents suutinyu0 As NorraNex.textex
    Friend WithEvents insatunamae1 As System.Windows.Forms.Label
    Friend WithEvents insatunamae0 As System.Windows.Forms.Label
    Friend WithEvents insatukaku3 As System.Windows.Forms.Button
    Friend WithEvents insatukaku1 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblnamae10 As System.Windows.Forms.Label
    Friend WithEvents lblnamae9 As System.Windows.Forms.Label
    Friend WithEvents lblnamae8 As System.Windows.Forms.Label
    Friend WithEvents lblnamae7 As System.Windows.Forms.Label
    Friend WithEvents lblnamae6 As System.Windows.Forms.Label
    Friend WithEvents lblnamae5 As System.Windows.Forms.Label
    Friend WithEvents lblnamae4 As System.Windows.Forms.Label
    Friend WithEvents lblnamae3 As System.Windows.Forms.Label
    Friend WithEvents lblnamae2 As System.Windows.Forms.Label
    Friend WithEvents lblnamae1 As System.Windows.Forms.Label
    Friend WithEvents ｌlblhyou As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents datanyu As NorraNex.textex
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents senbtn4 As System.Windows.Forms.Button
    Friend WithEvents senbtn3 As System.Windows.Forms.Button
    Friend WithEvents senbtn2 As System.Windows.Forms.Button
    Friend WithEvents senbtn1 As System.Windows.Forms.Button
    Friend WithEvents senbtn0 As System.Windows.Forms.Button
    Friend WithEvents senbtn5 As System.Windows.Forms.Button
    Friend WithEvents CsmDocument1 As NorraNex.CsmDocument
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents senbtn7 As System.Windows.Forms.Button
    Friend WithEvents senbtn6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog

End Class
