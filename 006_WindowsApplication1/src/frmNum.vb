' On load, closes the form if another same-named process runs; otherwise maximizes it and passes
' its client size from before and after maximizing to datateigi.kakudai.
Imports WindowsApplication1.datafuction
Imports NorraNex
Imports System.Data.OleDb
Imports WindowsApplication1.datamain

Partial Public Class frmNum
    Inherits System.Windows.Forms.Form

    Private Sub frmNum_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' UBound gives the last index, so a value above zero means two or more matching processes,
        ' this one included.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName), 1) > 0 Then
            '二重起動なのでVB アプリケーション終了
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If
        datateigi.maeheight = Me.ClientSize.Height
        datateigi.maewidth = Me.ClientSize.Width

        Me.WindowState = FormWindowState.Maximized

        datateigi.goheight = Me.ClientSize.Height
        datateigi.gowidth = Me.ClientSize.Width
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth

        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0.0F)

    End Sub

End Class
