''' <summary>
''' Shows one shouyo record as a grid of editable amounts (suutinyu0 to suutinyu19) beside the
''' zenshouyo record in the zensuu controls, and keeps the totals and deductions recomputed. Loading
''' maximizes and scales the form, zeroes the inputs, copies shouyo and zenshouyo into the controls,
''' then runs datakeisan. Leaving most inputs reruns datakeisan, which reads control values back
''' into shouyo, recomputes sums, deductions and gensen, and rewrites the derived controls. Button1
''' copies the controls into shouyo with shouyodataokikae(1) and calls nyusen.datanyusen(18) before
''' returning to frmnamae, while Button2 and Button3 return without that step. shouyo, zenshouyo,
''' kojindata, teigengaku and teigendata are declared outside this class.
''' </summary>
Public Class frmshomei
    Public shouyoruikei As Decimal
    ''' <summary>
    ''' Fills each Label in FlowLayoutPanel1 whose Tag equals 1 with shouyoteate(1), shouyoteate(2)
    ''' and so on, in the order the panel holds its controls; labels with any other Tag keep their
    ''' text.
    ''' </summary>
    Private Sub hyoukoumoku()
        Dim ind As Integer = 0
        For Each c As Control In FlowLayoutPanel1.Controls
            If TypeOf c Is System.Windows.Forms.Label Then
                If c.Tag = 1 Then
                    ind = ind + 1
                    c.Text = shouyoteate(ind)
                End If
            End If
        Next
    End Sub

    Private Sub frmshomei_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim procName As String = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        Dim ps As System.Diagnostics.Process() = _
        System.Diagnostics.Process.GetProcessesByName(procName)
        ' GetProcessesByName includes this process, so an upper bound above 0 means at least one
        ' other copy is running; the form then closes, disposes itself and skips the rest of
        ' loading.
        If UBound(ps) > 0 Then Me.Close() : Me.Dispose() : Exit Sub

        ' The client size is captured before and after maximizing so kakudai receives both the
        ' design-time and the maximized dimensions.
        maeheight = Me.ClientSize.Height
        maewidth = Me.ClientSize.Width
        Me.WindowState = FormWindowState.Maximized
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width
        Me.Height = goheight
        Me.Width = gowidth

        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

        ' The panel is sized to five kamoku0 widths across and four rows, each row the height of
        ' one kamoku, zensuu and suutinyu control stacked, plus 2 pixels.
        FlowLayoutPanel1.Width = kamoku0.Width * 5 + 2
        FlowLayoutPanel1.Height = (kamoku0.Height + zensuu0.Height + suutinyu0.Height) * 4 + 2

        datanyusen(7)

        hyoukoumoku()

        midasi0.Text = shomeishou(keisantuki) + "明細"

        ' Month and day come from characters 3-4 and 5-6 of shikyuhi (Mid is 1-based), so a
        ' shikyuhi of "xx1210" shows month 12 and day 10; the year is keisannen as given.
        shikyuwaku.Text = "支給日 令和 " + keisannen + " 年 " + Mid(shikyuhi, 3, 2) + " 月 " + Mid(shikyuhi, 5, 2) + " 日"
        namaehyouji.Text = "氏名：" + kojindata.shanamae
        ' Order matters: inputs are zeroed, then filled from shouyo, the zensuu side from
        ' zenshouyo, and only then does datakeisan recompute the derived fields from those values.
        shouyodataokikae(0)
        shouyodataokikae(2)
        shouyodataokikae(3)
        datakeisan()
    End Sub
    ''' <summary>
    ''' Selector: 0 zeroes every input, 1 copies inputs into shouyo, 2 copies shouyo into inputs, 3
    ''' copies zenshouyo into the zensuu controls; any other value does nothing.
    ''' </summary>
    Public Sub shouyodataokikae(a As Integer)
        Select Case a
            Case 0
                suutinyu0.Text = 0
                suutinyu1.Text = 0
                suutinyu2.Text = 0
                suutinyu3.Text = 0
                suutinyu4.Text = 0
                suutinyu5.Text = 0
                suutinyu6.Text = 0
                suutinyu7.Text = 0
                suutinyu8.Text = 0
                suutinyu9.Text = 0
                suutinyu10.Text = 0
                suutinyu11.Text = 0
                suutinyu12.Text = 0
                suutinyu13.Text = 0
                suutinyu14.Text = 0
                suutinyu15.Text = 0
                suutinyu16.Text = 0
                suutinyu17.Text = 0
                suutinyu18.Text = 0
                suutinyu19.Text = 0
            Case 1
                ' Both sougaku and kazei are taken from suutinyu6; kihonkyu and kintaigaku are not
                ' read back here, and datakeisan only displays them in fields 0 and 5.
                shouyo.nyukakunin = 1
                shouyo.teate1 = suutinyu1.Value
                shouyo.teate2 = suutinyu2.Value
                shouyo.teate3 = suutinyu3.Value
                shouyo.teate4 = suutinyu4.Value
                shouyo.sougaku = suutinyu6.Value
                shouyo.kazei = suutinyu6.Value
                shouyo.kenpo = suutinyu7.Value
                shouyo.kousei = suutinyu8.Value
                shouyo.koyou = suutinyu9.Value
                shouyo.shakei = suutinyu10.Value
                shouyo.genkazei = suutinyu11.Value
                shouyo.huyou = suutinyu12.Value
                If Val(suutinyu13.Value) >= 1 Then
                    ' The rate is stored as a whole number scaled by 1000, so an entry of 4.084
                    ' becomes 4084; entries below 1 are stored as 0.
                    shouyo.gensenritu = CLng(Val(suutinyu13.Value) * 1000)
                Else : shouyo.gensenritu = 0
                End If

                shouyo.gensen = suutinyu14.Value
                shouyo.koujo1 = suutinyu15.Value
                shouyo.koujo2 = suutinyu16.Value
                shouyo.koujo3 = suutinyu17.Value
                shouyo.koujokei = suutinyu18.Value
                shouyo.shikyukingaku = suutinyu19.Value
                shouyo.shikyuhi = shikyuhi
                ' Storing also resets genkinshikyugaku, ginkouhurikomigaku and the tyou fields to
                ' zero or empty.
                shouyo.genkinshikyugaku = 0
                shouyo.ginkouhurikomigaku = 0
                shouyo.tyoukakunin = 0
                shouyo.tyoutuki = ""
                shouyo.tyouhi = ""
                shouyo.tyougensen = 0
            Case 2
                suutinyu0.Text = shouyo.kihonkyu
                suutinyu1.Text = shouyo.teate1
                suutinyu2.Text = shouyo.teate2
                suutinyu3.Text = shouyo.teate3
                suutinyu4.Text = shouyo.teate4
                suutinyu5.Text = shouyo.kintaigaku
                suutinyu6.Text = shouyo.sougaku
                suutinyu7.Text = shouyo.kenpo
                suutinyu8.Text = shouyo.kousei
                suutinyu9.Text = shouyo.koyou
                suutinyu10.Text = shouyo.shakei
                suutinyu11.Text = shouyo.genkazei
                suutinyu12.Text = shouyo.huyou
                If shouyo.gensenritu >= 1 Then
                    ' Reverses the scaling of case 1: a stored 4084 shows as 4.084.
                    suutinyu13.Text = CDbl(shouyo.gensenritu / 1000)
                Else : suutinyu13.Text = 0
                End If

                suutinyu14.Text = shouyo.gensen
                suutinyu15.Text = shouyo.koujo1
                suutinyu16.Text = shouyo.koujo2
                suutinyu17.Text = shouyo.koujo3
                suutinyu18.Text = shouyo.koujokei
                suutinyu19.Text = shouyo.shikyukingaku
            Case 3
                zensuu0.Text = zenshouyo.kihonkyu
                zensuu1.Text = zenshouyo.teate1
                zensuu2.Text = zenshouyo.teate2
                zensuu3.Text = zenshouyo.teate3
                zensuu4.Text = zenshouyo.teate4
                zensuu5.Text = zenshouyo.kintaigaku
                zensuu6.Text = zenshouyo.sougaku
                zensuu7.Text = zenshouyo.kenpo
                zensuu8.Text = zenshouyo.kousei
                zensuu9.Text = zenshouyo.koyou
                zensuu10.Text = zenshouyo.shakei
                zensuu11.Text = zenshouyo.genkazei
                zensuu12.Text = zenshouyo.huyou
                If zenshouyo.gensenritu >= 1 Then
                    zensuu13.Text = zenshouyo.gensenritu / 1000
                Else : zensuu13.Text = 0
                End If

                zensuu14.Text = zenshouyo.gensen
                zensuu15.Text = zenshouyo.koujo1
                zensuu16.Text = zenshouyo.koujo2
                zensuu17.Text = zenshouyo.koujo3
                zensuu18.Text = zenshouyo.koujokei
                zensuu19.Text = zenshouyo.shikyukingaku
        End Select
    End Sub
    ''' <summary>
    ''' Recomputes a fixed chain in which each step reads the control the previous step just wrote:
    ''' field 6 is the sum of 0 to 5, field 10 is 7+8+9, field 11 is 6 minus 10, field 18 is 14
    ''' through 17, and field 19 is 11 minus 18.
    ''' </summary>
    Private Sub datakeisan()
        suutinyu0.Text = shouyo.kihonkyu
        shouyo.teate1 = Val(suutinyu1.Value)
        shouyo.teate2 = Val(suutinyu2.Value)
        shouyo.teate3 = Val(suutinyu3.Value)
        shouyo.teate4 = Val(suutinyu4.Value)
        ' kintaigaku is shown negated so that adding field 5 into the sum subtracts it.
        suutinyu5.Text = -shouyo.kintaigaku
        ' Field 6 is reset to 0 first so its previous total is not added into the new one; for
        ' example 300000 + 10000 + (−5000) gives 305000.
        suutinyu6.Text = 0
        suutinyu6.Text = Val(suutinyu6.Value) + Val(suutinyu0.Value) + Val(suutinyu1.Value) + Val(suutinyu2.Value) + Val(suutinyu3.Value) + Val(suutinyu4.Value) + Val(suutinyu5.Value)
        shouyo.sougaku = Val(suutinyu6.Value)
        shouyo.kazei = Val(suutinyu6.Value)
        ' shashahoku 1 leaves kenpo and kousei to shakaihokenkeisan, 2 zeroes them, and 3 takes
        ' the typed values; any other value keeps what shouyo already held.
        Select Case kojindata.shashahoku
            Case 1
                shakaihokenkeisan()
            Case 2
                shouyo.kenpo = 0
                shouyo.kousei = 0
            Case 3
                shouyo.kenpo = Val(suutinyu7.Value)
                shouyo.kousei = Val(suutinyu8.Value)
        End Select
        suutinyu7.Text = shouyo.kenpo
        suutinyu8.Text = shouyo.kousei

        Dim koyougaku As Long
        ' Same pattern for field 9: 1 computes from sougaku, 2 gives 0, and any other value keeps
        ' the typed amount.
        Select Case kojindata.shakoyouku
            Case 1
                koyougaku = syouyo_koyoukeisan(shouyo.sougaku)
            Case 2
                koyougaku = 0
            Case Else
                koyougaku = suutinyu9.Value
        End Select
        suutinyu9.Text = koyougaku
        shouyo.koyou = Val(suutinyu9.Value)
        '計算部１社会保険料
        suutinyu10.Text = Val(suutinyu7.Value) + Val(suutinyu8.Value) + Val(suutinyu9.Value)
        shouyo.shakei = Val(suutinyu10.Value)
        ' For example, 305000 in field 6 minus 45000 in field 10 leaves 260000 in field 11 and in
        ' shouyo.genkazei.
        suutinyu11.Text = Val(suutinyu6.Value) - Val(suutinyu10.Value)
        shouyo.genkazei = Val(suutinyu11.Value)
        shouyo.huyou = Val(suutinyu12.Value)
        Select Case kojindata.shazeiku
            Case 1, 2
                ' csvshogensen receives this genkazei together with zenkyuyo.genkazei, huyou and
                ' shazeiku.
                shouyo.gensen = csvshogensen(shouyo.genkazei, zenkyuyo.genkazei, shouyo.huyou, kojindata.shazeiku)
                If cdnen = 6 Then
                    teigengaku.maegensenzei = shouyo.gensen
                    dummyteigengaku.maegensenzei = shouyo.gensen
                    teigengaku.maegensenzei = shouyo.gensen
                    ' toukoujo is the smaller of the computed gensen and the remaining
                    ' maegenzeizan: with gensen 12000 and 30000 remaining, toukoujo is 12000,
                    ' sasihikigensen 0 and touzanteigen 18000; with gensen 40000, toukoujo is
                    ' 30000, sasihikigensen 10000 and touzanteigen 0.
                    If teigengaku.maegensenzei >= teigengaku.maegenzeizan Then
                        teigengaku.toukoujo = teigengaku.maegenzeizan
                        teigengaku.sasihikigensen = shouyo.gensen - teigengaku.toukoujo
                        teigengaku.touzanteigen = teigengaku.maegenzeizan - teigengaku.toukoujo
                    Else
                        teigengaku.toukoujo = teigengaku.maegensenzei
                        teigengaku.sasihikigensen = shouyo.gensen - teigengaku.toukoujo
                        teigengaku.touzanteigen = teigengaku.maegenzeizan - teigengaku.toukoujo
                    End If
                    shouyo.gensen = teigengaku.sasihikigensen '計算式１
                    ' Sets teigendata.nyukakunin, which the shazeiku 3 branch checks before
                    ' applying the same deduction.
                    teigendata.nyukakunin = 1
                End If
                ' In this branch gensenritu is not recomputed; the field shows the stored rate
                ' divided by 1000.
                Dim gs As Double = shouyo.gensenritu
                gs = gs / 1000
                suutinyu13.Text = gs
                suutinyu14.Text = shouyo.gensen
            Case 3
                ' For shazeiku 3 the rate is typed: 4.084 becomes 4084, and 260000 × 4084 / 100000
                ' = 10618.4, truncated by Int to 10618. When the scaled rate is below 1, field 14
                ' keeps whatever amount is typed.
                shouyo.gensenritu = CLng(Val(suutinyu13.Value) * 1000)
                If shouyo.gensenritu >= 1 Then
                    suutinyu14.Text = Int((shouyo.genkazei * (shouyo.gensenritu / 100000)))
                End If
                shouyo.gensen = suutinyu14.Value

                If cdnen = 6 Then
                    If teigendata.nyukakunin = 1 Then
                        '計算式２
                        shouyo.gensen = shouyo.dummykoyou
                        teigengaku.maegensenzei = shouyo.gensen
                        If teigengaku.maegensenzei >= teigengaku.maegenzeizan Then
                            teigengaku.toukoujo = teigengaku.maegenzeizan
                            teigengaku.sasihikigensen = shouyo.gensen - teigengaku.toukoujo
                            teigengaku.touzanteigen = teigengaku.maegenzeizan - teigengaku.toukoujo
                        Else
                            teigengaku.toukoujo = teigengaku.maegensenzei
                            teigengaku.sasihikigensen = shouyo.gensen - teigengaku.toukoujo
                            teigengaku.touzanteigen = teigengaku.maegenzeizan - teigengaku.toukoujo
                        End If
                        shouyo.gensen = teigengaku.sasihikigensen
                        teigendata.nyukakunin = 1
                    End If
                End If
        End Select
        suutinyu14.Text = shouyo.gensen '計算式3
        '計算部２
        shouyo.koujo1 = Val(suutinyu15.Value)
        shouyo.koujo2 = Val(suutinyu16.Value)
        shouyo.koujo3 = Val(suutinyu17.Value)
        ' Continuing the example, 10618 with no other deductions gives 10618 in field 18 and
        ' 260000 − 10618 = 249382 in field 19.
        suutinyu18.Text = Val(suutinyu14.Value) + Val(suutinyu15.Value) + Val(suutinyu16.Value) + Val(suutinyu17.Value)
        shouyo.koujokei = Val(suutinyu18.Value)
        suutinyu19.Text = Val(suutinyu11.Value) - Val(suutinyu18.Value)
        shouyo.shikyukingaku = Val(suutinyu19.Value)
    End Sub

    ''' <summary>
    ''' Returns to frmnamae without copying the controls into shouyo or calling datanyusen.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
        frmnamae.Show()
    End Sub

    Private Sub suutinyu1_GotFocus(sender As Object, e As EventArgs) Handles suutinyu1.GotFocus
        ' Shows shouyo.nyukakunin, which shouyodataokikae(1) sets to 1.
        Label1.Text = shouyo.nyukakunin
    End Sub

    Private Sub suutinyu13_KeyDown(sender As Object, e As KeyEventArgs) Handles suutinyu13.KeyDown

    End Sub


    ''' <summary>
    ''' Handles every input except 0, 4, 18 and 19; an emptied field becomes 0 so the Val sums see a
    ''' number, and datakeisan reruns on every exit.
    ''' </summary>
    Private Sub suutinyu1_LostFocus(sender As Object, e As EventArgs) Handles suutinyu1.LostFocus, suutinyu2.LostFocus, suutinyu3.LostFocus, suutinyu5.LostFocus, suutinyu6.LostFocus, suutinyu7.LostFocus, suutinyu8.LostFocus, suutinyu9.LostFocus, suutinyu10.LostFocus, suutinyu11.LostFocus, suutinyu12.LostFocus, suutinyu13.LostFocus, suutinyu14.LostFocus, suutinyu15.LostFocus, suutinyu16.LostFocus, suutinyu17.LostFocus
        Dim sender2 As TextBox = CType(sender, TextBox)
        ' The field number comes from the control name, so suutinyu13 yields 13; the CType cast
        ' requires every listed sender to be a TextBox.
        Dim txt As String = Trim(sender2.Name.Replace("suutinyu", ""))
        If sender2.Text = "" Then
            sender2.Text = 0
        End If
        Select Case Val(txt)
            Case 13
                ' On leaving field 13 when cdnen is 6, dummytuki is set to keisantuki before
                ' gzdatanyusen(19), then frmteigenkeisan opens modally at kamoku13's screen
                ' position and focus moves to field 15 once it closes.
                If cdnen = 6 Then
                    dummytuki = keisantuki
                    gznyusen.gzdatanyusen(19)
                    Dim tukicnt As Integer = dummytuki
                    frmteigenkeisan.Owner = Me
                    frmteigenkeisan.Location = FlowLayoutPanel1.PointToScreen(kamoku13.Location)
                    frmteigenkeisan.ShowDialog()
                    suutinyu15.Focus()
                End If
                '計算式9
        End Select
        datakeisan()
    End Sub

    ''' <summary>
    ''' Leaving field 4 closes this form without storing the controls and opens frmshokintai
    ''' instead.
    ''' </summary>
    Private Sub suutinyu4_LostFocus(sender As Object, e As EventArgs) Handles suutinyu4.LostFocus
        Me.Close()
        Me.Dispose()
        frmshokintai.Show()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Runs first so shouyo holds the current control values when datanyusen(18) is called.
        shouyodataokikae(1)
        dummytuki = keisantuki
        nyusen.datanyusen(18)
        ' For cdnen 6, teigengaku is marked with nyukakunin 1 and this shikyuhi before
        ' gzdatanyusen(20).
        If cdnen = 6 Then
            teigengaku.nyukakunin = 1
            teigengaku.shikyuhi = shikyuhi
            Dim dummy As Integer = teigengaku.maegensenzei
            dummy = teigengaku.maegenzeizan
            gznyusen.gzdatanyusen(20)
        End If
        Me.Close()
        Me.Dispose()
        frmnamae.Show()
    End Sub

    ''' <summary>
    ''' Same as Button3: returns to frmnamae without storing anything.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
        Me.Dispose()
        frmnamae.Show()
    End Sub

    Private Sub suutinyu4_TextChanged(sender As Object, e As EventArgs) Handles suutinyu4.TextChanged

    End Sub

    Private Sub suutinyu1_TextChanged(sender As Object, e As EventArgs) Handles suutinyu1.TextChanged

    End Sub

    Private Sub suutinyu0_LostFocus(sender As Object, e As EventArgs) Handles suutinyu0.LostFocus

    End Sub

    Private Sub suutinyu13_TextChanged(sender As Object, e As EventArgs) Handles suutinyu13.TextChanged

    End Sub
End Class
