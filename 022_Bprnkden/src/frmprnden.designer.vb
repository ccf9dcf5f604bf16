<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmprnden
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

    ' Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents karikingaku0 As NorraNex.textex
    Friend WithEvents karicode0 As System.Windows.Forms.Label
    Friend WithEvents karikamoku0 As System.Windows.Forms.Label
    Friend WithEvents karitekiyou0 As System.Windows.Forms.Label
    Friend WithEvents kasitekiyou0 As System.Windows.Forms.Label
    Friend WithEvents kasicode0 As System.Windows.Forms.Label
    Friend WithEvents kasikamoku0 As System.Windows.Forms.Label
    Friend WithEvents kasikingaku0 As NorraNex.textex
    Friend WithEvents karikingaku1 As NorraNex.textex
    Friend WithEvents karicode1 As System.Windows.Forms.Label
    Friend WithEvents karikamoku1 As System.Windows.Forms.Label
    Friend WithEvents karitekiyou1 As System.Windows.Forms.Label
    Friend WithEvents kasitekiyou1 As System.Windows.Forms.Label
    Friend WithEvents kasicode1 As System.Windows.Forms.Label
    Friend WithEvents kasikamoku1 As System.Windows.Forms.Label
    Friend WithEvents kasikingaku1 As NorraNex.textex
    Friend WithEvents karikingaku2 As NorraNex.textex
    Friend WithEvents karicode2 As System.Windows.Forms.Label
    Friend WithEvents karikamoku2 As System.Windows.Forms.Label
    Friend WithEvents karitekiyou2 As System.Windows.Forms.Label
    Friend WithEvents kasitekiyou2 As System.Windows.Forms.Label
    Friend WithEvents kasicode2 As System.Windows.Forms.Label
    Friend WithEvents kasikamoku2 As System.Windows.Forms.Label
    Friend WithEvents kasikingaku2 As NorraNex.textex
    Friend WithEvents karikingaku3 As NorraNex.textex
    Friend WithEvents karicode3 As System.Windows.Forms.Label
    Friend WithEvents karikamoku3 As System.Windows.Forms.Label
    Friend WithEvents karitekiyou3 As System.Windows.Forms.Label
    Friend WithEvents kasitekiyou3 As System.Windows.Forms.Label
    Friend WithEvents kasicode3 As System.Windows.Forms.Label
    Friend WithEvents kasikamoku3 As System.Windows.Forms.Label
    Friend WithEvents kasikingaku3 As NorraNex.textex
    Friend WithEvents karikingaku4 As NorraNex.textex
    Friend WithEvents karicode4 As System.Windows.Forms.Label
    Friend WithEvents karikamoku4 As System.Windows.Forms.Label
    Friend WithEvents karitekiyou4 As System.Windows.Forms.Label
    Friend WithEvents kasitekiyou4 As System.Windows.Forms.Label
    Friend WithEvents kasicode4 As System.Windows.Forms.Label
    Friend WithEvents kasikamoku4 As System.Windows.Forms.Label
    Friend WithEvents kasikingaku4 As NorraNex.textex
    Friend WithEvents karikingaku5 As NorraNex.textex
    Friend WithEvents karicode5 As System.Windows.Forms.Label
    Friend WithEvents karikamoku5 As System.Windows.Forms.Label
    Friend WithEvents karitekiyou5 As System.Windows.Forms.Label
    Friend WithEvents kasitekiyou5 As System.Windows.Forms.Label
    Friend WithEvents kasicode5 As System.Windows.Forms.Label
    Friend WithEvents kasikamoku5 As System.Windows.Forms.Label
    Friend WithEvents kasikingaku5 As NorraNex.textex
    Friend WithEvents karikingaku6 As NorraNex.textex
    Friend WithEvents karicode6 As System.Windows.Forms.Label
    Friend WithEvents karikamoku6 As System.Windows.Forms.Label
    Friend WithEvents karitekiyou6 As System.Windows.Forms.Label
    Friend WithEvents kasitekiyou6 As System.Windows.Forms.Label
    Friend WithEvents kasicode6 As System.Windows.Forms.Label
    Friend WithEvents kasikamoku6 As System.Windows.Forms.Label
    Friend WithEvents kasikingaku6 As NorraNex.textex
    Friend WithEvents karikingaku7 As NorraNex.textex
    Friend WithEvents karicode7 As System.Windows.Forms.Label
    Friend WithEvents karikamoku7 As System.Windows.Forms.Label
    Friend WithEvents karitekiyou7 As System.Windows.Forms.Label
    Friend WithEvents kasitekiyou7 As System.Windows.Forms.Label
    Friend WithEvents kasicode7 As System.Windows.Forms.Label
    Friend WithEvents kasikamoku7 As System.Windows.Forms.Label
    Friend WithEvents kasikingaku7 As NorraNex.textex
    Friend WithEvents karikingaku8 As NorraNex.textex
    Friend WithEvents karicode8 As System.Windows.Forms.Label
    Friend WithEvents karikamoku8 As System.Windows.Forms.Label
    Friend WithEvents karitekiyou8 As System.Windows.Forms.Label
    Friend WithEvents kasitekiyou8 As System.Windows.Forms.Label
    Friend WithEvents kasicode8 As System.Windows.Forms.Label
    Friend WithEvents kasikamoku8 As System.Windows.Forms.Label
    Friend WithEvents kasikingaku8 As NorraNex.textex
    Friend WithEvents karikingaku9 As NorraNex.textex
    Friend WithEvents karicode9 As System.Windows.Forms.Label
    Friend WithEvents karikamoku9 As System.Windows.Forms.Label
    Friend WithEvents karitekiyou9 As System.Windows.Forms.Label
    Friend WithEvents kasitekiyou9 As System.Windows.Forms.Label
    Friend WithEvents kasicode9 As System.Windows.Forms.Label
    Friend WithEvents kasikamoku9 As System.Windows.Forms.Label
    Friend WithEvents kasikingaku9 As NorraNex.textex
    Friend WithEvents karikingaku10 As NorraNex.textex
    Friend WithEvents karicode10 As System.Windows.Forms.Label
    Friend WithEvents karikamoku10 As System.Windows.Forms.Label
    Friend WithEvents karitekiyou10 As System.Windows.Forms.Label
    Friend WithEvents kasitekiyou10 As System.Windows.Forms.Label
    Friend WithEvents kasicode10 As System.Windows.Forms.Label
    Friend WithEvents kasikamoku10 As System.Windows.Forms.Label
    Friend WithEvents kasikingaku10 As NorraNex.textex
    Friend WithEvents karikingaku11 As NorraNex.textex
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents kasikingaku11 As NorraNex.textex
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dentukinyu As NorraNex.textex
    Friend WithEvents hinyu As NorraNex.textex
    Friend WithEvents tukinyu As NorraNex.textex
    Friend WithEvents nennyu As NorraNex.textex
    Friend WithEvents CsmDocument1 As NorraNex.CsmDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog

End Class
