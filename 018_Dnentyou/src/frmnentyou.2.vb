' Recomputes the year-end figures held in nentyoudata whenever one of the numbered Textex input
' boxes loses focus. A single handler takes the box's number from its control name and stores the
' parsed amount or count in the matching nentyoudata field. It then applies that field's caps and
' its rules tying parent counts to their sub-counts, and refreshes the suukin/suuzei displays.
' Every accepted event then runs the same tail: nentyounyusen(1), the nentyoukeisan totals,
' rounding of the taxable amount, the tax, the reduction through gznyusen.nenteigendata, and the
' final rounded figure. Later cases read fields set by other boxes, so each result reflects
' whatever has been entered so far in the related boxes.
Option Explicit On

Partial Public Class frmnentyou
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves every listed box, so the box is identified only by the number in its
    ''' Name; Textex37 and Textex38 are written here but are not in the list, so editing them
    ''' triggers nothing.
    ''' </summary>
    Private Sub Textex1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Textex28.LostFocus, Textex27.LostFocus, Textex26.LostFocus, Textex25.LostFocus, Textex24.LostFocus, Textex23.LostFocus, Textex22.LostFocus, Textex21.LostFocus, Textex20.LostFocus, Textex19.LostFocus, Textex18.LostFocus, Textex17.LostFocus, Textex16.LostFocus, Textex15.LostFocus, Textex14.LostFocus, Textex13.LostFocus, Textex12.LostFocus, Textex11.LostFocus, Textex10.LostFocus, Textex8.LostFocus, Textex6.LostFocus, Textex7.LostFocus, Textex5.LostFocus, Textex4.LostFocus, Textex3.LostFocus, Textex2.LostFocus, Textex1.LostFocus, Textex30.LostFocus, Textex29.LostFocus, Textex9.LostFocus, Textex31.LostFocus, Textex34.LostFocus, Textex32.LostFocus, Textex35.LostFocus, Textex33.LostFocus, Textex36.LostFocus
        Dim tb As TextBox
        Dim genzaino As String
        Dim kingaku As Long
        Dim ninzuu As Long
        Dim hituyouno As Long
        tb = sender

        ' For example "Textex12" becomes "12" and then 12; genzaidatano keeps that number for
        ' other code in the class and is set even when the method exits early below.
        genzaino = Trim(tb.Name.Replace("Textex", ""))
        genzaidatano = CInt(Val(genzaino))
        '所得金額2000万超は計算しない
        If nentyoudata.kyukei > 20000000 Then
            Exit Sub
        End If
        Dim ic As String
        ic = tb.Text

        ' Removing thousands separators lets Val read "1,234,567" as 1234567 instead of stopping
        ' at the first comma.
        ic = ic.Replace(",", "")

        ' Val returns 0 for empty or non-numeric text, so a cleared box stores 0 rather than
        ' failing.
        hituyouno = CLng(Val(ic))


        Dim sinkoujo As Long
        Dim kyukoujo As Long
        Dim kyusinkoujo As Long

        ' Numbers with no Case here, such as 34 and 36, store nothing and go straight to the
        ' common recalculation below.
        Select Case Val(genzaino)

            Case 1
                nentyoudata.sinkokushaho = hituyouno
                suukin5.Text = hituyouno

            Case 2
                nentyoudata.shoukibo = hituyouno
                suukin6.Text = hituyouno
            Case 3  '　新生命保険料の支払金額
                nentyoudata.sin_seiitupansisyutu = hituyouno
                ' The new and old parts share a 40,000 cap, but the old part alone is kept if it
                ' is larger. Example: new 30,000 and old 35,000 sum to 65,000, capped to 40,000,
                ' which is kept. With new 10,000 and old 50,000 the capped 40,000 is below 50,000,
                ' so 50,000 is used.
                sinkoujo = nentyoukeisan(21, hituyouno)
                nentyoudata.sin_seiitupankoujo = sinkoujo
                kyusinkoujo = nentyoudata.sin_seiitupankoujo + nentyoudata.kyu_seiitupankoujo

                If kyusinkoujo > 40000 Then
                    kyusinkoujo = 40000
                End If
                If kyusinkoujo < nentyoudata.kyu_seiitupankoujo Then
                    nentyoudata.seiitupankoujo = nentyoudata.kyu_seiitupankoujo
                Else
                    nentyoudata.seiitupankoujo = kyusinkoujo
                End If
                ' The three component deductions are summed and the total is capped at 120,000, so
                ' a component entered before its partners still counts once they change.
                kyusinkoujo = nentyoudata.seiitupankoujo + nentyoudata.seikaigokoujo + nentyoudata.seinenkinkoujo

                If kyusinkoujo > 120000 Then
                    nentyoudata.seimeikoujo = 120000
                Else
                    nentyoudata.seimeikoujo = kyusinkoujo

                End If

                suukin7.Text = nentyoudata.seimeikoujo

            ' Mirrors case 3 but uses selector 22 for the old-type amount; both cases rebuild the
            ' combined figure, so editing either box keeps it consistent.
            Case 4 '旧生命保険料の支払金額
                nentyoudata.kyu_seiitupansisyutu = hituyouno
                kyukoujo = nentyoukeisan(22, hituyouno)
                nentyoudata.kyu_seiitupankoujo = kyukoujo

                kyusinkoujo = nentyoudata.sin_seiitupankoujo + nentyoudata.kyu_seiitupankoujo

                If kyusinkoujo > 40000 Then
                    kyusinkoujo = 40000
                End If
                If kyusinkoujo < nentyoudata.kyu_seiitupankoujo Then
                    nentyoudata.seiitupankoujo = nentyoudata.kyu_seiitupankoujo
                Else
                    nentyoudata.seiitupankoujo = kyusinkoujo
                End If
                kyusinkoujo = nentyoudata.seiitupankoujo + nentyoudata.seikaigokoujo + nentyoudata.seinenkinkoujo

                If kyusinkoujo > 120000 Then
                    nentyoudata.seimeikoujo = 120000
                Else
                    nentyoudata.seimeikoujo = kyusinkoujo

                End If
                suukin7.Text = nentyoudata.seimeikoujo

            ' This component has no new/old pair, so its nentyoukeisan(21) result feeds the
            ' 120,000 total directly.
            Case 5 '介護用
                nentyoudata.seikaigosisyutu = hituyouno
                kyukoujo = nentyoukeisan(21, hituyouno)
                nentyoudata.seikaigokoujo = kyukoujo
                kyusinkoujo = nentyoudata.seiitupankoujo + nentyoudata.seikaigokoujo + nentyoudata.seinenkinkoujo
                If kyusinkoujo > 120000 Then
                    nentyoudata.seimeikoujo = 120000
                Else
                    nentyoudata.seimeikoujo = kyusinkoujo

                End If

                suukin7.Text = nentyoudata.seimeikoujo

            ' The pension pair follows the same 40,000 combined cap with an old-only floor as
            ' cases 3 and 4.
            Case 6  '　新個人年金保険料の支払金額
                nentyoudata.sin_seinenkinsisyutu = hituyouno
                sinkoujo = nentyoukeisan(21, hituyouno)
                nentyoudata.sin_seinenkinkoujo = sinkoujo

                kyusinkoujo = nentyoudata.sin_seinenkinkoujo + nentyoudata.kyu_seinenkinkoujo
                If kyusinkoujo > 40000 Then
                    kyusinkoujo = 40000
                End If
                If kyusinkoujo < nentyoudata.kyu_seinenkinkoujo Then
                    nentyoudata.seinenkinkoujo = nentyoudata.kyu_seinenkinkoujo
                Else
                    nentyoudata.seinenkinkoujo = kyusinkoujo
                End If

                kyusinkoujo = nentyoudata.seiitupankoujo + nentyoudata.seikaigokoujo + nentyoudata.seinenkinkoujo
                If kyusinkoujo > 120000 Then
                    nentyoudata.seimeikoujo = 120000
                Else
                    nentyoudata.seimeikoujo = kyusinkoujo

                End If
                suukin7.Text = nentyoudata.seimeikoujo
            Case 7  '旧個人年金保険料の支払金額
                nentyoudata.kyu_seinenkinsisyutu = hituyouno
                kyukoujo = nentyoukeisan(22, hituyouno)
                nentyoudata.kyu_seinenkinkoujo = kyukoujo

                kyusinkoujo = nentyoudata.sin_seinenkinkoujo + nentyoudata.kyu_seinenkinkoujo
                If kyusinkoujo > 40000 Then
                    kyusinkoujo = 40000
                End If

                If kyusinkoujo < nentyoudata.kyu_seinenkinkoujo Then
                    nentyoudata.seinenkinkoujo = nentyoudata.kyu_seinenkinkoujo
                Else
                    nentyoudata.seinenkinkoujo = kyusinkoujo
                End If

                kyusinkoujo = nentyoudata.seiitupankoujo + nentyoudata.seikaigokoujo + nentyoudata.seinenkinkoujo
                If kyusinkoujo > 120000 Then
                    nentyoudata.seimeikoujo = 120000
                Else
                    nentyoudata.seimeikoujo = kyusinkoujo

                End If
                suukin7.Text = nentyoudata.seimeikoujo
            ' No combined cap is applied here; the 50,000 limit on the pair is enforced only when
            ' box 9 is edited, by trimming sontyoukikoujo.
            Case 8 '新長期損害保険料の支払金額
                nentyoudata.sontankisisyutu = hituyouno
                kyukoujo = nentyoukeisan(3, hituyouno)
                nentyoudata.sontankikoujo = kyukoujo
                suukin8.Text = nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo

            Case 9 '旧長期損害保険料の支払金額
                nentyoudata.sontyoukisisyutu = hituyouno
                kyukoujo = nentyoukeisan(4, hituyouno)
                nentyoudata.sontyoukikoujo = kyukoujo
                kyusinkoujo = nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo
                ' Example: sontankikoujo 20,000 and sontyoukikoujo 40,000 sum to 60,000, so
                ' sontyoukikoujo becomes 30,000 and the display shows 50,000.
                If kyusinkoujo > 50000 Then
                    nentyoudata.sontyoukikoujo = 50000 - (nentyoudata.sontankikoujo)
                End If
                suukin8.Text = nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo

            ' Cases 10 to 12 only store the code; their effect appears through the nentyoukeisan
            ' totals in the tail.
            Case 10 '　障害者区分

                nentyoudata.honsyougai = hituyouno

            Case 11 '寡婦区分
                nentyoudata.honkahu = hituyouno
            Case 12 '勤労学生区分
                nentyoudata.honkinrou = hituyouno


            Case 13 '　配偶者の有無
                ' Zero clears both spouse amounts and forces the sub-category to 2, which is
                ' written back to Textex14.
                If hituyouno = 0 Then
                    nentyoudata.haiguu = 0
                    nentyoudata.haiguugaku = 0
                    nentyoudata.haitokuku = 2
                    nentyoudata.haitokugaku = 0
                    Textex14.Text = nentyoudata.haitokuku
                Else
                    nentyoudata.haiguu = hituyouno
                    ' haiguukeisan works from the stored haiguu; if it yields less than 1, haiguu
                    ' is replaced by 9 and Textex13 shows 9 instead of the typed code.
                    haiguukeisan()
                    If nentyoudata.haiguugaku >= 1 Then
                        nentyoudata.haiguu = hituyouno
                    Else
                        nentyoudata.haiguu = 9
                    End If
                    Textex13.Text = nentyoudata.haiguu
                    suukin9.Text = nentyoudata.haitokugaku + nentyoudata.haiguugaku
                    ' Codes 1 to 3 lock Textex14 and move focus to Textex16. The box shows 2 while
                    ' the field holds 0, and the special amount is zeroed.
                    If hituyouno >= 1 And hituyouno <= 3 Then

                        Textex14.Text = 2
                        nentyoudata.haitokuku = 0
                        nentyoudata.haitokugaku = 0
                        Textex14.Enabled = False
                        Textex16.Focus()
                    Else
                        Textex14.Enabled = True
                    End If

                End If

            Case 14 '配偶者の配偶者控除対象か配偶者特別控除の対象区分
                ' Only 1 runs haitokukeisan; every other value is normalised to 2 with a zero
                ' amount, and the box is rewritten to show it.
                If hituyouno <> 1 Then
                    Textex14.Text = 2
                    nentyoudata.haitokuku = 2
                    nentyoudata.haitokugaku = 0

                Else
                    nentyoudata.haitokuku = hituyouno
                    If nentyoudata.haitokuku = 1 Then
                        haitokukeisan()
                    Else
                        Textex14.Text = 2
                        nentyoudata.haitokuku = 2
                        nentyoudata.haitokugaku = 0

                    End If

                End If
                suukin9.Text = nentyoudata.haitokugaku + nentyoudata.haiguugaku

            Case 15  '配偶者の年間給与所得
                nentyoudata.haisyotoku = hituyouno


            Case 16 '扶養親族
                ' A zero count clears and disables the sub-count boxes so they cannot exceed it;
                ' Textex19 is re-enabled only through case 18.
                If hituyouno >= 1 Then
                    Textex17.Enabled = True
                    Textex18.Enabled = True

                Else
                    Textex17.Text = 0
                    Textex18.Text = 0
                    Textex19.Text = 0
                    nentyoudata.tokuitushougai = 0
                    nentyoudata.tokutokushougai = 0
                    nentyoudata.tokudoutokushougai = 0
                    Textex17.Enabled = False
                    Textex18.Enabled = False
                    Textex19.Enabled = False

                End If
                nentyoudata.tokutei = hituyouno

            Case 17 '特定扶養親族のうち特定扶養
                nentyoudata.tokuitushougai = hituyouno
                ' The rule kept is tokutei >= tokuitushougai + tokutokushougai; breaking it beeps
                ' and raises the parent. Example: tokutei 1, tokutokushougai 1, and an entry of 2
                ' here set tokutei and Textex16 to 3.
                kingaku = nentyoudata.tokuitushougai + nentyoudata.tokutokushougai
                If nentyoudata.tokutei < kingaku Then
                    Beep()
                    nentyoudata.tokutei = kingaku
                    Textex16.Text = kingaku
                End If


            Case 18 '　特定扶養親族のうち特定扶養以外
                If hituyouno >= 1 Then
                    Textex19.Enabled = True

                Else
                    Textex19.Text = 0
                    nentyoudata.tokudoutokushougai = 0
                End If
                nentyoudata.tokutokushougai = hituyouno

                kingaku = nentyoudata.tokuitushougai + nentyoudata.tokutokushougai
                If nentyoudata.tokutei < kingaku Then
                    Beep()
                    nentyoudata.tokutei = kingaku
                    Textex16.Text = kingaku
                End If

            Case 19  '　特定扶養親族のうち特定扶養以外のうち同居特別障害者

                ' Checks cascade: this count must not exceed tokutokushougai, and a raised
                ' tokutokushougai is rechecked against tokutei, so one entry can beep twice.
                nentyoudata.tokudoutokushougai = hituyouno
                ninzuu = nentyoudata.tokudoutokushougai
                If nentyoudata.tokutokushougai < ninzuu Then
                    Beep()
                    nentyoudata.tokutokushougai = ninzuu
                    Textex18.Text = ninzuu
                    kingaku = nentyoudata.tokuitushougai + nentyoudata.tokutokushougai
                    If nentyoudata.tokutei < kingaku Then
                        Beep()
                        nentyoudata.tokutei = kingaku
                        Textex16.Text = kingaku
                    End If
                End If

            ' Same enable, clear and raise pattern as boxes 16 to 19, applied to roujin and its
            ' sub-counts in boxes 21 to 24.
            Case 20 '老人扶養
                If hituyouno >= 1 Then
                    Textex21.Enabled = True
                    Textex22.Enabled = True
                    Textex23.Enabled = True

                Else
                    Textex21.Text = 0
                    Textex22.Text = 0
                    Textex23.Text = 0
                    Textex24.Text = 0

                    nentyoudata.douroujin = 0
                    nentyoudata.rouitushougai = 0
                    nentyoudata.routokushougai = 0
                    nentyoudata.roudoutokushougai = 0
                    Textex21.Enabled = False
                    Textex22.Enabled = False
                    Textex23.Enabled = False
                    Textex24.Enabled = False

                End If
                nentyoudata.roujin = hituyouno

            Case 21 '同居老人ら
                ' douroujin is checked against roujin on its own, not summed with the other
                ' sub-counts.
                nentyoudata.douroujin = hituyouno
                ninzuu = nentyoudata.douroujin
                If nentyoudata.roujin < ninzuu Then
                    Beep()
                    nentyoudata.roujin = ninzuu
                    Textex20.Text = ninzuu
                End If

            Case 22 '老人その他のうち一般・介護対象
                nentyoudata.rouitushougai = hituyouno
                kingaku = nentyoudata.rouitushougai + nentyoudata.routokushougai
                If nentyoudata.roujin < kingaku Then
                    Beep()
                    nentyoudata.roujin = kingaku
                    Textex20.Text = kingaku
                End If


            Case 23 '老人その他の内特別
                If hituyouno >= 1 Then
                    Textex24.Enabled = True
                Else
                    Textex24.Text = 0
                    nentyoudata.roudoutokushougai = 0
                End If
                nentyoudata.routokushougai = hituyouno

                kingaku = nentyoudata.rouitushougai + nentyoudata.routokushougai
                If nentyoudata.roujin < kingaku Then
                    Beep()
                    nentyoudata.roujin = kingaku
                    Textex20.Text = kingaku
                End If

            Case 24  '老人その他の内特別のうち同居特別
                nentyoudata.roudoutokushougai = hituyouno
                ninzuu = nentyoudata.roudoutokushougai
                If nentyoudata.routokushougai < ninzuu Then
                    Beep()
                    nentyoudata.routokushougai = ninzuu
                    Textex23.Text = ninzuu
                    kingaku = nentyoudata.rouitushougai + nentyoudata.routokushougai
                    If nentyoudata.roujin < kingaku Then
                        Beep()
                        nentyoudata.roujin = kingaku
                        Textex20.Text = kingaku
                    End If
                End If
            ' Boxes 25 to 29 work the other way: an oversized sub-count is cut down to its parent
            ' instead of raising the parent.
            Case 25
                If hituyouno >= 1 Then
                    Textex26.Enabled = True
                    Textex27.Enabled = True
                    Textex28.Enabled = True

                Else
                    Textex26.Text = 0
                    Textex27.Text = 0
                    Textex28.Text = 0
                    Textex29.Text = 0
                    nentyoudata.sonotahuyou = 0
                    nentyoudata.taitushougai = 0
                    nentyoudata.tatokushougai = 0
                    nentyoudata.tadoutokushougai = 0
                    Textex26.Enabled = False
                    Textex27.Enabled = False
                    Textex28.Enabled = False
                    Textex29.Enabled = False

                End If
                nentyoudata.tahuyou = hituyouno

            Case 26
                nentyoudata.sonotahuyou = hituyouno
                ninzuu = nentyoudata.sonotahuyou

                If nentyoudata.tahuyou < ninzuu Then
                    Beep()
                    ' Example: tahuyou 2 and an entry of 5 store 2 and rewrite Textex26 to 2.
                    nentyoudata.sonotahuyou = nentyoudata.tahuyou

                    Textex26.Text = nentyoudata.sonotahuyou

                End If

            Case 27
                nentyoudata.taitushougai = hituyouno
                ninzuu = nentyoudata.taitushougai
                If nentyoudata.tahuyou < ninzuu Then
                    Beep()
                    nentyoudata.taitushougai = nentyoudata.tahuyou

                    Textex27.Text = nentyoudata.taitushougai

                End If

            Case 28
                If hituyouno >= 1 Then
                    Textex29.Enabled = True
                Else
                    Textex29.Text = 0
                    Textex29.Enabled = False
                    nentyoudata.tadoutokushougai = 0
                End If
                nentyoudata.tatokushougai = hituyouno

                kingaku = nentyoudata.taitushougai + nentyoudata.tatokushougai
                If nentyoudata.tahuyou < kingaku Then
                    Beep()
                    ' Only the amount that fits is kept. Example: tahuyou 3, taitushougai 1, and
                    ' an entry of 4 give tatokushougai 2.
                    nentyoudata.tatokushougai = nentyoudata.tahuyou - nentyoudata.taitushougai

                    Textex28.Text = nentyoudata.tatokushougai

                End If

            Case 29  '同居特別障害者数
                nentyoudata.tadoutokushougai = hituyouno

                ninzuu = nentyoudata.tadoutokushougai
                If nentyoudata.tatokushougai < ninzuu Then
                    Beep()
                    ' tadoutokushougai is limited by tatokushougai, not by tahuyou.
                    nentyoudata.tadoutokushougai = nentyoudata.tatokushougai

                    Textex29.Text = nentyoudata.tadoutokushougai

                End If
            ' Cases 30 to 33 only store the amount; box 30 also switches panels at the end of the
            ' handler.
            Case 30 '住宅借入金等特別控除額
                nentyoudata.zyuutaku = hituyouno

            Case 31 '対象総所得金額
                nentyoudata.honsyotoku = hituyouno
            Case 32 'ひとり親区分
                nentyoudata.honhitorioya = hituyouno

            Case 33    '対象総所得金額のうち給与所得
                nentyoudata.hon_ta_syotoku = hituyouno


            Case 35 '　旧徴集保険料（介護保険料）、上乗せ徴収保険料（年金保険料）、徴収保険料（国民健康保険料）』、『税法の基礎控除額、政令控除額につい

                ' The code is stored first because nentyoukeisan is passed 0 for both selectors
                ' and takes its inputs from nentyoudata.
                nentyoudata.kyu_tyou_kubun = hituyouno
                nentyoudata.kyu_tyou_koujo = nentyoukeisan(35, 0)
                suukin15.Text = nentyoudata.kyu_tyou_koujo
                ' The recomputed kisokoujyo is pushed into Textex34 as well as suukin11.
                nentyoudata.kisokoujyo = nentyoukeisan(33, 0)
                Textex34.Text = nentyoudata.kisokoujyo
                suukin11.Text = nentyoudata.kisokoujyo


        End Select
        ' From here on every accepted entry recomputes all totals, whichever box changed.
        nentyounyusen(1)

        nentyoudata.sonotakoujo = nentyoukeisan(6, 0)  '　一般の生命保険料、一般の損害保険料及び資金確保
        nentyoudata.koujokei = nentyoukeisan(61, 0) '　所得金額調整控除を除いた所得控除額の合計額

        suukin10.Text = nentyoudata.sonotakoujo
        suukin11.Text = nentyoudata.kisokoujyo
        suukin12.Text = nentyoudata.koujokei
        ' The taxable amount is truncated to whole thousands. Example: kyukoujogo 3,456,789 minus
        ' koujokei 1,000,000 gives 2,456,789, minus 789 gives 2,456,000. A negative difference
        ' such as -1,500 becomes -1,000 and is clamped to 0.
        kingaku = nentyoudata.kyukoujogo - nentyoudata.koujokei - ((nentyoudata.kyukoujogo - nentyoudata.koujokei) Mod 1000)
        If kingaku <= 0 Then
            kingaku = 0
        End If
        suukin13.Text = kingaku
        ' nentyoukeisan(7) receives the rounded amount, so the tax follows the thousands-truncated
        ' figure.
        nentyoudata.nenzei = nentyoukeisan(7, kingaku)
        suuzei3.Text = nentyoudata.nenzei
        suuzei4.Text = nentyoudata.zyuutaku
        ' zyuutaku is taken from the tax, and the result is clamped at 0.
        nentyoudata.nenshotokuzei = nentyoudata.nenzei - nentyoudata.zyuutaku
        If nentyoudata.nenshotokuzei < 0 Then
            nentyoudata.nenshotokuzei = 0
        End If
        suuzei5.Text = nentyoudata.nenshotokuzei
        nentyoudata.sasihikinenzei = nentyoudata.nenshotokuzei * 1.021
        If "6" = 6 Then
            ' The amount in Textex36 is set against the tax, and how much of it was used is
            ' recorded in gznyusen.nenteigendata.
            gznyusen.nenteigendata.genzeigaku = CDec(Textex36.Value)
            If nentyoudata.nenshotokuzei >= gznyusen.nenteigendata.genzeigaku Then
                gznyusen.nenteigendata.nenshotokuzei = nentyoudata.nenshotokuzei - gznyusen.nenteigendata.genzeigaku
                gznyusen.nenteigendata.koujogaku = gznyusen.nenteigendata.genzeigaku
                gznyusen.nenteigendata.zangaku = 0
            ElseIf nentyoudata.nenshotokuzei < gznyusen.nenteigendata.genzeigaku Then
                gznyusen.nenteigendata.nenshotokuzei = 0
                gznyusen.nenteigendata.koujogaku = nentyoudata.nenshotokuzei
                gznyusen.nenteigendata.zangaku = gznyusen.nenteigendata.genzeigaku - gznyusen.nenteigendata.koujogaku

            End If
            Textex37.Text = gznyusen.nenteigendata.nenshotokuzei
            Textex38.Text = gznyusen.nenteigendata.zangaku
            ' The 1.021 multiplier is applied to the tax left after the reduction, not to
            ' nenshotokuzei.
            nentyoudata.sasihikinenzei = gznyusen.nenteigendata.nenshotokuzei * 1.021

        End If


        ' Truncates to whole hundreds. Example: remaining tax 50,000 times 1.021 is 51,050, which
        ' becomes 51,000.
        nentyoudata.sasihikinenzei = nentyoudata.sasihikinenzei - (nentyoudata.sasihikinenzei Mod 100)
        suuzei6.Text = nentyoudata.sasihikinenzei
        ' genkei is taken off without clamping, so suuzei9 can show a negative figure.
        kingaku = nentyoudata.sasihikinenzei - nentyoudata.genkei


        suuzei9.Text = kingaku
        suuzei7.Text = nentyoudata.utishoukibo
        suuzei8.Text = nentyoudata.utikokunenkin

        ' After box 30 the handler hides Panel4, shows Panel6 and moves focus to suuzei7.
        If Val(genzaino) = 30 Then
            Panel4.Visible = False
            Panel6.Visible = True
            suuzei7.Focus()

        End If


    End Sub


End Class
