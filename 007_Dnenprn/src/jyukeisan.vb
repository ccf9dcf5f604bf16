''' <summary>
''' Computes a resident tax split into ward and metropolitan parts from the shared nentyoudata and
''' kojindata records, leaving the results in this module's public jyu_ fields. jyu_keisan is the
''' entry point: it sizes the housing-loan credit, recomputes the insurance deductions through the
''' jyu_nentyoukeisan tables, sets the spouse amounts through jyu_haiguukeisan and
''' jyu_haitokukeisan, forces the dependant counts to agree, and totals all deductions. It then
''' applies area-specific rates to income after deductions, truncated to thousands. The helpers pass
''' data only through nentyoudata fields, and jyu_keisan writes several of those fields back. The
''' yearly total is finally split so that jyu_1kai plus eleven times jyu_2kai equals it.
''' </summary>
Module jyukeisan

    Public jyu_kuminzei As Decimal              '' 区民税
    Public jyu_tominzei As Decimal              '' 都民税
    ''' <summary>
    ''' Fixed amounts set by the area branch in jyu_keisan and subtracted before the hundred-yen
    ''' truncation.
    ''' </summary>
    Public jyu_ku_tyousei As Decimal            '' 区民調整控除
    Public jyu_to_tyousei As Decimal            '' 都民調整控除
    ''' <summary>
    ''' Set at the start of jyu_keisan and subtracted only from the ward total, never from the
    ''' metropolitan one.
    ''' </summary>
    Public jyu_ku_jyutaku As Decimal            '' 区民住宅控除
    Public jyu_to_jyutaku As Decimal            '' 都民住宅控除
    Public jyu_ku_goukei As Decimal             '' 区民税合計
    Public jyu_to_goukei As Decimal             '' 都民税合計
    Public jyu_so_goukei As Decimal             '' 総合計額
    ''' <summary>
    ''' Holds whatever is left after eleven jyu_2kai amounts, so it absorbs all rounding from the
    ''' split.
    ''' </summary>
    Public jyu_1kai As Decimal                  '' 1回
    Public jyu_2kai As Decimal                  '' 2回
    ''' <summary>
    ''' Per-capita amounts that the area branch adds to the rate-based tax.
    ''' </summary>
    Public jyu_ku_kintouwari As Decimal         '' 区民の均等割
    Public jyu_to_kintouwari As Decimal         '' 都民の均等割

    '===============================================================================
    ' 機能      : 住民税の計算
    '
    ' 返り値    : なし
    '===============================================================================
    Public Sub jyu_keisan()

        Dim Wk_Work As String
        ' Wk_Longwk4 holds income after deductions truncated to whole thousands; Wk_Longwk3 is
        ' reused as a scratch sum for each cap check.
        Dim Wk_Longwk1 As Long, Wk_Longwk2 As Long, Wk_Longwk3 As Long, Wk_Longwk4 As Long

        '' 住宅ローン控除が所得税から控除しきれない場合
        If nentyoudata.zyuutaku > nentyoudata.nenzei Then

            '' 住民税の最高額を算定
            Wk_Longwk4 = CLng((nentyoudata.kyukoujogo - nentyoudata.koujokei) - ((nentyoudata.kyukoujogo - nentyoudata.koujokei) Mod 1000))
            ' The base here uses the koujokei present on entry, because koujokei is only
            ' recomputed further down. A negative base, e.g. 350,000 minus 400,000, becomes 0.
            If Wk_Longwk4 <= 0 Then Wk_Longwk4 = 0
            ' The housing credit ceiling is 7% of the base, capped at 136,500. For example, a base
            ' of 1,000,000 gives 70,000, while 2,000,000 gives 140,000, which is capped to
            ' 136,500.
            If Wk_Longwk4 * 0.07 >= 136500 Then
                jyu_ku_jyutaku = 136500
            Else
                jyu_ku_jyutaku = CDec(Wk_Longwk4 * 0.07)
            End If

            '' 住宅ローン控除の残額が住民税の最高額より小さい場合
            If nentyoudata.zyuutaku - nentyoudata.nenzei < jyu_ku_jyutaku Then
                ' Only the part of zyuutaku not absorbed by nenzei can be credited. For example,
                ' zyuutaku 200,000, nenzei 150,000 and a ceiling of 70,000 leave 50,000.
                jyu_ku_jyutaku = nentyoudata.zyuutaku - nentyoudata.nenzei
            End If

            '' 控除しきれない額がない場合
        Else
            ' Reached when zyuutaku does not exceed nenzei, so nothing carries over.
            jyu_ku_jyutaku = 0
        End If

        '' 新生命保険料の年調2
        Wk_Longwk1 = CLng(nentyoudata.sin_seiitupansisyutu)
        ' Table 21 is tiered: a spend of 40,000 gives 40,000 \ 4 + 14,000 = 24,000.
        Wk_Longwk2 = jyu_nentyoukeisan(21, Wk_Longwk1)
        nentyoudata.sin_seiitupankoujo = CDec(Wk_Longwk2)

        '' 一般控除の算定
        Wk_Longwk3 = CLng(nentyoudata.sin_seiitupankoujo + nentyoudata.kyu_seiitupankoujo)

        '' 28000を超える場合
        If Wk_Longwk3 > 28000 Then
            ' The new and old general parts together are capped at 28,000 before being compared
            ' with the old part alone.
            Wk_Longwk3 = 28000
        End If

        ''一般旧を比較し大きい方を採用
        If Wk_Longwk3 < nentyoudata.kyu_seiitupankoujo Then
            ' When the old part alone beats the capped sum, it is used on its own. For example,
            ' old 35,000 plus new 10,000 gives 45,000, capped to 28,000, so 35,000 is taken.
            nentyoudata.seiitupankoujo = nentyoudata.kyu_seiitupankoujo
        Else
            nentyoudata.seiitupankoujo = CDec(Wk_Longwk3)
        End If

        '' 生命保険の算定
        Wk_Longwk3 = CLng(nentyoudata.seiitupankoujo + nentyoudata.seikaigokoujo + nentyoudata.seinenkinkoujo)

        '' 70000を超える場合
        If Wk_Longwk3 > 70000 Then

            ' The life total of general, care and pension parts is capped at 70,000. Each later
            ' recomputation overwrites seimeikoujo, so the value after the old pension step is the
            ' one koujokei uses.
            nentyoudata.seimeikoujo = 70000

            '' 70000以下の場合
        Else

            nentyoudata.seimeikoujo = CDec(Wk_Longwk3)
        End If

        '' 旧生命保険料の年調2
        Wk_Longwk1 = CLng(nentyoudata.kyu_seiitupansisyutu)
        ' Table 22 is the wider tier: a spend of 50,000 gives 12,500 + 17,500 = 30,000. The
        ' general merge is redone below because the merge above used the old part as it was on
        ' entry.
        Wk_Longwk2 = jyu_nentyoukeisan(22, Wk_Longwk1)
        nentyoudata.kyu_seiitupankoujo = CDec(Wk_Longwk2)

        '' 一般控除の算定
        Wk_Longwk3 = CLng(nentyoudata.sin_seiitupankoujo + nentyoudata.kyu_seiitupankoujo)

        '' 28000を超える場合
        If Wk_Longwk3 > 28000 Then
            Wk_Longwk3 = 28000
        End If

        '' 一般旧を比較し大きい方を採用
        If Wk_Longwk3 < nentyoudata.kyu_seiitupankoujo Then
            nentyoudata.seiitupankoujo = nentyoudata.kyu_seiitupankoujo
        Else
            nentyoudata.seiitupankoujo = CDec(Wk_Longwk3)
        End If

        '' 生命保険の算定
        Wk_Longwk3 = CLng(nentyoudata.seiitupankoujo + nentyoudata.seikaigokoujo + nentyoudata.seinenkinkoujo)

        '' 70000を超える場合
        If Wk_Longwk3 > 70000 Then

            nentyoudata.seimeikoujo = 70000

            '' 70000以下の場合
        Else

            nentyoudata.seimeikoujo = CDec(Wk_Longwk3)
        End If

        '' 介護医療保険料の年調2
        Wk_Longwk1 = CLng(nentyoudata.seikaigosisyutu)
        ' The care part has no old-style counterpart, so its table-21 result goes straight into
        ' the life total.
        Wk_Longwk2 = jyu_nentyoukeisan(21, Wk_Longwk1)
        nentyoudata.seikaigokoujo = CDec(Wk_Longwk2)

        '' 生命保険の算定
        Wk_Longwk3 = CLng(nentyoudata.seiitupankoujo + nentyoudata.seikaigokoujo + nentyoudata.seinenkinkoujo)

        '' 70000を超える場合
        If Wk_Longwk3 > 70000 Then

            nentyoudata.seimeikoujo = 70000

            '' 70000以下の場合
        Else

            nentyoudata.seimeikoujo = CDec(Wk_Longwk3)
        End If

        '' 新個人年金保険料の年調2
        Wk_Longwk1 = CLng(nentyoudata.sin_seinenkinsisyutu)
        ' The new pension part uses table 21 and is merged with the old pension part exactly as
        ' the general part was.
        Wk_Longwk2 = jyu_nentyoukeisan(21, Wk_Longwk1)
        nentyoudata.sin_seinenkinkoujo = CDec(Wk_Longwk2)

        '' 年金控除の算定
        Wk_Longwk3 = CLng(nentyoudata.sin_seinenkinkoujo + nentyoudata.kyu_seinenkinkoujo)

        '' 28000を超える場合
        If Wk_Longwk3 > 28000 Then
            Wk_Longwk3 = 28000
        End If

        '' 年金旧を比較し大きい方を採用
        If Wk_Longwk3 < nentyoudata.kyu_seinenkinkoujo Then
            nentyoudata.seinenkinkoujo = nentyoudata.kyu_seinenkinkoujo
        Else
            nentyoudata.seinenkinkoujo = CDec(Wk_Longwk3)
        End If

        '' 生命保険の算定
        Wk_Longwk3 = CLng(nentyoudata.seiitupankoujo + nentyoudata.seikaigokoujo + nentyoudata.seinenkinkoujo)

        '' 70000を超える場合
        If Wk_Longwk3 > 70000 Then

            nentyoudata.seimeikoujo = 70000

            '' 70000以下の場合
        Else

            nentyoudata.seimeikoujo = CDec(Wk_Longwk3)
        End If

        '' 旧個人年金保険料の年調2
        Wk_Longwk1 = CLng(nentyoudata.kyu_seinenkinsisyutu)
        ' The old pension part uses table 22; the pension merge and life total are then recomputed
        ' with this fresh value.
        Wk_Longwk2 = jyu_nentyoukeisan(22, Wk_Longwk1)
        nentyoudata.kyu_seinenkinkoujo = CDec(Wk_Longwk2)

        '' 年金控除の算定
        Wk_Longwk3 = CLng(nentyoudata.sin_seinenkinkoujo + nentyoudata.kyu_seinenkinkoujo)

        '' 28000を超える場合
        If Wk_Longwk3 > 28000 Then
            Wk_Longwk3 = 28000
        End If

        '' 年金旧を比較し大きい方を採用
        If Wk_Longwk3 < nentyoudata.kyu_seinenkinkoujo Then
            nentyoudata.seinenkinkoujo = nentyoudata.kyu_seinenkinkoujo
        Else
            nentyoudata.seinenkinkoujo = CDec(Wk_Longwk3)
        End If

        '' 生命保険の算定
        Wk_Longwk3 = CLng(nentyoudata.seiitupankoujo + nentyoudata.seikaigokoujo + nentyoudata.seinenkinkoujo)

        '' 70000を超える場合
        If Wk_Longwk3 > 70000 Then

            nentyoudata.seimeikoujo = 70000

            '' 70000以下の場合
        Else

            nentyoudata.seimeikoujo = CDec(Wk_Longwk3)
        End If

        '' 損保１(旧)の年調2
        Wk_Longwk1 = CLng(nentyoudata.sontankisisyutu)
        ' Table 3 gives half the spend up to 50,000 and a flat 25,000 above it, so 30,000 gives
        ' 15,000.
        Wk_Longwk2 = jyu_nentyoukeisan(3, Wk_Longwk1)
        nentyoudata.sontankikoujo = CDec(Wk_Longwk2)
        ' Table 4 passes up to 5,000 unchanged, gives half plus 2,500 up to 15,000, and a flat
        ' 10,000 above that. For example, 8,000 gives 6,500.
        Wk_Longwk1 = CLng(nentyoudata.sontyoukisisyutu)

        '' 損保２(新)の年調2
        Wk_Longwk2 = jyu_nentyoukeisan(4, Wk_Longwk1)
        nentyoudata.sontyoukikoujo = CDec(Wk_Longwk2)

        '' 損保最高額
        Wk_Longwk2 = CLng(nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo)

        '' 25000を超える場合
        If Wk_Longwk2 > 25000 Then
            ' The combined non-life cap of 25,000 is met by trimming only the long-term part. For
            ' example, short 20,000 plus long 10,000 leaves long at 5,000.
            nentyoudata.sontyoukikoujo = 25000 - nentyoudata.sontankikoujo
        End If

        '' 配偶者控除
        If nentyoudata.haiguu = 0 Then
            ' haiguu 0 means no spouse deduction; any other code asks jyu_haiguukeisan for an
            ' amount.
            nentyoudata.haiguugaku = 0

            '' 控除額がない場合は区分を9にする
        Else
            Call jyu_haiguukeisan()
            If nentyoudata.haiguugaku < 1 Then
                ' A zero result rewrites the category to 9, so later readers of haiguu see that no
                ' deduction applied.
                nentyoudata.haiguu = 9
            End If
        End If

        '' 配偶者特別控除
        If nentyoudata.haitokuku = 0 Then
            nentyoudata.haitokugaku = 0
        ElseIf nentyoudata.haitokuku = 1 Then
            Call jyu_haitokukeisan()
        Else
            ' Any haitokuku other than 0 or 1 is normalised to 2 with no amount.
            nentyoudata.haitokuku = 2
            nentyoudata.haitokugaku = 0
        End If

        '' 扶養人数の整合チェック
        Wk_Longwk1 = nentyoudata.tokuitushougai
        Wk_Longwk3 = nentyoudata.tokuitushougai + nentyoudata.tokutokushougai
        ' The count of tokutei must be at least the count of its disabled subcategories; when it
        ' is short, the code beeps and raises it. For example, tokutei 1 with one of each
        ' subcategory becomes 2.
        If nentyoudata.tokutei < Wk_Longwk3 Then
            Beep()
            nentyoudata.tokutei = Wk_Longwk3
        End If
        Wk_Longwk3 = nentyoudata.tokuitushougai + nentyoudata.tokutokushougai
        If nentyoudata.tokutei < Wk_Longwk3 Then
            Beep()
            nentyoudata.tokutei = Wk_Longwk3
        End If
        Wk_Longwk3 = nentyoudata.tokudoutokushougai
        ' tokudoutokushougai must fit inside tokutokushougai. Raising that count can push the
        ' subcategory sum past tokutei, so the sum is checked again.
        If nentyoudata.tokutokushougai < Wk_Longwk3 Then
            Beep()
            nentyoudata.tokutokushougai = Wk_Longwk3
            Wk_Longwk3 = nentyoudata.tokuitushougai + nentyoudata.tokutokushougai
            If nentyoudata.tokutei < Wk_Longwk3 Then
                Beep()
                nentyoudata.tokutei = Wk_Longwk3
            End If
        End If

        Wk_Longwk3 = nentyoudata.douroujin
        ' roujin is raised to cover douroujin and then the disabled subcategories, with the same
        ' beep on each correction.
        If nentyoudata.roujin < Wk_Longwk3 Then
            Beep()
            nentyoudata.roujin = Wk_Longwk3
        End If
        Wk_Longwk3 = nentyoudata.rouitushougai + nentyoudata.routokushougai
        If nentyoudata.roujin < Wk_Longwk3 Then
            Beep()
            nentyoudata.roujin = Wk_Longwk3
        End If
        Wk_Longwk3 = nentyoudata.rouitushougai + nentyoudata.routokushougai
        If nentyoudata.roujin < Wk_Longwk3 Then
            Beep()
            nentyoudata.roujin = Wk_Longwk3
        End If
        Wk_Longwk3 = nentyoudata.roudoutokushougai
        ' Raising routokushougai to cover roudoutokushougai repeats the roujin check for the
        ' larger sum.
        If nentyoudata.routokushougai < Wk_Longwk3 Then
            Beep()
            nentyoudata.routokushougai = Wk_Longwk3
            Wk_Longwk3 = nentyoudata.rouitushougai + nentyoudata.routokushougai
            If nentyoudata.roujin < Wk_Longwk3 Then
                Beep()
                nentyoudata.roujin = Wk_Longwk3
            End If
        End If
        Wk_Longwk3 = nentyoudata.sonotahuyou
        ' For other dependants the direction is reversed: subcategories are cut down to tahuyou
        ' instead of raising the total. For example, tahuyou 2, taitushougai 1 and tatokushougai 3
        ' leave tatokushougai at 1.
        If nentyoudata.tahuyou < Wk_Longwk3 Then
            Beep()
            nentyoudata.sonotahuyou = nentyoudata.tahuyou
        End If
        Wk_Longwk3 = nentyoudata.taitushougai
        If nentyoudata.tahuyou < Wk_Longwk3 Then
            Beep()
            nentyoudata.taitushougai = nentyoudata.tahuyou
        End If
        Wk_Longwk3 = nentyoudata.taitushougai + nentyoudata.tatokushougai
        If nentyoudata.tahuyou < Wk_Longwk3 Then
            Beep()
            nentyoudata.tatokushougai = nentyoudata.tahuyou - nentyoudata.taitushougai
        End If
        Wk_Longwk3 = nentyoudata.tadoutokushougai
        If nentyoudata.tatokushougai < Wk_Longwk3 Then
            Beep()
            ' tadoutokushougai is trimmed to fit inside tatokushougai.
            nentyoudata.tadoutokushougai = nentyoudata.tatokushougai
        End If

        ' Table 6 runs after the count corrections so that it multiplies the corrected counts.
        ' Table 61 below reads its result from sonotakoujo, so this order is required.
        nentyoudata.sonotakoujo = jyu_nentyoukeisan(6, 0)

        '' 所得控除計
        nentyoudata.koujokei = jyu_nentyoukeisan(61, 0)

        '' 所得から所得控除を引き、端数整理
        Wk_Longwk4 = CLng((nentyoudata.kyukoujogo - nentyoudata.koujokei) - ((nentyoudata.kyukoujogo - nentyoudata.koujokei) Mod 1000))

        '' マイナスの場合は０
        If Wk_Longwk4 <= 0 Then Wk_Longwk4 = 0

        ' Wk_Longwk4 was recomputed just above with the fresh koujokei. For example, 3,456,789
        ' minus 1,200,000 gives 2,256,000 after truncation.
        Wk_Longwk1 = Wk_Longwk4
        Wk_Work = ""

        ' The area code is the first three characters of shayuu. Val reads the leading digits and
        ' gives 0 when there are none. If no branch matches, every jyu_ amount is set to 0.
        Wk_Work = Mid(kojindata.shayuu, 1, 3)
        Dim Wk_Double As Double = Val(Wk_Work)
        ' For example, a shayuu starting "150" gives 150 and takes this branch.
        If Wk_Double >= 100 AndAlso Wk_Double <= 199 Then

            '' 区費
            jyu_kuminzei = CDec(Wk_Longwk1 * 0.06)
            ' For example, a base of 2,256,000 gives 135,360 - 1,500 + 3,500 - 0 = 137,360 for the
            ' ward, which truncates to 137,300.
            jyu_ku_tyousei = 1500
            jyu_ku_kintouwari = 3500
            jyu_ku_goukei = jyu_kuminzei - jyu_ku_tyousei + jyu_ku_kintouwari - jyu_ku_jyutaku

            '' 都費

            jyu_tominzei = CDec(Wk_Longwk1 * 0.04)

            jyu_to_tyousei = 1000
            jyu_to_kintouwari = 1500
            jyu_to_goukei = jyu_tominzei - jyu_to_tyousei + jyu_to_kintouwari

            ' Mod keeps the sign of its left operand, so a negative total also moves toward zero.
            ' The metropolitan example gives 90,240 - 1,000 + 1,500 = 90,740, which becomes
            ' 90,700.
            jyu_to_goukei = jyu_to_goukei - (jyu_to_goukei Mod 100)

            jyu_ku_goukei = jyu_ku_goukei - (jyu_ku_goukei Mod 100)

        ElseIf Wk_Double = 215 Then
            '' 区費
            jyu_kuminzei = CDec(Wk_Longwk1 * 0.08)
            ' For example, a base of 1,000,000 gives a ward total of 80,000 - 1,500 + 3,500 =
            ' 82,000. The metropolitan total is 20,250 - 1,000 + 1,800 = 21,050, which becomes
            ' 21,000.
            jyu_ku_tyousei = 1500
            jyu_ku_kintouwari = 3500
            jyu_ku_goukei = jyu_kuminzei - jyu_ku_tyousei + jyu_ku_kintouwari - jyu_ku_jyutaku
            jyu_ku_goukei = jyu_ku_goukei - (jyu_ku_goukei Mod 100)

            '' 都費

            jyu_tominzei = CDec(Wk_Longwk1 * 0.02025)

            jyu_to_tyousei = 1000
            jyu_to_kintouwari = 1800

            jyu_to_goukei = jyu_tominzei - jyu_to_tyousei + jyu_to_kintouwari
            jyu_to_goukei = jyu_to_goukei - (jyu_to_goukei Mod 100)

        ElseIf Wk_Double = 236 OrElse Wk_Double = 230 OrElse Wk_Double = 235 Then
            '区費
            jyu_kuminzei = CDec(Wk_Longwk1 * 0.08)
            jyu_ku_tyousei = 1500
            ' Same rates as area 215; only the ward per-capita amount differs.
            jyu_ku_kintouwari = 4400
            jyu_ku_goukei = jyu_kuminzei - jyu_ku_tyousei + jyu_ku_kintouwari - jyu_ku_jyutaku
            jyu_ku_goukei = jyu_ku_goukei - (jyu_ku_goukei Mod 100)

            '' 都費
            jyu_tominzei = CDec(Wk_Longwk1 * 0.02025)
            jyu_to_tyousei = 1000
            jyu_to_kintouwari = 1800
            jyu_to_goukei = jyu_tominzei - jyu_to_tyousei + jyu_to_kintouwari
            jyu_to_goukei = jyu_to_goukei - (jyu_to_goukei Mod 100)

        ElseIf Wk_Double = 238 OrElse Wk_Double = 239 Then
            '区費
            jyu_kuminzei = CDec(Wk_Longwk1 * 0.06)
            ' These codes use a 6% ward rate and a 4.025% metropolitan rate with the larger
            ' metropolitan per-capita amount.
            jyu_ku_tyousei = 1500
            jyu_ku_kintouwari = 3500
            jyu_ku_goukei = jyu_kuminzei - jyu_ku_tyousei + jyu_ku_kintouwari - jyu_ku_jyutaku
            jyu_ku_goukei = jyu_ku_goukei - (jyu_ku_goukei Mod 100)

            '' 都費
            jyu_tominzei = CDec(Wk_Longwk1 * 0.04025)
            jyu_to_tyousei = 1000
            jyu_to_kintouwari = 1800
            jyu_to_goukei = jyu_tominzei - jyu_to_tyousei + jyu_to_kintouwari
            jyu_to_goukei = jyu_to_goukei - (jyu_to_goukei Mod 100)

        Else
            ' jyu_ku_jyutaku keeps the value set at the start of the method even here.
            jyu_kuminzei = 0
            jyu_ku_tyousei = 0
            jyu_ku_kintouwari = 0
            jyu_ku_goukei = 0
            jyu_tominzei = 0
            jyu_to_tyousei = 0
            jyu_to_kintouwari = 0
            jyu_to_goukei = 0
        End If

        ''総計
        jyu_so_goukei = jyu_ku_goukei + jyu_to_goukei

        ' The monthly share is total \ 12 truncated to hundreds, and the first amount takes the
        ' remainder. For example, 227,900 gives 18,991, then 18,900, and jyu_1kai = 227,900 -
        ' 207,900 = 20,000.
        jyu_2kai = jyu_so_goukei \ 12
        jyu_2kai = jyu_2kai - (jyu_2kai Mod 100)

        jyu_1kai = jyu_so_goukei - (jyu_2kai * 11)

    End Sub

    '===============================================================================
    ' 機能      : 配偶者控除額を計算
    '
    ' 返り値    : なし
    '===============================================================================
    Sub jyu_haiguukeisan()

        ' Starts at 0, so any path that assigns nothing yields no deduction.
        Dim Wk_Longwk3 As Long


        '' 配偶者の合計所得が３８万を越えた場合
        If nentyoudata.haisyotoku > 380000 Then

            ' A spouse income above 380,000 gives no spouse deduction here; the special spouse
            ' calculation covers the higher bands.
            Wk_Longwk3 = 0

            '' 本人の所得に応じる場合
        Else
            ' The amount falls in steps as the taxpayer's income rises, and categories 2 and 4 get
            ' the larger figure. For example, honsyotoku 9,200,000 with haiguu 2 gives 260,000.
            Select Case nentyoudata.honsyotoku
                Case Is <= 9000000

                    ' A haiguu outside 1 to 4, such as 9, matches no case and leaves 0.
                    Select Case nentyoudata.haiguu

                        Case 1, 3

                            Wk_Longwk3 = 330000

                        Case 2, 4

                            Wk_Longwk3 = 380000

                    End Select

                Case 9000001 To 9500000

                    Select Case nentyoudata.haiguu

                        Case 1, 3

                            Wk_Longwk3 = 220000

                        Case 2, 4

                            Wk_Longwk3 = 260000

                    End Select

                Case 9500001 To 10000000

                    Select Case nentyoudata.haiguu

                        Case 1, 3

                            Wk_Longwk3 = 110000

                        Case 2, 4

                            Wk_Longwk3 = 130000

                    End Select

                Case Is >= 10000001

                    Select Case nentyoudata.haiguu

                        Case 1, 3

                            Wk_Longwk3 = 0

                        Case 2, 4

                            Wk_Longwk3 = 0

                    End Select

            End Select
        End If

        ' jyu_keisan treats a result below 1 as no deduction and rewrites the category to 9.
        nentyoudata.haiguugaku = Wk_Longwk3

    End Sub

    '===============================================================================
    ' 機能      : 配偶者特別控除額を計算
    '
    ' 返り値    : なし
    '===============================================================================
    Sub jyu_haitokukeisan()

        Dim Wk_Longwk3 As Long

        '' 配偶者の合計所得と本人の所得に応じて算定

        Select Case nentyoudata.haisyotoku

            ' The outer Select picks the spouse income band and the inner one picks the taxpayer
            ' income band. For example, haisyotoku 960,000 with honsyotoku 5,000,000 gives
            ' 260,000.
            Case 380001 To 900000

                Select Case nentyoudata.honsyotoku
                    Case Is <= 9000000

                        Wk_Longwk3 = 330000

                    Case 9000001 To 9500000

                        Wk_Longwk3 = 220000

                    Case 9500001 To 10000000

                        Wk_Longwk3 = 110000

                    Case Is >= 10000001

                        Wk_Longwk3 = 0

                End Select

            Case 900001 To 950000

                Select Case nentyoudata.honsyotoku
                    Case Is <= 9000000

                        Wk_Longwk3 = 310000

                    Case 9000001 To 9500000

                        Wk_Longwk3 = 210000

                    Case 9500001 To 10000000

                        Wk_Longwk3 = 110000

                    Case Is >= 10000001

                        Wk_Longwk3 = 0

                End Select

            Case 950001 To 1000000

                Select Case nentyoudata.honsyotoku
                    Case Is <= 9000000

                        Wk_Longwk3 = 260000

                    Case 9000001 To 9500000

                        Wk_Longwk3 = 180000

                    Case 9500001 To 10000000

                        Wk_Longwk3 = 90000

                    Case Is >= 10000001

                        Wk_Longwk3 = 0

                End Select

            Case 1000001 To 1050000

                Select Case nentyoudata.honsyotoku
                    Case Is <= 9000000

                        Wk_Longwk3 = 210000

                    Case 9000001 To 9500000

                        Wk_Longwk3 = 140000

                    Case 9500001 To 10000000

                        Wk_Longwk3 = 70000

                    Case Is >= 10000001

                        Wk_Longwk3 = 0

                End Select

            Case 1005001 To 1100000

                Select Case nentyoudata.honsyotoku
                    Case Is <= 9000000

                        Wk_Longwk3 = 160000

                    Case 9000001 To 9500000

                        Wk_Longwk3 = 110000

                    Case 9500001 To 10000000

                        Wk_Longwk3 = 60000

                    Case Is >= 10000001

                        Wk_Longwk3 = 0

                End Select

            Case 1100001 To 1150000

                Select Case nentyoudata.honsyotoku
                    Case Is <= 9000000

                        Wk_Longwk3 = 110000

                    Case 9000001 To 9500000

                        Wk_Longwk3 = 80000

                    Case 9500001 To 10000000

                        Wk_Longwk3 = 40000

                    Case Is >= 10000001

                        Wk_Longwk3 = 0

                End Select

            Case 1150001 To 1200000

                Select Case nentyoudata.honsyotoku
                    Case Is <= 9000000

                        Wk_Longwk3 = 60000

                    Case 9000001 To 9500000

                        Wk_Longwk3 = 40000

                    Case 9500001 To 10000000

                        Wk_Longwk3 = 20000

                    Case Is >= 10000001

                        Wk_Longwk3 = 0

                End Select

            Case 1200001 To 1230000

                Select Case nentyoudata.honsyotoku
                    Case Is <= 9000000

                        Wk_Longwk3 = 30000

                    Case 9000001 To 9500000

                        Wk_Longwk3 = 20000

                    Case 9500001 To 10000000

                        Wk_Longwk3 = 10000

                    Case Is >= 10000001

                        Wk_Longwk3 = 0

                End Select

            ' Spouse incomes at or below 380,000 or above 1,230,000 land here, and every taxpayer
            ' band gives 0.
            Case Else

                Select Case nentyoudata.honsyotoku
                    Case Is <= 9000000

                        Wk_Longwk3 = 0

                    Case 9000001 To 9500000

                        Wk_Longwk3 = 0

                    Case 9500001 To 10000000

                        Wk_Longwk3 = 0

                    Case Is >= 10000001

                        Wk_Longwk3 = 0

                End Select

        End Select

        ' Written back for table 61, which adds it to the deduction total.
        nentyoudata.haitokugaku = Wk_Longwk3

    End Sub

    '===============================================================================
    ' 機能      : 年末調整の計算
    '
    ' 返り値    : Long    ０：Error
    '===============================================================================
    Function jyu_nentyoukeisan(ByVal v As Integer, ByVal f As Long) As Long

        ' v selects a table and f is the amount fed into it. Tables 6 and 61 ignore f and read
        ' nentyoudata instead, and any other v returns the default 0.
        Select Case v

            Case 21
                Select Case f
                    ' The tiers join without gaps: 12,000 gives 12,000, 32,000 gives 22,000 by
                    ' both formulas, and 56,000 gives 28,000.
                    Case Is <= 12000
                        jyu_nentyoukeisan = f
                    Case 12001 To 32000
                        jyu_nentyoukeisan = f \ 2 + 6000
                    Case 32001 To 56000
                        jyu_nentyoukeisan = f \ 4 + 14000
                    Case Is >= 56001
                        jyu_nentyoukeisan = 28000
                End Select

            Case 22
                Select Case f
                    ' The tiers meet at their edges: 40,000 gives 27,500 by both formulas, and
                    ' 70,000 reaches the 35,000 ceiling.
                    Case Is <= 15000
                        jyu_nentyoukeisan = f
                    Case 15001 To 40000
                        jyu_nentyoukeisan = f \ 2 + 7500
                    Case 40001 To 70000
                        jyu_nentyoukeisan = f \ 4 + 17500
                    Case Is >= 70001
                        jyu_nentyoukeisan = 35000
                End Select

            Case 3
                jyu_nentyoukeisan = f
                ' The first assignment is overwritten by one of these cases. Half of 50,000 equals
                ' the 25,000 flat amount, so the step is continuous.
                Select Case f
                    Case Is <= 50000
                        jyu_nentyoukeisan = f \ 2
                    Case Is > 50000
                        jyu_nentyoukeisan = 25000
                End Select

            Case 4
                Select Case f
                    ' 15,000 gives 7,500 + 2,500 = 10,000, which matches the flat amount above it.
                    Case Is <= 5000
                        jyu_nentyoukeisan = f
                    Case 5001 To 15000
                        jyu_nentyoukeisan = f \ 2 + 2500
                    Case Is >= 15001
                        jyu_nentyoukeisan = 10000
                End Select

            Case 6
                '' 一般
                jyu_nentyoukeisan = 0

                '' 本人障害
                Select Case nentyoudata.honsyougai
                    Case 1
                        jyu_nentyoukeisan = jyu_nentyoukeisan + 260000
                    Case 2
                        jyu_nentyoukeisan = jyu_nentyoukeisan + 300000
                End Select

                '' 本人寡婦
                Select Case nentyoudata.honkahu
                    Case 1
                        jyu_nentyoukeisan = jyu_nentyoukeisan + 260000
                    Case 2
                        jyu_nentyoukeisan = jyu_nentyoukeisan + 300000
                End Select

                '' 本人勤労学生
                If nentyoudata.honkinrou = 1 And nentyoudata.kyukoujogo <= 650000 Then
                    jyu_nentyoukeisan = jyu_nentyoukeisan + 260000
                Else
                    nentyoudata.honkinrou = 0
                End If

                '' 特定扶養親族
                If nentyoudata.tokutei >= 1 Then
                    jyu_nentyoukeisan = jyu_nentyoukeisan + (nentyoudata.tokutei * 450000)
                    jyu_nentyoukeisan = jyu_nentyoukeisan + (nentyoudata.tokuitushougai * 260000)
                    jyu_nentyoukeisan = jyu_nentyoukeisan + (nentyoudata.tokutokushougai * 300000)
                    jyu_nentyoukeisan = jyu_nentyoukeisan + (nentyoudata.tokudoutokushougai * 230000)
                End If

                '' 老人扶養親族
                If nentyoudata.roujin >= 1 Then
                    ' For example, roujin 1 and douroujin 1 give 380,000 + 70,000 = 450,000.
                    jyu_nentyoukeisan = jyu_nentyoukeisan + (nentyoudata.roujin * 380000)
                    jyu_nentyoukeisan = jyu_nentyoukeisan + (nentyoudata.douroujin * 70000)
                    jyu_nentyoukeisan = jyu_nentyoukeisan + (nentyoudata.rouitushougai * 260000)
                    jyu_nentyoukeisan = jyu_nentyoukeisan + (nentyoudata.routokushougai * 300000)
                    jyu_nentyoukeisan = jyu_nentyoukeisan + (nentyoudata.roudoutokushougai * 230000)
                End If

                '' その他の扶養親族
                If nentyoudata.tahuyou >= 1 Then
                    ' tahuyou only gates this block; the per-head base is multiplied by
                    ' sonotahuyou.
                    jyu_nentyoukeisan = jyu_nentyoukeisan + (nentyoudata.sonotahuyou * 330000)
                    jyu_nentyoukeisan = jyu_nentyoukeisan + (nentyoudata.taitushougai * 260000)
                    jyu_nentyoukeisan = jyu_nentyoukeisan + (nentyoudata.tatokushougai * 300000)
                    jyu_nentyoukeisan = jyu_nentyoukeisan + (nentyoudata.tadoutokushougai * 230000)
                End If

                '' 基礎
                nentyoudata.kisokoujyo = 430000
                ' The basic deduction is stored in nentyoudata before it is added, so callers can
                ' read it after table 6 runs.
                jyu_nentyoukeisan = CDec(jyu_nentyoukeisan) + nentyoudata.kisokoujyo

                '' 所得控除計
            Case 61
                ' The total adds sonotakoujo from table 6, the social insurance and shoukibo
                ' fields, the final life amount and both non-life parts. Table 6 must run first.
                jyu_nentyoukeisan = nentyoudata.sonotakoujo + nentyoudata.kyushaho + nentyoudata.sinkokushaho + _
                                        nentyoudata.shoukibo + nentyoudata.seimeikoujo + nentyoudata.sontankikoujo + _
                                        nentyoudata.sontyoukikoujo

                '' 配偶者 扶養
                jyu_nentyoukeisan = CDec(jyu_nentyoukeisan) + nentyoudata.haitokugaku
                ' Both spouse amounts are added whether or not they were computed in this run, so
                ' stale values count unless jyu_keisan has just set them.
                jyu_nentyoukeisan = CDec(jyu_nentyoukeisan) + nentyoudata.haiguugaku

        End Select

    End Function

End Module
