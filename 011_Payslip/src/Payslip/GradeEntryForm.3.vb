' Computes the figures of one entry and moves them between the form's numbered boxes suutinyu0 to
' suutinyu24 and the shared kyuyo record. kyukeisan reads the entered amounts into kyuyo and
' derives the totals. It picks each contribution and tax amount by flags in kojindata and writes
' every result back to its box, so later steps read the same figure that is shown. SwapSalaryData
' copies box values into kyuyo, copies kyuyo back to the boxes, or fills the TotalBox row from
' zenkyuyo. The key, click and focus handlers find a box by the number in its name, then move
' focus or open helper forms; every Enter press ends in kyukeisan.
Namespace Payslip
Partial Public Class frmkyuuyo
    Inherits Form

    ''' <summary>
    ''' Recalculates the whole entry from the boxes. Each derived figure is written to its box and
    ''' then read back through that box's Value, so each later step uses the shown figure rather
    ''' than a separate variable.
    ''' </summary>
    Private Sub kyukeisan()
        kyuyo.kihongaku = suutinyu0.Value
        kyuyo.zangyou = suutinyu1.Value
        kyuyo.kyugitu = suutinyu2.Value
        kyuyo.kaikin = suutinyu3.Value
        kyuyo.juutaku = suutinyu4.Value
        kyuyo.kazoku = suutinyu5.Value
        kyuyo.sonota1 = suutinyu6.Value
        kyuyo.sonota2 = suutinyu7.Value
        kyuyo.tuukingaku = suutinyu8.Value
        ' The total is the sum of the nine entered amounts, boxes 0 to 8. For example, 250000 in
        ' box 0, 40000 in box 1 and 10000 in box 8 give 300000.
        suutinyu9.Text = Val(suutinyu0.Value) + Val(suutinyu1.Value) + Val(suutinyu2.Value) + Val(suutinyu3.Value) + Val(suutinyu4.Value) + Val(suutinyu5.Value) + Val(suutinyu6.Value) + Val(suutinyu7.Value) + Val(suutinyu8.Value)
        kyuyo.sougaku = suutinyu9.Value
        ' Box 10 is only shown from kyuyo.hikazei0 here, never read from input in this method. Box
        ' 11 is then box 9 minus box 10.
        suutinyu10.Text = kyuyo.hikazei0

        suutinyu11.Text = Val(suutinyu9.Value) - Val(suutinyu10.Value)
        kyuyo.kazei = suutinyu11.Value

        ' shashahoku 1 leaves the amounts to kouseikeisan and kenkoukeisan, and 2 sets all three
        ' to zero. Any other value takes kenpo and kousei as typed in boxes 12 and 13, with kaigo
        ' zero.
        Select Case kojindata.shashahoku
            Case 1
                kouseikeisan()
                kenkoukeisan()
            Case 2
                kyuyo.kenpo = 0
                kyuyo.kaigo = 0
                kyuyo.kousei = 0

            Case Else
                kyuyo.kenpo = suutinyu12.Value
                kyuyo.kaigo = 0
                kyuyo.kousei = suutinyu13.Value
        End Select


        ' Box 12 shows kenpo and kaigo together. In the manual case kaigo is zero, so the typed
        ' figure comes back unchanged.
        suutinyu12.Text = kyuyo.kenpo + kyuyo.kaigo
        suutinyu13.Text = kyuyo.kousei
        ' shakoyouku 1 derives box 14 from the total through koyoukeisan and 2 forces it to zero.
        ' Any other value keeps whatever is already in box 14.
        Select Case kojindata.shakoyouku
            Case 1
                suutinyu14.Text = koyoukeisan(kyuyo.sougaku)
            Case 2
                suutinyu14.Text = 0
            Case Else
                suutinyu14.Text = CDec(suutinyu14.Value)
        End Select
        kyuyo.koyou = suutinyu14.Value
        ' Box 15 adds boxes 12, 13 and 14. Box 16 is box 11 minus that sum, and it becomes
        ' genkazei, the first argument of csvgensen below.
        suutinyu15.Text = Val(suutinyu12.Value) + Val(suutinyu13.Value) + Val(suutinyu14.Value)
        kyuyo.shakei = suutinyu15.Value
        suutinyu16.Text = Val(suutinyu11.Value) - Val(suutinyu15.Value)
        kyuyo.genkazei = suutinyu16.Value
        kyuyo.huyou = suutinyu17.Value
        ' With shazeiku 3, gensen is normally taken as typed in box 18. The other path computes it
        ' through kyuryou.csvgensen from genkazei, the number in box 17 and shazeiku itself.
        If kojindata.shazeiku = 3 Then
            ' Only when cdnen is 6 and keisantuki is at least 6 is gensen reduced by the
            ' teigengaku balance. This branch works from the maegensenzei already stored rather
            ' than a freshly computed amount.
            If cdnen = 6 And keisantuki >= 6 Then
                teigengaku.maegensenzei = teigengaku.maegensenzei
                ' toukoujo is the smaller of maegensenzei and maegenzeizan. sasihikigensen is what
                ' remains of maegensenzei, and touzanteigen is what remains of maegenzeizan. For
                ' example, 3000 against 5000 gives toukoujo 3000, sasihikigensen 0 and
                ' touzanteigen 2000.
                If teigengaku.maegensenzei >= teigengaku.maegenzeizan Then
                    teigengaku.toukoujo = teigengaku.maegenzeizan
                    teigengaku.sasihikigensen = teigengaku.maegensenzei - teigengaku.toukoujo
                    teigengaku.touzanteigen = teigengaku.maegenzeizan - teigengaku.toukoujo
                Else
                    teigengaku.toukoujo = teigengaku.maegensenzei
                    teigengaku.sasihikigensen = teigengaku.maegensenzei - teigengaku.toukoujo
                    teigengaku.touzanteigen = teigengaku.maegenzeizan - teigengaku.toukoujo
                End If
                kyuyo.gensen = teigengaku.sasihikigensen
            Else

                kyuyo.gensen = suutinyu18.Value
            End If


        Else
            kyuyo.gensen = kyuryou.csvgensen(kyuyo.genkazei, Val(kyuyo.huyou), kojindata.shazeiku)

            If cdnen = 6 And keisantuki >= 6 Then
                ' The computed gensen is stored as maegensenzei in both teigengaku and
                ' dummyteigengaku before the reduction. For example, gensen 8000 against
                ' maegenzeizan 5000 gives toukoujo 5000, so gensen becomes 3000 and touzanteigen
                ' becomes 0.
                teigengaku.maegensenzei = kyuyo.gensen
                dummyteigengaku.maegensenzei = kyuyo.gensen
                If teigengaku.maegensenzei >= teigengaku.maegenzeizan Then
                    teigengaku.toukoujo = teigengaku.maegenzeizan
                    teigengaku.sasihikigensen = kyuyo.gensen - teigengaku.toukoujo
                    teigengaku.touzanteigen = teigengaku.maegenzeizan - teigengaku.toukoujo
                Else
                    teigengaku.toukoujo = teigengaku.maegensenzei
                    teigengaku.sasihikigensen = kyuyo.gensen - teigengaku.toukoujo
                    teigengaku.touzanteigen = teigengaku.maegenzeizan - teigengaku.toukoujo
                End If
                kyuyo.gensen = teigengaku.sasihikigensen
            End If

        End If

        suutinyu18.Text = kyuyo.gensen
        kyuyo.juumin = suutinyu19.Value
        kyuyo.koujo1 = suutinyu20.Value
        kyuyo.koujo2 = suutinyu21.Value
        kyuyo.koujo3 = suutinyu22.Value
        ' Box 23 adds boxes 18 to 22 and kyuyo.shakei. shakei already holds the sum of boxes 12 to
        ' 14, so all deductions end up in one figure.
        suutinyu23.Text = Val(suutinyu18.Value) + Val(suutinyu19.Value) + Val(suutinyu20.Value) + Val(suutinyu21.Value) + Val(suutinyu22.Value) + kyuyo.shakei
        kyuyo.koujokei = suutinyu23.Value
        ' The travel amount is first removed from the payout. It is added back only when
        ' shatuukinku is 1. For example, sougaku 300000, tuukingaku 10000 and koujokei 50000 give
        ' 240000, or 250000 with shatuukinku 1.
        suutinyu24.Text = kyuyo.sougaku - kyuyo.tuukingaku - kyuyo.koujokei
        If kojindata.shatuukinku = 1 Then
            suutinyu24.Text = Val(suutinyu24.Value) + kyuyo.tuukingaku
        End If
        kyuyo.shikyugaku = suutinyu24.Value
        ' Every recalculation resets the payment method and tyou fields to zero.
        kyuyo.genkinshiharai = 0
        kyuyo.ginkouhurikomi = 0
        kyuyo.tyoukakunin = 0
        kyuyo.tyoutuki = 0
        kyuyo.tyouhi = 0
        kyuyo.tyougensen = 0

    End Sub
    ''' <summary>
    ''' mode 1 stores the boxes into kyuyo as shown, without recalculating, and marks nyukakunin as
    ''' 1. mode 2 puts kyuyo back into the boxes. mode 3 fills the TotalBox row from zenkyuyo. Any
    ''' other mode does nothing.
    ''' </summary>
    Public Sub SwapSalaryData(ByVal mode As Integer)
        Select Case mode
            Case 1
                kyuyo.nyukakunin = 1
                kyuyo.shakyuku = kojindata.shakyuku
                kyuyo.kihongaku = suutinyu0.Value
                kyuyo.zangyou = suutinyu1.Value
                kyuyo.kyugitu = suutinyu2.Value
                kyuyo.kaikin = suutinyu3.Value
                kyuyo.juutaku = suutinyu4.Value
                kyuyo.kazoku = suutinyu5.Value
                kyuyo.sonota1 = suutinyu6.Value
                kyuyo.sonota2 = suutinyu7.Value
                kyuyo.tuukingaku = suutinyu8.Value
                kyuyo.sougaku = suutinyu9.Value
                kyuyo.hikazei0 = suutinyu10.Value
                kyuyo.kazei = suutinyu11.Value
                ' kenpo and kousei are taken from the boxes only when shashahoku is 3. Otherwise
                ' kyuyo keeps whatever amounts it already holds.
                If kojindata.shashahoku = 3 Then
                    kyuyo.kenpo = suutinyu12.Value
                    kyuyo.kaigo = 0
                    kyuyo.kousei = suutinyu13.Value
                End If

                kyuyo.koyou = suutinyu14.Value
                kyuyo.shakei = suutinyu15.Value
                kyuyo.genkazei = suutinyu16.Value
                kyuyo.huyou = suutinyu17.Value
                kyuyo.gensen = suutinyu18.Value
                kyuyo.juumin = suutinyu19.Value
                kyuyo.koujo1 = suutinyu20.Value
                kyuyo.koujo2 = suutinyu21.Value
                kyuyo.koujo3 = suutinyu22.Value
                kyuyo.koujokei = suutinyu23.Value
                kyuyo.shikyugaku = suutinyu24.Value
                ' shikyuhi is not one of the boxes; it is copied from the shikyuhi value in scope.
                ' tyoutuki and tyouhi are set to empty strings here, while kyukeisan sets them to
                ' 0.
                kyuyo.shikyuhi = shikyuhi
                kyuyo.genkinshiharai = 0
                kyuyo.ginkouhurikomi = 0
                kyuyo.tyoukakunin = 0
                kyuyo.tyoutuki = ""
                kyuyo.tyouhi = ""
                kyuyo.tyougensen = 0
            Case 2
                suutinyu0.Text = kyuyo.kihongaku
                suutinyu1.Text = kyuyo.zangyou
                suutinyu2.Text = kyuyo.kyugitu
                suutinyu3.Text = kyuyo.kaikin
                suutinyu4.Text = kyuyo.juutaku
                suutinyu5.Text = kyuyo.kazoku
                suutinyu6.Text = kyuyo.sonota1
                suutinyu7.Text = kyuyo.sonota2
                suutinyu8.Text = kyuyo.tuukingaku
                suutinyu9.Text = kyuyo.sougaku
                suutinyu10.Text = kyuyo.hikazei0
                suutinyu11.Text = kyuyo.kazei
                ' Box 12 receives the sum of kenpo and kaigo, the same combination kyukeisan
                ' shows. TotalBox12 is filled the same way in mode 3.
                suutinyu12.Text = kyuyo.kenpo + kyuyo.kaigo
                suutinyu13.Text = kyuyo.kousei
                suutinyu14.Text = kyuyo.koyou
                suutinyu15.Text = kyuyo.shakei
                suutinyu16.Text = kyuyo.genkazei
                suutinyu17.Text = kyuyo.huyou
                suutinyu18.Text = kyuyo.gensen
                suutinyu19.Text = kyuyo.juumin
                suutinyu20.Text = kyuyo.koujo1
                suutinyu21.Text = kyuyo.koujo2
                suutinyu22.Text = kyuyo.koujo3
                suutinyu23.Text = kyuyo.koujokei
                suutinyu24.Text = kyuyo.shikyugaku
            Case 3
                TotalBox0.Text = zenkyuyo.kihongaku
                TotalBox1.Text = zenkyuyo.zangyou
                TotalBox2.Text = zenkyuyo.kyugitu
                TotalBox3.Text = zenkyuyo.kaikin
                TotalBox4.Text = zenkyuyo.juutaku
                TotalBox5.Text = zenkyuyo.kazoku
                TotalBox6.Text = zenkyuyo.sonota1
                TotalBox7.Text = zenkyuyo.sonota2
                TotalBox8.Text = zenkyuyo.tuukingaku
                TotalBox9.Text = zenkyuyo.sougaku
                TotalBox10.Text = zenkyuyo.hikazei0
                TotalBox11.Text = zenkyuyo.kazei
                TotalBox12.Text = zenkyuyo.kenpo + zenkyuyo.kaigo
                TotalBox13.Text = zenkyuyo.kousei
                TotalBox14.Text = zenkyuyo.koyou
                TotalBox15.Text = zenkyuyo.shakei
                TotalBox16.Text = zenkyuyo.genkazei
                TotalBox17.Text = zenkyuyo.huyou
                TotalBox18.Text = zenkyuyo.gensen
                TotalBox19.Text = zenkyuyo.juumin
                TotalBox20.Text = zenkyuyo.koujo1
                TotalBox21.Text = zenkyuyo.koujo2
                TotalBox22.Text = zenkyuyo.koujo3
                TotalBox23.Text = zenkyuyo.koujokei
                TotalBox24.Text = zenkyuyo.shikyugaku
        End Select


    End Sub
    ''' <summary>
    ''' One handler serves all 25 boxes. It finds the box number by removing "suutinyu" from the
    ''' control name, so "suutinyu12" gives 12. Only boxes 0, 1 and 2 react: they hide this form,
    ''' show their own form and show this form again.
    ''' </summary>
    Private Sub suutinyu0_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
        suutinyu0.Click, suutinyu1.Click, suutinyu2.Click, suutinyu3.Click, suutinyu4.Click, _
        suutinyu5.Click, suutinyu6.Click, suutinyu7.Click, suutinyu8.Click, suutinyu9.Click, _
        suutinyu10.Click, suutinyu11.Click, suutinyu12.Click, suutinyu13.Click, suutinyu14.Click, _
        suutinyu15.Click, suutinyu16.Click, suutinyu17.Click, suutinyu18.Click, suutinyu19.Click, _
        suutinyu20.Click, suutinyu21.Click, suutinyu22.Click, suutinyu23.Click, suutinyu24.Click
        Dim txt As TextBox = DirectCast(sender, TextBox)
        Dim kabangou As String = Trim(txt.Name.Replace("suutinyu", ""))
        Dim bangou As Double = Val(kabangou)
        If bangou = 0 Then
            Me.Hide()
            frmkihonA.Show()
            Me.Show()
        ElseIf bangou = 1 Then
            Me.Hide()
            frmzangyou.Show()
            Me.Show()
        ElseIf bangou = 2 Then
            Me.Hide()
            frmkyuujitu.Show()
            Me.Show()
        End If
    End Sub
    ''' <summary>
    ''' For boxes 0, 1 and 2, receiving focus closes and disposes this form and then shows that
    ''' box's own form. Every other box, 18 included, does nothing.
    ''' </summary>
    Private Sub suutinyu0_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles _
        suutinyu0.GotFocus, suutinyu1.GotFocus, suutinyu2.GotFocus, suutinyu3.GotFocus, suutinyu4.GotFocus, _
        suutinyu5.GotFocus, suutinyu6.GotFocus, suutinyu7.GotFocus, suutinyu8.GotFocus, suutinyu9.GotFocus, _
        suutinyu10.GotFocus, suutinyu11.GotFocus, suutinyu12.GotFocus, suutinyu13.GotFocus, suutinyu14.GotFocus, _
        suutinyu15.GotFocus, suutinyu16.GotFocus, suutinyu17.GotFocus, suutinyu18.GotFocus, suutinyu19.GotFocus, _
        suutinyu20.GotFocus, suutinyu21.GotFocus, suutinyu22.GotFocus, suutinyu23.GotFocus, suutinyu24.GotFocus


        Dim txt As TextBox = DirectCast(sender, TextBox)
        Dim kabangou As String = Trim(txt.Name.Replace("suutinyu", ""))
        Dim bangou As Double = Val(kabangou)
        If bangou = 0 Then
            Me.Close()
            Me.Dispose()
            frmkihonA.Show()
        ElseIf bangou = 1 Then
            Me.Close()
            Me.Dispose()
            frmzangyou.Show()
        ElseIf bangou = 2 Then
            Me.Close()
            Me.Dispose()
            frmkyuujitu.Show()
        ElseIf bangou = 18 Then
        End If

    End Sub
    ''' <summary>
    ''' The box number comes from the control name, as in the click handler. F2 acts only on box 8,
    ''' and Left moves back or opens the frmkenpo dialog. Enter or Return moves forward for some
    ''' boxes and then recalculates.
    ''' </summary>
    Private Sub suutinyu0_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _
    suutinyu0.KeyDown, suutinyu1.KeyDown, suutinyu2.KeyDown, suutinyu3.KeyDown, suutinyu4.KeyDown, _
    suutinyu5.KeyDown, suutinyu6.KeyDown, suutinyu7.KeyDown, suutinyu8.KeyDown, suutinyu9.KeyDown, _
    suutinyu10.KeyDown, suutinyu11.KeyDown, suutinyu12.KeyDown, suutinyu13.KeyDown, suutinyu14.KeyDown, _
    suutinyu15.KeyDown, suutinyu16.KeyDown, suutinyu17.KeyDown, suutinyu18.KeyDown, suutinyu19.KeyDown, _
    suutinyu20.KeyDown, suutinyu21.KeyDown, suutinyu22.KeyDown, suutinyu23.KeyDown, suutinyu24.KeyDown
        Dim txt As TextBox = DirectCast(sender, TextBox)
        Dim kabangou As String = Trim(txt.Name.Replace("suutinyu", ""))

        Select Case e.KeyCode
            Case Keys.F2
                Select Case Val(kabangou)

                    Case 8
                        ' frmtuukinhi is made visible here without an owner or position, unlike
                        ' the dialog opened from box 7.
                        frmtuukinhi.Visible = True
                End Select
            Case Keys.Left
                Select Case Val(kabangou)
                    Case 0

                        Exit Sub

                    ' Left skips back over the computed boxes: 10 goes to 8, 12 goes to 10, and 24
                    ' goes to 22.
                    Case 10
                        suutinyu8.Focus()
                    Case 12
                        suutinyu10.Focus()
                    Case 24
                        suutinyu22.Focus()
                    Case 13
                        frmkenpo.Owner = Me
                        ' kamoku13.Location is relative to FlowLayoutPanel1. PointToScreen
                        ' converts it so the dialog opens over that item. ShowDialog blocks until
                        ' the dialog closes.
                        frmkenpo.Location = FlowLayoutPanel1.PointToScreen(kamoku13.Location)
                        frmkenpo.ShowDialog()
                    Case 17
                        ' Box 17 returns to box 8 when both flags are 2. It returns to box 14
                        ' whenever shakoyouku is not 2. Otherwise it opens frmkenpo and, after the
                        ' dialog closes, focuses xCmdkenpo1.
                        If kojindata.shakoyouku = 2 And kojindata.shashahoku = 2 Then

                            suutinyu8.Focus()
                        Else
                            If kojindata.shakoyouku <> 2 Then
                                suutinyu14.Focus()
                                Exit Sub

                            End If
                            frmkenpo.Owner = Me
                            frmkenpo.Location = FlowLayoutPanel1.PointToScreen(kamoku13.Location)
                            frmkenpo.ShowDialog()
                            frmkenpo.xCmdkenpo1.Focus()


                        End If
                    Case 14
                        ' With shashahoku 2, box 14 goes straight back to box 8, skipping boxes 12
                        ' and 13.
                        If kojindata.shashahoku = 2 Then
                            suutinyu8.Focus()
                        Else
                            suutinyu13.Focus()
                        End If
                End Select
            ' Keys.Return and Keys.Enter share the same key code, so listing both adds no second
            ' case.
            Case Keys.Return, Keys.Enter
                Select Case Val(kabangou)
                    Case Is <= 20
                        Select Case Val(kabangou)
                            ' Enter in box 7 opens frmtuukinhi, then frmhikazei, then frmkenpo
                            ' when shashahoku is 1. Each is modal, so they appear one after
                            ' another, each placed over its own kamoku item.
                            Case 7
                                frmtuukinhi.Owner = Me
                                frmtuukinhi.Location = FlowLayoutPanel1.PointToScreen(kamoku0.Location)
                                frmtuukinhi.ShowDialog()

                                frmhikazei.Owner = Me
                                frmhikazei.Location = FlowLayoutPanel1.PointToScreen(kamoku11.Location)
                                frmhikazei.ShowDialog()
                                If kojindata.shashahoku = 1 Then

                                    frmkenpo.Owner = Me
                                    frmkenpo.Location = FlowLayoutPanel1.PointToScreen(kamoku16.Location)
                                    frmkenpo.ShowDialog()
                                End If


                            Case 13
                                ' When shakoyouku is 2, box 13 skips box 14 and goes straight to
                                ' box 17.
                                If kojindata.shakoyouku = 2 Then
                                    suutinyu17.Focus()

                                Else
                                    suutinyu14.Focus()
                                End If
                            Case 14
                                suutinyu17.Focus()
                            Case 17

                            Case 18

                        End Select

                End Select
                ' kyukeisan runs after every Enter or Return from any box, including boxes above
                ' 20 that have no navigation case.
                kyukeisan()
        End Select
    End Sub
End Class
End Namespace
