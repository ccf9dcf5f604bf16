<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmnentyou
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Textex28 As NorraNex.textex
    Friend WithEvents Textex27 As NorraNex.textex
    Friend WithEvents Textex26 As NorraNex.textex
    Friend WithEvents Textex25 As NorraNex.textex
    Friend WithEvents Textex24 As NorraNex.textex
    Friend WithEvents Textex23 As NorraNex.textex
    Friend WithEvents Textex22 As NorraNex.textex
    Friend WithEvents Textex21 As NorraNex.textex
    Friend WithEvents Textex20 As NorraNex.textex
    Friend WithEvents Textex19 As NorraNex.textex
    Friend WithEvents Textex18 As NorraNex.textex
    Friend WithEvents Textex17 As NorraNex.textex
    Friend WithEvents Textex16 As NorraNex.textex
    Friend WithEvents Textex15 As NorraNex.textex
    Friend WithEvents Textex14 As NorraNex.textex
    Friend WithEvents Textex13 As NorraNex.textex
    Friend WithEvents Textex12 As NorraNex.textex
    Friend WithEvents Textex11 As NorraNex.textex
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Textex10 As NorraNex.textex
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Textex8 As NorraNex.textex
    Friend WithEvents Textex6 As NorraNex.textex
    Friend WithEvents Textex7 As NorraNex.textex
    Friend WithEvents Textex5 As NorraNex.textex
    Friend WithEvents Textex4 As NorraNex.textex
    Friend WithEvents Textex3 As NorraNex.textex
    Friend WithEvents Textex2 As NorraNex.textex
    Friend WithEvents Textex1 As NorraNex.textex
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblkaiha8 As System.Windows.Forms.Label
    Friend WithEvents lblkaiha9 As System.Windows.Forms.Label
    Friend WithEvents lblkaiha7 As System.Windows.Forms.Label
    Friend WithEvents lblkaiha6 As System.Windows.Forms.Label
    Friend WithEvents lblkaiha5 As System.Windows.Forms.Label
    Friend WithEvents lblkaiha4 As System.Windows.Forms.Label
    Friend WithEvents lblkaiha3 As System.Windows.Forms.Label
    Friend WithEvents lblkaiha2 As System.Windows.Forms.Label
    Friend WithEvents lblkaiha1 As System.Windows.Forms.Label
    Friend WithEvents lblkaihyou As System.Windows.Forms.Label
    Friend WithEvents lblkaiha10 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents suuzei8 As NorraNex.textex
    Friend WithEvents suuzei7 As NorraNex.textex
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents kakunin3 As System.Windows.Forms.Button
    Friend WithEvents kakunin2 As System.Windows.Forms.Button
    Friend WithEvents kakunin1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents suuzei6 As NorraNex.textex
    Friend WithEvents suuzei5 As NorraNex.textex
    Friend WithEvents suuzei4 As NorraNex.textex
    Friend WithEvents suuzei3 As NorraNex.textex
    Friend WithEvents suukin12 As NorraNex.textex
    Friend WithEvents suukin11 As NorraNex.textex
    Friend WithEvents suukin10 As NorraNex.textex
    Friend WithEvents suukin9 As NorraNex.textex
    Friend WithEvents suukin8 As NorraNex.textex
    Friend WithEvents suukin7 As NorraNex.textex
    Friend WithEvents suukin6 As NorraNex.textex
    Friend WithEvents suukin5 As NorraNex.textex
    Friend WithEvents suukin4 As NorraNex.textex
    Friend WithEvents suukin3 As NorraNex.textex
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents suuzei2 As NorraNex.textex
    Friend WithEvents suukin2 As NorraNex.textex
    Friend WithEvents suuzei1 As NorraNex.textex
    Friend WithEvents suukin1 As NorraNex.textex
    Friend WithEvents suuzei0 As NorraNex.textex
    Friend WithEvents suukin0 As NorraNex.textex
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Textex30 As NorraNex.textex
    Friend WithEvents Textex29 As NorraNex.textex
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents suuzei9 As NorraNex.textex
    Friend WithEvents Textex9 As NorraNex.textex
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Textex31 As NorraNex.textex
    Friend WithEvents Textex34 As NorraNex.textex
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Textex32 As NorraNex.textex
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Textex35 As NorraNex.textex
    Friend WithEvents suukin15 As NorraNex.textex
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents suukin13 As NorraNex.textex
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents suukin14 As NorraNex.textex
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Textex33 As NorraNex.textex
    Friend WithEvents Textex38 As NorraNex.textex
    Friend WithEvents Textex37 As NorraNex.textex
    Friend WithEvents Textex36 As NorraNex.textex
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label

End Class
