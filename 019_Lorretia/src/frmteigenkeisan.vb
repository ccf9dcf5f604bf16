''' <summary>
''' 定額減税の計算（賞与）: the bonus twin of the salary entry's frmgenkeisan. Shows the remaining
''' reduction, the tax before the reduction, the reduction taken now, the tax due and the balance
''' left; 確定 keeps the typed figures and sets the bonus withholding to the tax due.
''' </summary>
Public Class frmteigenkeisan
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The five boxes follow the label order; only boxes 0 and 1 are read when Enter is pressed,
    ''' and boxes 2 to 4 are filled by keisan.
    ''' </summary>
    Private ReadOnly datanyu(4) As TextBox
    Private WithEvents Button1 As New Button With {.Text = "確定", .Location = New Point(150, 180)}
    Private WithEvents Button2 As New Button With {.Text = "戻る", .Location = New Point(240, 180)}

    Public Sub New()
        Dim midasi() As String = {"前残額", "減税前税額", "当控除額", "差引税額", "当残減税額"}
        Text = "定額減税計算"
        ClientSize = New Size(340, 220)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.Manual
        ' Each label and box pair sits 30 pixels below the one before, and each box is lifted 3
        ' pixels to line up with its label.
        For i As Integer = 0 To 4
            Controls.Add(New Label With {.Text = midasi(i), .Location = New Point(20, 20 + i * 30), .AutoSize = True})
            datanyu(i) = New TextBox With {.Location = New Point(150, 17 + i * 30), .Width = 160, .TextAlign = HorizontalAlignment.Right}
            Controls.Add(datanyu(i))
        Next
        Controls.Add(Button1)
        Controls.Add(Button2)
    End Sub

    ''' <summary>
    ''' The reduction taken now is the smaller of the remaining reduction and the tax. With 30000
    ''' left and a tax of 12000, 12000 is taken, the tax due is 0 and 18000 is left. With 5000 left
    ''' and a tax of 12000, 5000 is taken, the tax due is 7000 and 0 is left.
    ''' </summary>
    Private Sub keisan()
        If teigengaku.maegenzeizan < teigengaku.maegensenzei Then
            teigengaku.toukoujo = teigengaku.maegenzeizan
        Else
            teigengaku.toukoujo = teigengaku.maegensenzei
        End If
        teigengaku.sasihikigensen = teigengaku.maegensenzei - teigengaku.toukoujo
        teigengaku.touzanteigen = teigengaku.maegenzeizan - teigengaku.toukoujo
        datanyu(0).Text = CStr(teigengaku.maegenzeizan)
        datanyu(1).Text = CStr(teigengaku.maegensenzei)
        datanyu(2).Text = CStr(teigengaku.toukoujo)
        datanyu(3).Text = CStr(teigengaku.sasihikigensen)
        datanyu(4).Text = CStr(teigengaku.touzanteigen)
    End Sub

    Private Sub frmteigenkeisan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The tax before the reduction is taken from the bonus withholding, and the remaining
        ' reduction is whatever teigengaku already holds; keisan runs at once, so the boxes open
        ' already filled.
        teigengaku.maegensenzei = shouyo.gensen
        keisan()
        teigengaku.shikyuhi = shikyuhi
    End Sub

    Private Sub datanyu_KeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            teigengaku.maegenzeizan = Val(datanyu(0).Text)
            teigengaku.maegensenzei = Val(datanyu(1).Text)
            keisan()
            ' After a recalculation, focus moves to 確定 so the next Enter can accept the figures.
            Button1.Focus()
        End If
    End Sub

    Private Sub frmteigenkeisan_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Only the two input boxes get the Enter handler, and it is attached when the form is
        ' first shown.
        AddHandler datanyu(0).KeyDown, AddressOf datanyu_KeyDown
        AddHandler datanyu(1).KeyDown, AddressOf datanyu_KeyDown
        datanyu(0).Focus()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' All five boxes are read back here, so a hand edit made to boxes 2 to 4 after the last
        ' Enter is saved as typed, even if it no longer agrees with keisan.
        teigengaku.maegenzeizan = Val(datanyu(0).Text)
        teigengaku.maegensenzei = Val(datanyu(1).Text)
        teigengaku.toukoujo = Val(datanyu(2).Text)
        teigengaku.sasihikigensen = Val(datanyu(3).Text)
        teigengaku.touzanteigen = Val(datanyu(4).Text)
        ' The bonus withholding becomes the tax due after the reduction.
        shouyo.gensen = teigengaku.sasihikigensen
        teigendata.nyukakunin = 1
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' 戻る leaves shouyo.gensen and teigendata.nyukakunin unchanged, but teigengaku still holds
        ' the figures keisan computed in Load.
        Me.Close()
        Me.Dispose()
    End Sub
End Class
