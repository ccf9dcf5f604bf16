' Declares the form class frmkyuuyo as a Windows Forms form, with its control fields, the
' components container, disposal and a public constructor. The constructor does nothing but call
' InitializeComponent, so every other setup of the form happens there.
Namespace Payslip
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmkyuuyo
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only when disposing is True; on the finalizer path (False)
            ' managed objects are left alone, and the Nothing check covers a form that never
            ' created a container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally, so the base Form disposal still runs even if components.Dispose
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and Friend makes them reachable from
    ''' other code in the same assembly.
    ''' </summary>
    Friend WithEvents suutinyu15 As NorraNex.textex
    Friend WithEvents suutinyu16 As NorraNex.textex
    Friend WithEvents suutinyu17 As NorraNex.textex
    Friend WithEvents suutinyu18 As NorraNex.textex
    Friend WithEvents suutinyu19 As NorraNex.textex
    Friend WithEvents kamoku20 As System.Windows.Forms.Label
    Friend WithEvents kamoku21 As System.Windows.Forms.Label
    Friend WithEvents kamoku22 As System.Windows.Forms.Label
    Friend WithEvents kamoku23 As System.Windows.Forms.Label
    Friend WithEvents kamoku24 As System.Windows.Forms.Label
    Friend WithEvents TotalBox20 As NorraNex.textex
    Friend WithEvents TotalBox21 As NorraNex.textex
    Friend WithEvents TotalBox22 As NorraNex.textex
    Friend WithEvents TotalBox23 As NorraNex.textex
    Friend WithEvents TotalBox24 As NorraNex.textex
    Friend WithEvents suutinyu20 As NorraNex.textex
    Friend WithEvents suutinyu21 As NorraNex.textex
    Friend WithEvents suutinyu22 As NorraNex.textex
    Friend WithEvents suutinyu23 As NorraNex.textex
    Friend WithEvents suutinyu24 As NorraNex.textex
    Friend WithEvents midasi0 As System.Windows.Forms.Label
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents PaymentFrameLabel As System.Windows.Forms.Label
    Friend WithEvents xLabel1 As System.Windows.Forms.Label
    Friend WithEvents pickakunin As System.Windows.Forms.Panel
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' 一覧入力での画面遷移で使用
    ''' </summary>
    Public genzaidatano As Integer

    ''' <summary>
    ''' Public and parameterless, so any caller can construct the form directly.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
End Namespace
