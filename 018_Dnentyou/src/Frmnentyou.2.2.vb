' Recalculates a set of running totals each time one of the numbered Textex input boxes loses
' focus, keeping the shared datateigi.nentyoudata record and the read-only suukin and suuzei
' displays in step. The handler takes a field number from the sender's name and stores the entered
' amount in the matching nentyoudata field. It applies per-field caps or consistency rules between
' related count boxes. It then reruns one common chain of Nentyounyusen and Nentyoukeisan calls,
' which rebuilds the deduction totals, the taxable base and the final amounts. Because every box
' goes through that same chain, the displayed results reflect the latest stored values whichever
' box was edited, as long as kyukei does not exceed 20000000.
Partial Public Class Frmnentyou
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves all 36 boxes, and the number after "Textex" in the sender's Name picks
    ''' the Select Case branch, so renaming a box changes which field it writes. Numbers with no
    ''' branch, 34 and 36, store nothing but still trigger the full recalculation below.
    ''' </summary>
    Private Sub Textex1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex1.LostFocus, _
        Textex2.LostFocus, Textex3.LostFocus, Textex4.LostFocus, Textex5.LostFocus, Textex6.LostFocus, Textex7.LostFocus, Textex8.LostFocus, _
        Textex9.LostFocus, Textex10.LostFocus, Textex11.LostFocus, Textex12.LostFocus, Textex13.LostFocus, Textex14.LostFocus, Textex15.LostFocus, Textex16.LostFocus, _
        Textex17.LostFocus, Textex18.LostFocus, Textex19.LostFocus, Textex20.LostFocus, Textex21.LostFocus, Textex22.LostFocus, Textex23.LostFocus, Textex24.LostFocus, _
        Textex25.LostFocus, Textex26.LostFocus, Textex27.LostFocus, Textex28.LostFocus, Textex29.LostFocus, Textex30.LostFocus, Textex31.LostFocus, Textex32.LostFocus, Textex33.LostFocus, Textex34.LostFocus, Textex35.LostFocus, Textex36.LostFocus

        ' DirectCast raises InvalidCastException if a handled control is not a TextBox or a type
        ' derived from it.
        Dim teki As System.Windows.Forms.TextBox = DirectCast(sender, System.Windows.Forms.TextBox)
        ' For a box named "Textex17" this leaves "17", which Val later turns into 17.
        Dim test As String = Trim(teki.Name.Replace("Textex", ""))

        Dim nenzeikinorikae As Int64
        Dim zaigaku As Int64
        ' This is set before the kyukei check, so the current field number is recorded even when
        ' the rest of the handler is skipped.
        datateigi.genzaidatano = Val(test)
        ' seimei and zaigaku are scratch sums that each branch reloads before use, so no value
        ' carries over from one branch to another.
        Dim seimei As Int64
        Dim kyosai As Int64

        ' Everything below, including the shared recalculation, runs only while kyukei is at most
        ' 20000000; above that, an edit changes nothing in nentyoudata except genzaidatano.
        If datateigi.nentyoudata.kyukei <= 20000000 Then

            ' Commas are stripped so "1,234" reads as 1234; Val stops at the first non-numeric
            ' character and gives 0 for empty text, and the Double is rounded when it is assigned
            ' to Int64.
            kyosai = Val(teki.Text.Replace(",", ""))
            Select Case Val(test)
                Case 1
                    datateigi.nentyoudata.sinkokushaho = kyosai
                    suukin5.Text = kyosai
                Case 2
                    datateigi.nentyoudata.shoukibo = kyosai
                    suukin6.Text = kyosai
                Case 3
                    datateigi.nentyoudata.sin_seiitupansisyutu = kyosai
                    ' The raw amount is kept in the sisyutu field and the Nentyoukeisan result in
                    ' the koujo field; branches 3, 5 and 6 use mode 21, while branches 4 and 7 use
                    ' mode 22.
                    nenzeikinorikae = Nentyoukeisan(21, kyosai)
                    datateigi.nentyoudata.sin_seiitupankoujo = nenzeikinorikae

                    ' The sin and kyu parts are added and capped at 40000, but the result is never
                    ' allowed below the kyu part alone. For example, 30000 + 25000 = 55000 gives
                    ' 40000. With 10000 + 50000 = 60000 the cap gives 40000, which is below 50000,
                    ' so 50000 is used.
                    seimei = datateigi.nentyoudata.sin_seiitupankoujo + datateigi.nentyoudata.kyu_seiitupankoujo
                    If seimei > 40000 Then seimei = 40000
                    If seimei < datateigi.nentyoudata.kyu_seiitupankoujo Then
                        datateigi.nentyoudata.seiitupankoujo = datateigi.nentyoudata.kyu_seiitupankoujo
                    Else
                        datateigi.nentyoudata.seiitupankoujo = seimei
                    End If

                    ' The three component deductions are summed and capped at 120000, e.g. 40000 +
                    ' 50000 + 40000 = 130000 gives 120000; branches 3 to 7 all rebuild this total
                    ' so it follows whichever component just changed.
                    seimei = datateigi.nentyoudata.seiitupankoujo + datateigi.nentyoudata.seikaigokoujo + datateigi.nentyoudata.seinenkinkoujo
                    If seimei > 120000 Then
                        datateigi.nentyoudata.seimeikoujo = 120000
                    Else
                        datateigi.nentyoudata.seimeikoujo = seimei
                    End If
                    suukin7.Text = datateigi.nentyoudata.seimeikoujo
                Case 4
                    datateigi.nentyoudata.kyu_seiitupansisyutu = kyosai
                    nenzeikinorikae = Nentyoukeisan(22, kyosai)
                    datateigi.nentyoudata.kyu_seiitupankoujo = nenzeikinorikae

                    ' This repeats the branch 3 combination, because either input of the pair can
                    ' change it.
                    seimei = datateigi.nentyoudata.sin_seiitupankoujo + datateigi.nentyoudata.kyu_seiitupankoujo
                    If seimei > 40000 Then seimei = 40000
                    If seimei < datateigi.nentyoudata.kyu_seiitupankoujo Then
                        datateigi.nentyoudata.seiitupankoujo = datateigi.nentyoudata.kyu_seiitupankoujo
                    Else
                        datateigi.nentyoudata.seiitupankoujo = seimei
                    End If

                    seimei = datateigi.nentyoudata.seiitupankoujo + datateigi.nentyoudata.seikaigokoujo + datateigi.nentyoudata.seinenkinkoujo
                    If seimei > 120000 Then
                        datateigi.nentyoudata.seimeikoujo = 120000
                    Else
                        datateigi.nentyoudata.seimeikoujo = seimei
                    End If
                    suukin7.Text = datateigi.nentyoudata.seimeikoujo
                Case 5
                    datateigi.nentyoudata.seikaigosisyutu = kyosai
                    ' Only this single component changes here, so only the 120000 total needs
                    ' rebuilding.
                    nenzeikinorikae = Nentyoukeisan(21, kyosai)
                    datateigi.nentyoudata.seikaigokoujo = nenzeikinorikae

                    seimei = datateigi.nentyoudata.seiitupankoujo + datateigi.nentyoudata.seikaigokoujo + datateigi.nentyoudata.seinenkinkoujo
                    If seimei > 120000 Then
                        datateigi.nentyoudata.seimeikoujo = 120000
                    Else
                        datateigi.nentyoudata.seimeikoujo = seimei
                    End If
                    suukin7.Text = datateigi.nentyoudata.seimeikoujo
                Case 6
                    datateigi.nentyoudata.sin_seinenkinsisyutu = kyosai
                    nenzeikinorikae = Nentyoukeisan(21, kyosai)
                    datateigi.nentyoudata.sin_seinenkinkoujo = nenzeikinorikae

                    ' This uses the same pattern as branches 3 and 4, applied to the nenkin pair
                    ' with the same 40000 cap and kyu floor.
                    seimei = datateigi.nentyoudata.sin_seinenkinkoujo + datateigi.nentyoudata.kyu_seinenkinkoujo
                    If seimei > 40000 Then seimei = 40000
                    If seimei < datateigi.nentyoudata.kyu_seinenkinkoujo Then
                        datateigi.nentyoudata.seinenkinkoujo = datateigi.nentyoudata.kyu_seinenkinkoujo
                    Else
                        datateigi.nentyoudata.seinenkinkoujo = seimei
                    End If

                    seimei = datateigi.nentyoudata.seiitupankoujo + datateigi.nentyoudata.seikaigokoujo + datateigi.nentyoudata.seinenkinkoujo
                    If seimei > 120000 Then
                        datateigi.nentyoudata.seimeikoujo = 120000
                    Else
                        datateigi.nentyoudata.seimeikoujo = seimei
                    End If
                    suukin7.Text = datateigi.nentyoudata.seimeikoujo
                Case 7
                    datateigi.nentyoudata.kyu_seinenkinsisyutu = kyosai
                    nenzeikinorikae = Nentyoukeisan(22, kyosai)
                    datateigi.nentyoudata.kyu_seinenkinkoujo = nenzeikinorikae


                    ' This is the same combination as branch 6, rerun because the kyu side of the
                    ' pair changed.
                    seimei = datateigi.nentyoudata.sin_seinenkinkoujo + datateigi.nentyoudata.kyu_seinenkinkoujo
                    If seimei > 40000 Then seimei = 40000
                    If seimei < datateigi.nentyoudata.kyu_seinenkinkoujo Then
                        datateigi.nentyoudata.seinenkinkoujo = datateigi.nentyoudata.kyu_seinenkinkoujo
                    Else
                        datateigi.nentyoudata.seinenkinkoujo = seimei
                    End If

                    seimei = datateigi.nentyoudata.seiitupankoujo + datateigi.nentyoudata.seikaigokoujo + datateigi.nentyoudata.seinenkinkoujo
                    If seimei > 120000 Then
                        datateigi.nentyoudata.seimeikoujo = 120000
                    Else
                        datateigi.nentyoudata.seimeikoujo = seimei
                    End If
                    suukin7.Text = datateigi.nentyoudata.seimeikoujo
                Case 8
                    datateigi.nentyoudata.sontankisisyutu = kyosai
                    nenzeikinorikae = Nentyoukeisan(3, kyosai)
                    datateigi.nentyoudata.sontankikoujo = nenzeikinorikae
                    ' suukin8 always shows the two parts together, so it is refreshed from both
                    ' fields.
                    suukin8.Text = datateigi.nentyoudata.sontankikoujo + datateigi.nentyoudata.sontyoukikoujo
                Case 9
                    datateigi.nentyoudata.sontyoukisisyutu = kyosai
                    nenzeikinorikae = Nentyoukeisan(4, kyosai)
                    datateigi.nentyoudata.sontyoukikoujo = nenzeikinorikae

                    ' The 50000 cap is enforced by trimming sontyoukikoujo: 30000 + 35000 = 65000
                    ' turns sontyoukikoujo into 20000, so the sum is exactly 50000.
                    seimei = datateigi.nentyoudata.sontankikoujo + datateigi.nentyoudata.sontyoukikoujo
                    If seimei > 50000 Then datateigi.nentyoudata.sontyoukikoujo = 50000 - datateigi.nentyoudata.sontankikoujo

                    suukin8.Text = datateigi.nentyoudata.sontankikoujo + datateigi.nentyoudata.sontyoukikoujo
                Case 10
                    ' Branches 10, 11, 12, 15 and 30 to 33 only store the amount; their effect
                    ' comes through the shared recalculation after the Select.
                    datateigi.nentyoudata.honsyougai = kyosai
                Case 11
                    datateigi.nentyoudata.honkahu = kyosai
                Case 12
                    datateigi.nentyoudata.honkinrou = kyosai
                Case 13
                    ' A zero clears haiguu and haiguugaku and resets haitokuku to 2, and that 2 is
                    ' echoed into Textex14.
                    If kyosai = 0 Then
                        datateigi.nentyoudata.haiguu = 0
                        datateigi.nentyoudata.haiguugaku = 0
                        datateigi.nentyoudata.haitokuku = 2
                        datateigi.nentyoudata.haitokugaku = 0
                        Textex14.Text = datateigi.nentyoudata.haitokuku
                    Else
                        datateigi.nentyoudata.haiguu = kyosai
                        ' Haiguukeisan's outcome is read back through haiguugaku; if it is below
                        ' 1, the entry is replaced with 9 and shown again in Textex13.
                        Haiguukeisan()
                        If datateigi.nentyoudata.haiguugaku >= 1 Then
                            datateigi.nentyoudata.haiguu = kyosai
                        Else
                            datateigi.nentyoudata.haiguu = 9
                        End If
                        Textex13.Text = datateigi.nentyoudata.haiguu
                        suukin9.Text = datateigi.nentyoudata.haitokugaku + datateigi.nentyoudata.haiguugaku


                        ' For values 1 to 3, Textex14 is made to show 2 while haitokuku is stored
                        ' as 0 with a zero amount; the box is then disabled and focus moves on to
                        ' Textex16. Any other value re-enables it.
                        If kyosai >= 1 And kyosai <= 3 Then
                            Textex14.Text = 2
                            datateigi.nentyoudata.haitokuku = 0
                            datateigi.nentyoudata.haitokugaku = 0
                            Textex14.Enabled = False
                            Textex16.Focus()
                        Else
                            Textex14.Enabled = True
                        End If
                    End If

                Case 14
                    ' Any value other than 1 is normalised to 2 with a zero amount, and only 1
                    ' runs Haitokukeisan; suukin9 then shows the two amounts added together.
                    If kyosai <> 1 Then
                        Textex14.Text = 2
                        datateigi.nentyoudata.haitokuku = 2
                        datateigi.nentyoudata.haitokugaku = 0
                    Else
                        datateigi.nentyoudata.haitokuku = kyosai
                        If datateigi.nentyoudata.haitokuku = 1 Then
                            Haitokukeisan()
                        Else
                            Textex14.Text = 2
                            datateigi.nentyoudata.haitokuku = 2
                            datateigi.nentyoudata.haitokugaku = 0
                        End If
                    End If
                    suukin9.Text = datateigi.nentyoudata.haitokugaku + datateigi.nentyoudata.haiguugaku
                Case 15
                    datateigi.nentyoudata.haisyotoku = kyosai
                Case 16
                    ' A zero clears and disables Textex17 to Textex19 and their fields; a positive
                    ' count enables only Textex17 and Textex18, because Textex19 is enabled from
                    ' branch 18.
                    If kyosai >= 1 Then
                        Textex17.Enabled = True
                        Textex18.Enabled = True
                    Else
                        Textex17.Text = 0
                        Textex18.Text = 0
                        Textex19.Text = 0
                        datateigi.nentyoudata.tokuitushougai = 0
                        datateigi.nentyoudata.tokutokushougai = 0
                        datateigi.nentyoudata.tokudoutokushougai = 0
                        Textex17.Enabled = False
                        Textex18.Enabled = False
                        Textex19.Enabled = False
                    End If
                    datateigi.nentyoudata.tokutei = kyosai
                Case 17
                    datateigi.nentyoudata.tokuitushougai = kyosai
                    ' The sub-counts may not exceed tokutei. With tokutei 1 and both sub-counts 1,
                    ' the sum 2 raises tokutei to 2 with a beep, and Textex16 is rewritten.
                    zaigaku = datateigi.nentyoudata.tokuitushougai + datateigi.nentyoudata.tokutokushougai
                    If datateigi.nentyoudata.tokutei < zaigaku Then
                        Beep()
                        datateigi.nentyoudata.tokutei = zaigaku
                        Textex16.Text = zaigaku
                    End If
                Case 18
                    ' A positive count enables Textex19; a zero only clears Textex19's text and
                    ' its field.
                    If kyosai >= 1 Then
                        Textex19.Enabled = True
                    Else
                        Textex19.Text = "0"
                        datateigi.nentyoudata.tokudoutokushougai = 0
                    End If
                    datateigi.nentyoudata.tokutokushougai = kyosai

                    zaigaku = datateigi.nentyoudata.tokuitushougai + datateigi.nentyoudata.tokutokushougai
                    If datateigi.nentyoudata.tokutei < zaigaku Then
                        Beep()
                        datateigi.nentyoudata.tokutei = zaigaku
                        Textex16.Text = zaigaku
                    End If
                Case 19
                    datateigi.nentyoudata.tokudoutokushougai = kyosai

                    ' Textex19 may not exceed Textex18. A larger value raises tokutokushougai to
                    ' match, and the branch 17 check against tokutei is then repeated, because
                    ' that sum has grown.
                    zaigaku = datateigi.nentyoudata.tokudoutokushougai
                    If datateigi.nentyoudata.tokutokushougai < zaigaku Then
                        Beep()
                        datateigi.nentyoudata.tokutokushougai = zaigaku
                        Textex18.Text = zaigaku
                        zaigaku = datateigi.nentyoudata.tokuitushougai + datateigi.nentyoudata.tokutokushougai
                        If datateigi.nentyoudata.tokutei < zaigaku Then
                            Beep()
                            datateigi.nentyoudata.tokutei = zaigaku
                            Textex16.Text = zaigaku
                        End If
                    End If
                Case 20
                    ' This is the same enable-or-clear pattern as branch 16, applied to Textex21
                    ' to Textex24 and their fields.
                    If kyosai >= 1 Then
                        Textex21.Enabled = True
                        Textex22.Enabled = True
                        Textex23.Enabled = True
                    Else
                        Textex21.Text = 0
                        Textex22.Text = 0
                        Textex23.Text = 0
                        Textex24.Text = 0
                        datateigi.nentyoudata.douroujin = 0
                        datateigi.nentyoudata.rouitushougai = 0
                        datateigi.nentyoudata.routokushougai = 0
                        datateigi.nentyoudata.roudoutokushougai = 0
                        Textex21.Enabled = False
                        Textex22.Enabled = False
                        Textex23.Enabled = False
                        Textex24.Enabled = False
                    End If
                    datateigi.nentyoudata.roujin = kyosai
                Case 21
                    datateigi.nentyoudata.douroujin = kyosai
                    ' douroujin on its own is checked against roujin, and roujin is raised when
                    ' douroujin is larger.
                    zaigaku = datateigi.nentyoudata.douroujin
                    If datateigi.nentyoudata.roujin < zaigaku Then
                        Beep()
                        datateigi.nentyoudata.roujin = zaigaku
                        Textex20.Text = zaigaku
                    End If
                Case 22
                    datateigi.nentyoudata.rouitushougai = kyosai
                    ' The two sub-counts together may not exceed roujin; a larger sum raises
                    ' roujin and rewrites Textex20.
                    zaigaku = datateigi.nentyoudata.rouitushougai + datateigi.nentyoudata.routokushougai
                    If datateigi.nentyoudata.roujin < zaigaku Then
                        Beep()
                        datateigi.nentyoudata.roujin = zaigaku
                        Textex20.Text = zaigaku
                    End If
                Case 23

                    If kyosai >= 1 Then
                        Textex24.Enabled = True
                    Else
                        Textex24.Text = 0
                        datateigi.nentyoudata.roudoutokushougai = 0
                    End If
                    datateigi.nentyoudata.routokushougai = kyosai

                    zaigaku = datateigi.nentyoudata.rouitushougai + datateigi.nentyoudata.routokushougai
                    If datateigi.nentyoudata.roujin < zaigaku Then
                        Beep()
                        datateigi.nentyoudata.roujin = zaigaku
                        Textex20.Text = zaigaku
                    End If
                Case 24
                    datateigi.nentyoudata.roudoutokushougai = kyosai
                    ' This is the same cascade as branch 19: routokushougai is raised first, then
                    ' roujin if the pair now exceeds it.
                    zaigaku = datateigi.nentyoudata.roudoutokushougai
                    If datateigi.nentyoudata.routokushougai < zaigaku Then
                        Beep()
                        datateigi.nentyoudata.routokushougai = zaigaku
                        Textex23.Text = zaigaku
                        zaigaku = datateigi.nentyoudata.rouitushougai + datateigi.nentyoudata.routokushougai
                        If datateigi.nentyoudata.roujin < zaigaku Then
                            Beep()
                            datateigi.nentyoudata.roujin = zaigaku
                            Textex20.Text = zaigaku
                        End If
                    End If
                Case 25
                    ' This is the same enable-or-clear pattern, applied to Textex26 to Textex29.
                    If kyosai >= 1 Then
                        Textex26.Enabled = True
                        Textex27.Enabled = True
                        Textex28.Enabled = True
                    Else
                        Textex26.Text = 0
                        Textex27.Text = 0
                        Textex28.Text = 0
                        Textex29.Text = 0
                        datateigi.nentyoudata.sonotahuyou = 0
                        datateigi.nentyoudata.taitushougai = 0
                        datateigi.nentyoudata.tatokushougai = 0
                        datateigi.nentyoudata.tadoutokushougai = 0
                        Textex26.Enabled = False
                        Textex27.Enabled = False
                        Textex28.Enabled = False
                        Textex29.Enabled = False
                    End If
                    datateigi.nentyoudata.tahuyou = kyosai
                Case 26
                    ' From here the rule is reversed: an oversized sub-count is cut back to
                    ' tahuyou rather than raising tahuyou, so tahuyou 2 with an entry of 3 becomes
                    ' 2.
                    datateigi.nentyoudata.sonotahuyou = CInt(kyosai)
                    zaigaku = datateigi.nentyoudata.sonotahuyou
                    If datateigi.nentyoudata.tahuyou < zaigaku Then
                        Beep()
                        datateigi.nentyoudata.sonotahuyou = datateigi.nentyoudata.tahuyou
                        Textex26.Text = datateigi.nentyoudata.sonotahuyou
                    End If
                Case 27
                    datateigi.nentyoudata.taitushougai = kyosai
                    zaigaku = datateigi.nentyoudata.taitushougai
                    If datateigi.nentyoudata.tahuyou < zaigaku Then
                        Beep()
                        datateigi.nentyoudata.taitushougai = datateigi.nentyoudata.tahuyou
                        Textex27.Text = datateigi.nentyoudata.taitushougai
                    End If
                Case 28
                    ' Unlike branches 18 and 23, a zero here also disables Textex29.
                    If kyosai >= 1 Then
                        Textex29.Enabled = True
                    Else
                        Textex29.Text = 0
                        Textex29.Enabled = False
                        datateigi.nentyoudata.tadoutokushougai = 0
                    End If
                    datateigi.nentyoudata.tatokushougai = kyosai

                    zaigaku = datateigi.nentyoudata.taitushougai + datateigi.nentyoudata.tatokushougai
                    ' The pair may not exceed tahuyou, and the excess is removed from
                    ' tatokushougai: with tahuyou 2, taitushougai 1 and an entry of 3,
                    ' tatokushougai becomes 2 − 1 = 1.
                    If datateigi.nentyoudata.tahuyou < zaigaku Then
                        Beep()
                        datateigi.nentyoudata.tatokushougai = datateigi.nentyoudata.tahuyou - datateigi.nentyoudata.taitushougai
                        Textex28.Text = datateigi.nentyoudata.tatokushougai
                    End If
                Case 29


                    datateigi.nentyoudata.tadoutokushougai = kyosai

                    zaigaku = datateigi.nentyoudata.tadoutokushougai
                    ' Textex29 is capped at the current tatokushougai and rewritten if it was
                    ' larger.
                    If datateigi.nentyoudata.tatokushougai < zaigaku Then
                        Beep()
                        datateigi.nentyoudata.tadoutokushougai = datateigi.nentyoudata.tatokushougai
                        Textex29.Text = datateigi.nentyoudata.tadoutokushougai
                    End If
                Case 30
                    datateigi.nentyoudata.zyuutaku = kyosai
                Case 31
                    datateigi.nentyoudata.honsyotoku = kyosai
                Case 32
                    datateigi.nentyoudata.honhitorioya = kyosai
                Case 33
                    datateigi.nentyoudata.hon_ta_syotoku = kyosai
                Case 35
                    ' The kubun is stored first, and then kyu_tyou_koujo and kisokoujyo are
                    ' recomputed with Nentyoukeisan modes 35 and 33, passing 0 as the amount.
                    ' kisokoujyo is written back to Textex34 as well as to suukin11.
                    datateigi.nentyoudata.kyu_tyou_kubun = kyosai

                    datateigi.nentyoudata.kyu_tyou_koujo = Nentyoukeisan(35, 0)
                    suukin15.Text = datateigi.nentyoudata.kyu_tyou_koujo

                    datateigi.nentyoudata.kisokoujyo = Nentyoukeisan(33, 0)
                    Textex34.Text = datateigi.nentyoudata.kisokoujyo
                    suukin11.Text = datateigi.nentyoudata.kisokoujyo

            End Select

            ' The shared recalculation runs after every branch: Nentyounyusen(1) runs first, then
            ' mode 6 for sonotakoujo, then mode 61 for koujokei, which feeds the taxable base
            ' below.
            Nentyounyusen(1)
            datateigi.nentyoudata.sonotakoujo = Nentyoukeisan(6, 0)
            datateigi.nentyoudata.koujokei = Nentyoukeisan(61, 0)

            suukin10.Text = datateigi.nentyoudata.sonotakoujo
            suukin11.Text = datateigi.nentyoudata.kisokoujyo
            suukin12.Text = datateigi.nentyoudata.koujokei

            ' The difference is cut down to a multiple of 1000, so 3456789 − 1000000 = 2456789
            ' becomes 2456000. A negative difference stays negative, since −1500 − (−500) = −1000,
            ' and the next line clamps it to 0.
            zaigaku = datateigi.nentyoudata.kyukoujogo - datateigi.nentyoudata.koujokei - ((datateigi.nentyoudata.kyukoujogo - datateigi.nentyoudata.koujokei) Mod 1000)
            If zaigaku <= 0 Then zaigaku = 0
            suukin13.Text = zaigaku
            ' Mode 7 turns the rounded base into nenzei.
            datateigi.nentyoudata.nenzei = Nentyoukeisan(7, zaigaku)
            suuzei3.Text = datateigi.nentyoudata.nenzei

            suuzei4.Text = datateigi.nentyoudata.zyuutaku
            ' zyuutaku is subtracted and the result is floored at 0, so nenzei 30000 with zyuutaku
            ' 50000 gives 0.
            datateigi.nentyoudata.nenshotokuzei = datateigi.nentyoudata.nenzei - datateigi.nentyoudata.zyuutaku
            If datateigi.nentyoudata.nenshotokuzei < 0 Then datateigi.nentyoudata.nenshotokuzei = 0
            suuzei5.Text = datateigi.nentyoudata.nenshotokuzei
            ' The amount is multiplied by 1.021, so 50000 becomes 51050.
            datateigi.nentyoudata.sasihikinenzei = datateigi.nentyoudata.nenshotokuzei * 1.021

            If "7" = 6 Then
                Gznyusen.nenteigendata.genzeigaku = Textex36.Value
                If datateigi.nentyoudata.nenshotokuzei >= Gznyusen.nenteigendata.genzeigaku Then
                    Gznyusen.nenteigendata.nenshotokuzei = datateigi.nentyoudata.nenshotokuzei - Gznyusen.nenteigendata.genzeigaku
                    Gznyusen.nenteigendata.koujogaku = Gznyusen.nenteigendata.genzeigaku
                    Gznyusen.nenteigendata.zangaku = 0
                ElseIf datateigi.nentyoudata.nenshotokuzei < Gznyusen.nenteigendata.genzeigaku Then
                    Gznyusen.nenteigendata.nenshotokuzei = 0
                    Gznyusen.nenteigendata.koujogaku = datateigi.nentyoudata.nenshotokuzei
                    Gznyusen.nenteigendata.zangaku = Gznyusen.nenteigendata.genzeigaku - Gznyusen.nenteigendata.koujogaku
                End If
                Textex37.Text = Gznyusen.nenteigendata.nenshotokuzei
                Textex38.Text = Gznyusen.nenteigendata.zangaku
                datateigi.nentyoudata.sasihikinenzei = Gznyusen.nenteigendata.nenshotokuzei * 1.021
            End If

            ' Anything below 100 is dropped, so 51050 becomes 51000.
            datateigi.nentyoudata.sasihikinenzei = datateigi.nentyoudata.sasihikinenzei - (datateigi.nentyoudata.sasihikinenzei Mod 100)
            suuzei6.Text = datateigi.nentyoudata.sasihikinenzei
            ' genkei is subtracted without any floor, so suuzei9 can show a negative value.
            seimei = datateigi.nentyoudata.sasihikinenzei - datateigi.nentyoudata.genkei
            suuzei9.Text = seimei
            suuzei7.Text = datateigi.nentyoudata.utishoukibo
            suuzei8.Text = datateigi.nentyoudata.utikokunenkin
            ' Leaving Textex30 hides Panel4, shows Panel6 and moves focus to suuzei7.
            If Val(test) = 30 Then
                Panel4.Visible = False
                Panel6.Visible = True
                suuzei7.Focus()
            End If
        End If 'kyukeiのため

    End Sub
End Class
