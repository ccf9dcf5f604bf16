''' <summary>
''' 個人基礎データの入力. frmnamae opens it with sentakushano set: a number past kaidata.maxsha is a
''' new employee (kojindata and zenshokudata already cleared), any other is read from kojinkiso.kyu.
''' The boxes datanyu1 to datanyu29 follow the fields of TGkojinkisodata from shacode to
''' ginkoukouzamei; frmkamoku reads and sets datanyu21/22 (salary and bonus account codes).
''' </summary>
Public Class frmkiso

    ''' <summary>
    ''' The client size is read once before maximizing and once after, so kakudai is given both the
    ''' designed size and the maximized size.
    ''' </summary>
    Private Sub frmkiso_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        datateigi.maeheight = Me.ClientSize.Height
        datateigi.maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        datateigi.goheight = Me.ClientSize.Height
        datateigi.gowidth = Me.ClientSize.Width
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth
        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)

        ' The account subjects are read on every open, including for a new employee, because
        ' Button1_Click matches the salary and bonus account codes against kamoku.
        datanyusen(2)                       '会計科目読出
        ' A number up to kaidata.maxsha is an existing employee, whose personal, dependant and
        ' former-job records are read; a larger number takes the datashoki(6) branch instead.
        If sentakushano <= kaidata.maxsha Then
            namaefile.namaenyusen(4)        '個人・扶養データ読出
            namaefile.namaenyusen(22)       '前職データ読出
        Else
            datashoki(6)
        End If
        ' Display runs after either branch, so the boxes show either the stored record or the
        ' state left by datashoki(6).
        kojinhyouji()
    End Sub

    Private Sub kojinhyouji()
        ' Str puts a leading space before a non-negative number, so employee 5 shows as "社員No. 5".
        lblshano.Text = "社員No." & Str(sentakushano)
        datanyu1.Text = kojindata.shacode
        datanyu2.Text = kojindata.shakubun
        ' Text fields are shown through Trim, which drops leading and trailing spaces from the
        ' stored value; numeric fields go into the boxes as they are.
        datanyu3.Text = Trim(kojindata.shanamae)
        datanyu4.Text = Trim(kojindata.shahuri)
        datanyu5.Text = kojindata.shaseigen
        datanyu6.Text = Trim(kojindata.shaseinen)
        datanyu7.Text = kojindata.shaseibetu
        datanyu8.Text = Trim(kojindata.shayuu)
        datanyu9.Text = Trim(kojindata.shatokoro1)
        datanyu10.Text = Trim(kojindata.shatokoro2)
        datanyu11.Text = kojindata.shayaku
        datanyu12.Text = kojindata.shakyuku
        datanyu13.Text = kojindata.shazeiku
        datanyu14.Text = kojindata.shatuukinku
        datanyu15.Text = kojindata.shashahoku
        datanyu16.Text = kojindata.shakoyouku
        datanyu17.Text = kojindata.shanyugen
        datanyu18.Text = Trim(kojindata.shanyusha)
        datanyu19.Text = kojindata.shataigen
        datanyu20.Text = Trim(kojindata.shataisha)
        datanyu21.Text = kojindata.kkamokucode
        datanyu22.Text = kojindata.skamokucode
        datanyu23.Text = Trim(kojindata.shadenwa)
        datanyu24.Text = kojindata.ginkoukubun
        datanyu25.Text = Trim(kojindata.ginkoumei)
        datanyu26.Text = Trim(kojindata.ginkousiten)
        datanyu27.Text = kojindata.ginkoushurui
        datanyu28.Text = Trim(kojindata.ginkoukouzano)
        datanyu29.Text = Trim(kojindata.ginkoukouzamei)
    End Sub

    ''' <summary>
    ''' 登録する: the boxes go into kojindata, the account names are taken from kamoku by code,
    ''' and namaenyusen(3) writes the record (raising kaidata.maxsha for a new employee).
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ix As Integer
        ' The record is marked as entered, and shano is the number chosen in frmnamae, so a new
        ' employee is saved under the number past maxsha.
        kojindata.nyukakunin = 1
        kojindata.shano = sentakushano
        ' Val returns 0 for an empty or non-numeric value and stops at the first non-digit, so a
        ' blank numeric box is saved as 0 and "12a" is saved as 12.
        kojindata.shacode = Val(datanyu1.Value)
        kojindata.shakubun = Val(datanyu2.Value)
        kojindata.shanamae = datanyu3.Text
        kojindata.shahuri = datanyu4.Text
        kojindata.shaseigen = Val(datanyu5.Value)
        kojindata.shaseinen = datanyu6.Text
        kojindata.shaseibetu = Val(datanyu7.Value)
        kojindata.shayuu = datanyu8.Text
        kojindata.shatokoro1 = datanyu9.Text
        kojindata.shatokoro2 = datanyu10.Text
        kojindata.shayaku = Val(datanyu11.Value)
        kojindata.shakyuku = Val(datanyu12.Value)
        kojindata.shazeiku = Val(datanyu13.Value)
        kojindata.shatuukinku = Val(datanyu14.Value)
        kojindata.shashahoku = Val(datanyu15.Value)
        kojindata.shakoyouku = Val(datanyu16.Value)
        kojindata.shanyugen = Val(datanyu17.Value)
        kojindata.shanyusha = datanyu18.Text
        kojindata.shataigen = Val(datanyu19.Value)
        kojindata.shataisha = datanyu20.Text
        kojindata.kkamokucode = Val(datanyu21.Value)
        kojindata.skamokucode = Val(datanyu22.Value)
        ' Numbers and names are cleared before the search because the "= 0" tests below let only
        ' the first match through; a code that matches no row is saved with number 0 and an empty
        ' name.
        kojindata.kkamokuno = 0 : kojindata.kkamokumei = ""
        kojindata.skamokuno = 0 : kojindata.skamokumei = ""
        ' Rows 1 to 197 are scanned, and for each of the two codes the lowest matching row wins:
        ' if rows 5 and 9 both held the salary code, kkamokuno ends as 5. A code of 0 matches the
        ' first row whose code is 0.
        For ix = 1 To 197
            If kojindata.kkamokucode = kamoku(ix).kamokucode And kojindata.kkamokuno = 0 Then
                kojindata.kkamokuno = ix : kojindata.kkamokumei = kamoku(ix).kamokumei
            End If
            If kojindata.skamokucode = kamoku(ix).kamokucode And kojindata.skamokuno = 0 Then
                kojindata.skamokuno = ix : kojindata.skamokumei = kamoku(ix).kamokumei
            End If
        Next ix
        ' The remaining fields are copied only after the lookup, and all of them must be set
        ' before namaenyusen(3) writes the record.
        kojindata.shadenwa = datanyu23.Text
        kojindata.ginkoukubun = Val(datanyu24.Value)
        kojindata.ginkoumei = datanyu25.Text
        kojindata.ginkousiten = datanyu26.Text
        kojindata.ginkoushurui = Val(datanyu27.Value)
        kojindata.ginkoukouzano = datanyu28.Text
        kojindata.ginkoukouzamei = datanyu29.Text
        namaefile.namaenyusen(3)            '個人・扶養・前職データ記録
        ' The form returns to the list only after the write has run, and only the save button
        ' writes; Button2 returns without saving.
        modoru()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        modoru()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Show is modeless, so this form stays open and usable while the account list is up.
        frmkamoku.Show()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        frmzenshoku.Show()
    End Sub

    ''' <summary>
    ''' Back to the list: focusing its entry box reloads the names.
    ''' </summary>
    Private Sub modoru()
        ' Because the default instance is disposed, the next reference to frmkiso builds a new
        ' form and runs Load again, which reloads the records.
        Me.Close()
        Me.Dispose()
        frmnamae.Visible = True
        frmnamae.suutinyu.Focus()
    End Sub
End Class
