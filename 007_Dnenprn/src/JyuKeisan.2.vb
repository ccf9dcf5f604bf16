' Computes a salaried person's annual resident tax and its monthly instalments from year-end
' adjustment data held in the shared nentyoudata and kojindata records. Jyu_keisan drives the work
' in a fixed order: it derives the housing-loan credit, recomputes the life and non-life insurance
' deductions through the bracket schedules in Jyu_nentyoukeisan, and calls Jyu_haiguukeisan and
' Jyu_haitokukeisan for the spouse amounts. It then brings the dependant counts into line with
' each other and totals all deductions. Finally it applies the municipal and prefectural rates
' chosen by a code taken from kojindata. Results are written back into nentyoudata and into the
' module-level Decimal fields below, which keep their last values between calls.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

''' <summary>
''' Holds the resident-tax results as module-level state: the municipal-side (ku) and
''' prefectural-side (to) amounts, their total, and the first and later instalments.
''' </summary>
Module Jyukeisan
    '
    '---------------------------------------------------------------------------
    '   Dn_nenprn
    '---------------------------------------------------------------------------
    '
    Public jyu_kuminzei As Decimal   '//住民支払金額
    ''' <summary>
    ''' Each pair below splits a figure between the municipal side (ku) and the prefectural side
    ''' (to); Jyu_keisan assigns them only inside a branch matched by the code from kojindata.
    ''' </summary>
    Public jyu_tominzei As Decimal   '//住民支払金額
    Public jyu_ku_tyousei As Decimal   '//住民控除調整額
    Public jyu_to_tyousei As Decimal   '//住民控除調整額
    ''' <summary>
    ''' Only jyu_ku_jyutaku is subtracted in the tax totals; jyu_to_jyutaku is declared here but
    ''' Jyu_keisan never assigns it.
    ''' </summary>
    Public jyu_ku_jyutaku As Decimal   '//住宅ローン控除控除額
    Public jyu_to_jyutaku As Decimal   '//住宅ローン控除控除額
    Public jyu_ku_goukei As Decimal   '//住民控除控除額
    Public jyu_to_goukei As Decimal   '//住民控除控除額
    Public jyu_so_goukei As Decimal   '//住民控除控除額
    ''' <summary>
    ''' jyu_1kai takes the rounding remainder, so it is the largest instalment; jyu_2kai is each of
    ''' the eleven later instalments.
    ''' </summary>
    Public jyu_1kai As Decimal   '//住民控除控除額
    Public jyu_2kai As Decimal   '//住民控除控除額
    Public jyu_ku_kintouwari As Decimal '//県民税均等割額
    Public jyu_to_kintouwari As Decimal '//県民税均等割額
    '
    '*****************************************************************************
    '   住民税控除
    '      Jyu_keisan
    '      Jyu_haiguukeisan
    '      Jyu_haitokukeisan
    '      Jyu_nentyoukeisan
    '******************************************************************************
    '
    Public Sub Jyu_keisan()
        '
        '//***********************************************************************
        '//    プログラム説明
        '//    　処理概要: 住民税の計算
        '//    　関数形式: Sub Jyu_keisan()
        '//
        '//***********************************************************************
        '
        '/** ローカル宣言 *************************************************
        '
        Dim i As Long
        ' Working yen amount, reused first as the input to each deduction schedule and later as
        ' the taxable base.
        Dim jyu_wrkgaku As Long
        Dim jyu_kiso As Long
        ' Double because Val returns a Double; it holds the numeric three-character code that
        ' selects the rate branch.
        Dim k As Double
        '
        '///////// 住民税対象額 ///////////////////////////////////////////
        '
        If nentyoudata.zyuutaku > nentyoudata.nenzei Then
            ' Rounds the base down to whole thousands using the koujokei total left by an earlier
            ' pass; koujokei is recomputed further down. Example: 3,456,789 - 1,000,000 =
            ' 2,456,789, minus 789 gives 2,456,000.
            jyu_kiso = (nentyoudata.kyukoujogo - nentyoudata.koujokei) - ((nentyoudata.kyukoujogo - nentyoudata.koujokei) Mod 1000)
            '
            If ((jyu_kiso * 0.07) >= 136500) Then jyu_ku_jyutaku = 136500 : GoTo Jyu_J0
            jyu_ku_jyutaku = jyu_kiso * 0.07
            '
Jyu_J0:
            '///////// 住民税対象額 ///////////////////////////////////////////
            '
            '   住民税年調所得額 >= 住宅ローン控除控除額
            '      住民税対象額 <  住宅ローン控除控除額
            '
            If (nentyoudata.zyuutaku - nentyoudata.nenzei) < jyu_ku_jyutaku Then jyu_ku_jyutaku = nentyoudata.zyuutaku - nentyoudata.nenzei
            '
        Else
            jyu_ku_jyutaku = 0
        End If
        '
        '  新一般生命保険料
        jyu_wrkgaku = nentyoudata.sin_seiitupansisyutu
        ' Schedule 21 is the new-type bracket table. Example: 40,000 paid falls in 32,001–56,000,
        ' giving 40,000 \ 4 + 14,000 = 24,000.
        i = Jyu_nentyoukeisan(21, jyu_wrkgaku)
        nentyoudata.sin_seiitupankoujo = i
        '
        i = nentyoudata.sin_seiitupankoujo + nentyoudata.kyu_seiitupankoujo
        ' New and old amounts together are capped at 28,000, but if the old amount alone is larger
        ' it is used instead. Example: old 32,500 and new 24,000 sum to 56,500, cap to 28,000, so
        ' 32,500 is kept.
        If i > 28000 Then i = 28000
        '
        If i < nentyoudata.kyu_seiitupankoujo Then
            nentyoudata.seiitupankoujo = nentyoudata.kyu_seiitupankoujo
        Else
            nentyoudata.seiitupankoujo = i
        End If
        '
        i = nentyoudata.seiitupankoujo + nentyoudata.seikaigokoujo + nentyoudata.seinenkinkoujo
        ' The three life categories (general, care/medical, pension) share an overall cap of
        ' 70,000; this total is refreshed after each category so the last pass reflects all
        ' current values.
        If i > 70000 Then
            nentyoudata.seimeikoujo = 70000
        Else
            nentyoudata.seimeikoujo = i
        End If
        '
        '  旧一般生命保険料
        jyu_wrkgaku = nentyoudata.kyu_seiitupansisyutu
        ' Schedule 22 is the old-type table with a 35,000 ceiling. Example: 60,000 paid falls in
        ' 40,001–70,000, giving 15,000 + 17,500 = 32,500.
        i = Jyu_nentyoukeisan(22, jyu_wrkgaku)
        nentyoudata.kyu_seiitupankoujo = i
        '
        i = nentyoudata.sin_seiitupankoujo + nentyoudata.kyu_seiitupankoujo
        If i > 28000 Then i = 28000
        '
        If i < nentyoudata.kyu_seiitupankoujo Then
            nentyoudata.seiitupankoujo = nentyoudata.kyu_seiitupankoujo
        Else
            nentyoudata.seiitupankoujo = i
        End If
        '
        i = nentyoudata.seiitupankoujo + nentyoudata.seikaigokoujo + nentyoudata.seinenkinkoujo
        If i > 70000 Then
            nentyoudata.seimeikoujo = 70000
        Else
            nentyoudata.seimeikoujo = i
        End If
        '
        '   介護医療保険料　対象保険料額
        jyu_wrkgaku = nentyoudata.seikaigosisyutu
        ' Care/medical insurance uses only the new-type schedule, so it has no new/old combination
        ' step.
        i = Jyu_nentyoukeisan(21, jyu_wrkgaku)
        nentyoudata.seikaigokoujo = i
        '
        i = nentyoudata.seiitupankoujo + nentyoudata.seikaigokoujo + nentyoudata.seinenkinkoujo
        If i > 70000 Then
            nentyoudata.seimeikoujo = 70000
        Else
            nentyoudata.seimeikoujo = i
        End If
        '
        '   新個人年金保険料　対象保険料額
        jyu_wrkgaku = nentyoudata.sin_seinenkinsisyutu
        i = Jyu_nentyoukeisan(21, jyu_wrkgaku)
        nentyoudata.sin_seinenkinkoujo = i
        '
        i = nentyoudata.sin_seinenkinkoujo + nentyoudata.kyu_seinenkinkoujo
        If i > 28000 Then i = 28000
        '
        If i < nentyoudata.kyu_seinenkinkoujo Then
            nentyoudata.seinenkinkoujo = nentyoudata.kyu_seinenkinkoujo
        Else
            nentyoudata.seinenkinkoujo = i
        End If
        '
        i = nentyoudata.seiitupankoujo + nentyoudata.seikaigokoujo + nentyoudata.seinenkinkoujo
        If i > 70000 Then
            nentyoudata.seimeikoujo = 70000
        Else
            nentyoudata.seimeikoujo = i
        End If
        '
        '   旧個人年金保険料　対象保険料額
        jyu_wrkgaku = nentyoudata.kyu_seinenkinsisyutu
        i = Jyu_nentyoukeisan(22, jyu_wrkgaku)
        nentyoudata.kyu_seinenkinkoujo = i
        '
        i = nentyoudata.sin_seinenkinkoujo + nentyoudata.kyu_seinenkinkoujo
        If i > 28000 Then i = 28000
        '
        If i < nentyoudata.kyu_seinenkinkoujo Then
            nentyoudata.seinenkinkoujo = nentyoudata.kyu_seinenkinkoujo
        Else
            nentyoudata.seinenkinkoujo = i
        End If
        '
        i = nentyoudata.seiitupankoujo + nentyoudata.seikaigokoujo + nentyoudata.seinenkinkoujo
        If i > 70000 Then
            nentyoudata.seimeikoujo = 70000
        Else
            nentyoudata.seimeikoujo = i
        End If
        '
        '   損保料控除額
        jyu_wrkgaku = nentyoudata.sontankisisyutu
        ' Schedule 3 gives half of the short-term premium, capped at 25,000 above 50,000 paid.
        ' Example: 40,000 gives 20,000.
        i = Jyu_nentyoukeisan(3, jyu_wrkgaku)
        nentyoudata.sontankikoujo = i
        '
        jyu_wrkgaku = nentyoudata.sontyoukisisyutu
        ' Schedule 4 covers long-term premiums. Example: 10,000 falls in 5,001–15,000, giving
        ' 5,000 + 2,500 = 7,500.
        i = Jyu_nentyoukeisan(4, jyu_wrkgaku)
        nentyoudata.sontyoukikoujo = i
        '
        i = nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo
        ' The non-life total is held to 25,000 by cutting only the long-term part. Example: 20,000
        ' + 7,500 = 27,500, so the long-term amount becomes 5,000.
        If i > 25000 Then nentyoudata.sontyoukikoujo = 25000 - nentyoudata.sontankikoujo
        '
        '//配偶者控除額計算
        '
        If nentyoudata.haiguu = 0 Then
            nentyoudata.haiguugaku = 0
        Else
            Jyu_haiguukeisan()
            If (nentyoudata.haiguugaku < 1) Then nentyoudata.haiguu = 9
        End If
        '
        '//配偶者特別控除額計算
        '
        If nentyoudata.haitokuku = 0 Then
            nentyoudata.haitokugaku = 0
        ElseIf nentyoudata.haitokuku = 1 Then
            Jyu_haitokukeisan()
        Else
            nentyoudata.haitokuku = 2
            nentyoudata.haitokugaku = 0
        End If
        '
        Dim chui0 As Long   '特定障害者同居人数
        chui0 = nentyoudata.tokuitushougai
        If nentyoudata.tokutei < (chui0 + nentyoudata.tokutokushougai) Then
            Beep()
            nentyoudata.tokutei = CInt(chui0 + nentyoudata.tokutokushougai)
        End If
        '
        Dim chui1 As Long   '特定障害者同居・非同居人数
        chui1 = nentyoudata.tokuitushougai + nentyoudata.tokutokushougai
        If nentyoudata.tokutei < chui1 Then
            Beep()
            nentyoudata.tokutei = CInt(chui1)
        End If
        '
        Dim chui2 As Long   '特定同居老親等人数
        chui2 = nentyoudata.tokudoutokushougai
        '
        If nentyoudata.tokutokushougai < chui2 Then
            Beep()
            nentyoudata.tokutokushougai = CInt(chui2)
            '
            Dim chui3 As Long   '特定障害者同居・非同居人数
            chui3 = nentyoudata.tokuitushougai + nentyoudata.tokutokushougai
            '
            If nentyoudata.tokutei < chui3 Then
                Beep()
                nentyoudata.tokutei = CInt(chui3)
            End If
        End If
        '
        '
        Dim chui4 As Long   '同居老人等の人数
        ' Elderly-dependant totals are raised the same way: at least the cohabiting count and at
        ' least the sum of the two disability sub-counts.
        chui4 = nentyoudata.douroujin
        If nentyoudata.roujin < chui4 Then
            Beep()
            nentyoudata.roujin = CInt(chui4)
        End If
        '
        Dim chui5 As Long   '老人等人数
        chui5 = nentyoudata.rouitushougai + nentyoudata.routokushougai
        If nentyoudata.roujin < chui5 Then
            Beep()
            nentyoudata.roujin = CInt(chui5)
        End If
        '
        Dim chui6 As Long   '老人等人数 同・非同
        chui6 = nentyoudata.rouitushougai + nentyoudata.routokushougai
        If nentyoudata.roujin < chui6 Then
            Beep()
            nentyoudata.roujin = CInt(chui6)
        End If
        '
        Dim chui7 As Long   '同居老人
        ' Raising routokushougai to cover the cohabiting count can push the disability sum past
        ' roujin, hence the nested recheck.
        chui7 = nentyoudata.roudoutokushougai
        If nentyoudata.routokushougai < chui7 Then
            Beep()
            nentyoudata.routokushougai = CInt(chui7)
            '
            Dim chui8 As Long   '老人等人数 同・非同
            chui8 = nentyoudata.rouitushougai + nentyoudata.routokushougai
            If nentyoudata.roujin < chui8 Then
                Beep()
                nentyoudata.roujin = CInt(chui8)
            End If
        End If
        '
        '*******************************************************************************************
        '　　　その他扶養人数のチェック
        '計算で同・非同区分分けられないため
        '*******************************************************************************************
        '
        Dim chuiA As Long
        ' Unlike the checks above, the other-dependant checks lower the sub-counts to fit the
        ' total tahuyou instead of raising the total.
        chuiA = nentyoudata.sonotahuyou
        If nentyoudata.tahuyou < chuiA Then
            Beep()
            nentyoudata.sonotahuyou = nentyoudata.tahuyou
        End If
        '
        Dim chuiB As Long
        chuiB = nentyoudata.taitushougai
        If nentyoudata.tahuyou < chuiB Then
            Beep()
            nentyoudata.taitushougai = nentyoudata.tahuyou
        End If
        '
        Dim chuiE As Long
        ' Trims the special-disability count so the ordinary and special disability counts
        ' together do not exceed tahuyou. Example: tahuyou 2, ordinary 1, special 3 gives special
        ' 1.
        chuiE = nentyoudata.taitushougai + nentyoudata.tatokushougai
        If nentyoudata.tahuyou < chuiE Then
            Beep()
            nentyoudata.tatokushougai = nentyoudata.tahuyou - nentyoudata.taitushougai
        End If
        '
        Dim chuiC As Long
        ' The cohabiting count is clamped down to the special-disability count it belongs to.
        chuiC = nentyoudata.tadoutokushougai
        If nentyoudata.tatokushougai < chuiC Then
            Beep()
            nentyoudata.tadoutokushougai = nentyoudata.tatokushougai
        End If
        '
        nentyoudata.sonotakoujo = Jyu_nentyoukeisan(6, 0)

        nentyoudata.koujokei = Jyu_nentyoukeisan(61, 0)
        '
        jyu_wrkgaku = (nentyoudata.kyukoujogo - nentyoudata.koujokei) - ((nentyoudata.kyukoujogo - nentyoudata.koujokei) Mod 1000)
        If jyu_wrkgaku <= 0 Then jyu_wrkgaku = 0
        '
        k = Val(Mid(kojindata.shayuu, 1, 3))
        ' Codes 100–199 use 6% municipal and 4% prefectural. Example with base 2,222,000 and no
        ' housing credit: municipal 133,320 - 1,500 + 3,500 = 135,320, giving 135,300; prefectural
        ' 88,880 - 1,000 + 1,500 = 89,380, giving 89,300.
        If (k >= 100 And k <= 199) Then
            jyu_kuminzei = jyu_wrkgaku * 0.06
            jyu_ku_tyousei = 1500
            jyu_ku_kintouwari = 3500
            ' The housing-loan credit is taken only from the municipal share, in every branch.
            jyu_ku_goukei = jyu_kuminzei - jyu_ku_tyousei + jyu_ku_kintouwari - jyu_ku_jyutaku
            jyu_tominzei = jyu_wrkgaku * 0.04
            jyu_to_tyousei = 1000
            jyu_to_kintouwari = 1500
            jyu_to_goukei = jyu_tominzei - jyu_to_tyousei + jyu_to_kintouwari
            jyu_to_goukei = jyu_to_goukei - (jyu_to_goukei Mod 100)
            jyu_ku_goukei = jyu_ku_goukei - (jyu_ku_goukei Mod 100)
        ElseIf k = 215 Then
            jyu_kuminzei = jyu_wrkgaku * 0.08
            jyu_ku_tyousei = 1500
            jyu_ku_kintouwari = 3500
            jyu_ku_goukei = jyu_kuminzei - jyu_ku_tyousei + jyu_ku_kintouwari - jyu_ku_jyutaku
            jyu_ku_goukei = jyu_ku_goukei - (jyu_ku_goukei Mod 100)
            jyu_tominzei = jyu_wrkgaku * 0.02025
            jyu_to_tyousei = 1000
            jyu_to_kintouwari = 1800
            jyu_to_goukei = jyu_tominzei - jyu_to_tyousei + jyu_to_kintouwari
            jyu_to_goukei = jyu_to_goukei - (jyu_to_goukei Mod 100)
        ElseIf k = 236 Or k = 230 Or k = 235 Then
            jyu_kuminzei = jyu_wrkgaku * 0.08
            jyu_ku_tyousei = 1500
            jyu_ku_kintouwari = 4400
            jyu_ku_goukei = jyu_kuminzei - jyu_ku_tyousei + jyu_ku_kintouwari - jyu_ku_jyutaku
            jyu_ku_goukei = jyu_ku_goukei - (jyu_ku_goukei Mod 100)
            jyu_tominzei = jyu_wrkgaku * 0.02025
            jyu_to_tyousei = 1000
            jyu_to_kintouwari = 1800
            jyu_to_goukei = jyu_tominzei - jyu_to_tyousei + jyu_to_kintouwari
            jyu_to_goukei = jyu_to_goukei - (jyu_to_goukei Mod 100)
        ElseIf k = 238 Or k = 239 Then
            jyu_kuminzei = jyu_wrkgaku * 0.06
            jyu_ku_tyousei = 1500
            jyu_ku_kintouwari = 3500
            jyu_ku_goukei = jyu_kuminzei - jyu_ku_tyousei + jyu_ku_kintouwari - jyu_ku_jyutaku
            jyu_ku_goukei = jyu_ku_goukei - (jyu_ku_goukei Mod 100)
            jyu_tominzei = jyu_wrkgaku * 0.04025
            jyu_to_tyousei = 1000
            jyu_to_kintouwari = 1800
            jyu_to_goukei = jyu_tominzei - jyu_to_tyousei + jyu_to_kintouwari
            jyu_to_goukei = jyu_to_goukei - (jyu_to_goukei Mod 100)
        End If
        '
        '
        jyu_so_goukei = jyu_ku_goukei + jyu_to_goukei
        jyu_2kai = CLng(jyu_so_goukei \ 12)
        jyu_2kai = jyu_2kai - (jyu_2kai Mod 100)
        jyu_1kai = jyu_so_goukei - (jyu_2kai * 11)
        '
    End Sub
    '
    '
    '
    '**********************************************************************
    ' 配偶者控除額計算
    '**********************************************************************
    Public Sub Jyu_haiguukeisan()
        '
        '
        '//***********************************************************************
        '//    　処理概要: 配偶者控除額の計算
        '//    　関数形式: Sub Jyu_haiguukeisan()
        '//
        '//***********************************************************************
        '
        Dim Kekka As Long
        ' A spouse with income above 380,000 gets no ordinary spouse deduction; that range belongs
        ' to Jyu_haitokukeisan.
        If (nentyoudata.haisyotoku > 380000) Then
            Kekka = 0
        Else
            Dim chui91 As Decimal
            ' The amount steps down in four bands of the earner's own income: up to 9,000,000, up
            ' to 9,500,000, up to 10,000,000, and above.
            chui91 = nentyoudata.honsyotoku
            '
            ' 配偶者区分
            '      1, 3:一般
            '      2, 4:老人
            '
            If (chui91 <= 9000000) Then
                ' haiguu codes 1 and 3 take the general amounts, and 2 and 4 the larger elderly
                ' amounts; any other code leaves Kekka at 0. Example: income 9,200,000 with code 2
                ' gives 260,000.
                Select Case nentyoudata.haiguu
                Case 1, 3
                    Kekka = 330000            ' 一般       33 ＊ 10000 円
                Case 2, 4
                    Kekka = 380000            ' 老人       38 ＊ 10000 円
                End Select
            ElseIf (chui91 >= 9000001 And chui91 <= 9500000) Then
                Select Case nentyoudata.haiguu
                Case 1, 3
                    Kekka = 220000            ' 一般       22 ＊ 10000 円
                Case 2, 4
                    Kekka = 260000            ' 老人       26 ＊ 10000 円
                End Select
            ElseIf (chui91 >= 9500001 And chui91 <= 10000000) Then
                Select Case nentyoudata.haiguu
                Case 1, 3
                    Kekka = 110000            ' 一般       11 ＊ 10000 円
                Case 2, 4
                    Kekka = 130000            ' 老人       13 ＊ 10000 円
                End Select
            ElseIf (chui91 >= 10000001) Then
                Select Case nentyoudata.haiguu
                Case 1, 3
                    Kekka = 0                 ' 一般        0 ＊ 10000 円
                Case 2, 4
                    Kekka = 0                 ' 老人        0 ＊ 10000 円
                End Select
            End If
        End If
        '
        nentyoudata.haiguugaku = Kekka
        '
    End Sub
    '
    '
    '//end sub 配偶者控除額計算
    '
    '
    '**********************************************************************
    '//   配偶者特別控除額計算
    '**********************************************************************
    Public Sub Jyu_haitokukeisan()
        '
        '
        '//***********************************************************************
        '//    　処理概要: 配偶者特別控除額計算
        '//    　関数形式: Sub Jyu_haitokukeisan()
        '//
        '//***********************************************************************
        '
        Dim Kekka As Long
        '
        '///////////////////////////////////////////////////////////////////////////////
        '//   配偶者特別控除額計算
        '///////////////////////////////////////////////////////////////////////////////
        '
        Select Case nentyoudata.haisyotoku
            '
        Case 380001 To 900000
            '
            ' 配偶者の合計所得              (380000 < x <= 900000)
            '
            If (nentyoudata.honsyotoku <= 9000000) Then
                Kekka = 330000       ' 特別控除となる金額 33 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9000001 And nentyoudata.honsyotoku <= 9500000) Then
                Kekka = 220000           ' 特別控除となる金額 22 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9500001 And nentyoudata.honsyotoku <= 10000000) Then
                Kekka = 110000           ' 特別控除となる金額 11 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 10000001) Then
                Kekka = 0            ' 特別控除となる金額 0 円
            End If
            '
            ' 配偶者の合計所得は900000円超　950000円以下
            '
        Case 900001 To 950000
            '
            If (nentyoudata.honsyotoku <= 9000000) Then
                Kekka = 310000       ' 特別控除となる金額 31 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9000001 And nentyoudata.honsyotoku <= 9500000) Then
                Kekka = 210000           ' 特別控除となる金額 21 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9500001 And nentyoudata.honsyotoku <= 10000000) Then
                Kekka = 110000           ' 特別控除となる金額 11 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 10000001) Then
                Kekka = 0            ' 特別控除となる金額 0 円
            End If
            '
            ' 配偶者の合計所得は950000円超　1000000円以下
            '
        Case 950001 To 1000000
            '
            If (nentyoudata.honsyotoku <= 9000000) Then
                Kekka = 260000       ' 特別控除となる金額 26 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9000001 And nentyoudata.honsyotoku <= 9500000) Then
                Kekka = 180000           ' 特別控除となる金額 18 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9500001 And nentyoudata.honsyotoku <= 10000000) Then
                Kekka = 90000            ' 特別控除となる金額 9 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 10000001) Then
                Kekka = 0            ' 特別控除となる金額 0 円
            End If
            '
            ' 配偶者の合計所得は1000000円超  1050000円以下
            '
        Case 1000001 To 1050000
            '
            If (nentyoudata.honsyotoku <= 9000000) Then
                Kekka = 210000       ' 特別控除となる金額 21 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9000001 And nentyoudata.honsyotoku <= 9500000) Then
                Kekka = 140000           ' 特別控除となる金額 14 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9500001 And nentyoudata.honsyotoku <= 10000000) Then
                Kekka = 70000            ' 特別控除となる金額 7 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 10000001) Then
                Kekka = 0            ' 特別控除となる金額 0 円
            End If
            '
            ' 配偶者の合計所得は1100000円以下
            '
        Case 1005001 To 1100000
            '
            If (nentyoudata.honsyotoku <= 9000000) Then
                ' Select Case takes the first match, so spouse incomes up to 1,050,000 stop at the
                ' case above; in effect this row covers 1,050,001 to 1,100,000.
                Kekka = 160000       ' 特別控除となる金額 16 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9000001 And nentyoudata.honsyotoku <= 9500000) Then
                Kekka = 110000           ' 特別控除となる金額 11 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9500001 And nentyoudata.honsyotoku <= 10000000) Then
                Kekka = 60000            ' 特別控除となる金額 6 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 10000001) Then
                Kekka = 0            '
            End If
            '
            ' 配偶者の合計所得は1100000円超　1150000円以下
            '
        Case 1100001 To 1150000
            '
            If (nentyoudata.honsyotoku <= 9000000) Then
                Kekka = 110000       ' 特別控除となる金額 11 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9000001 And nentyoudata.honsyotoku <= 9500000) Then
                Kekka = 80000            ' 特別控除となる金額 8 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9500001 And nentyoudata.honsyotoku <= 10000000) Then
                Kekka = 40000            ' 特別控除となる金額 4 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 10000001) Then
                Kekka = 0            ' 特別控除となる金額 0 円
            End If
            '
            ' 配偶者の合計所得は1150000円超　1200000円以下
            '
        Case 1150001 To 1200000
            '
            If (nentyoudata.honsyotoku <= 9000000) Then
                Kekka = 60000        ' 特別控除となる金額  6 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9000001 And nentyoudata.honsyotoku <= 9500000) Then
                Kekka = 40000            ' 特別控除となる金額  4 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9500001 And nentyoudata.honsyotoku <= 10000000) Then
                Kekka = 20000            ' 特別控除となる金額  2 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 10000001) Then
                Kekka = 0            ' 特別控除となる金額 0 円
            End If
            '
            ' 配偶者の合計所得は1200000円超　1230000円以下
            '
        Case 1200001 To 1230000
            '
            If (nentyoudata.honsyotoku <= 9000000) Then
                Kekka = 30000        ' 特別控除となる金額  3 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9000001 And nentyoudata.honsyotoku <= 9500000) Then
                Kekka = 20000            ' 特別控除となる金額  2 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9500001 And nentyoudata.honsyotoku <= 10000000) Then
                Kekka = 10000            ' 特別控除となる金額  1 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 10000001) Then
                Kekka = 0            ' 特別控除となる金額 0 円
            End If
            '
            ' その他
            '
        Case Else
            '
            If (nentyoudata.honsyotoku <= 9000000) Then
                Kekka = 0        ' 特別控除となる金額  0 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9000001 And nentyoudata.honsyotoku <= 9500000) Then
                Kekka = 0            ' 特別控除となる金額  0 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 9500001 And nentyoudata.honsyotoku <= 10000000) Then
                Kekka = 0            ' 特別控除となる金額  0 * 10000 円
            ElseIf (nentyoudata.honsyotoku >= 10000001) Then
                Kekka = 0            ' 特別控除となる金額 0 円
            End If
            '
        End Select
        ' Spouse income picks the row and the earner's own income picks the column; spouse income
        ' at or below 380,000 or above 1,230,000 reaches Case Else and gives 0. Example: spouse
        ' income 1,000,000 with own income 9,200,000 gives 180,000.
        nentyoudata.haitokugaku = Kekka
        '
    End Sub
    '
    '
    '
    '
    Public Function Jyu_nentyoukeisan(ByVal v As Integer, ByVal f As Long) As Long
        '
        '//***********************************************************************
        '//    　処理概要: 年調所得計算
        '//    　関数形式: Function Jyu_nentyoukeisan(v As Integer, f As Long) As Long
        '//    　引数説明:
        '//              引数1 - 入力 - 計算区分
        '//              引数2 - 入力 - 金額
        '//
        '//***********************************************************************
        '
        ' local variables //////////////////////////////////////////////////////////////////////////////////////
        '
        Dim Value As Long
        ' Value is returned as is, so an unlisted v yields 0.
        Dim chui10 As Long
        '
        ' begin subroutine function ////////////////////////////////////////////////////////////////////////////
        '
        Select Case v
        ' Schedules 21 and 22 taper the deduction in three steps with integer division, then fix
        ' it at a ceiling (28,000 new-type, 35,000 old-type).
        Case 21
            chui10 = f
            Select Case chui10
            Case Is <= 12000
                Value = chui10
            Case 12001 To 32000
                Value = chui10 \ 2 + 6000
            Case 32001 To 56000
                Value = chui10 \ 4 + 14000
            Case Is >= 56001
                Value = 28000
            End Select
        Case 22
            chui10 = f
            Select Case chui10
            Case Is <= 15000
                Value = chui10
            Case 15001 To 40000
                Value = chui10 \ 2 + 7500
            Case 40001 To 70000
                Value = chui10 \ 4 + 17500
            Case Is >= 70001
                Value = 35000
            End Select
            '
        Case 3
            '
            '損保料の　控除額計算
            Value = f
            ' The assignment of f to Value above is always replaced by one of the two cases below.
            chui10 = f
            Select Case chui10
            Case Is <= 50000
                Value = chui10 \ 2
            Case Is > 50000
                Value = 25000
            End Select
            '
        Case 4
            '保険金積立の経過措置の控除額計算
            chui10 = f
            ' Long-term schedule: full amount to 5,000, then half plus 2,500, and a fixed 10,000
            ' from 15,001 upward.
            Select Case chui10
            Case Is <= 5000
                Value = chui10
            Case 5001 To 15000
                Value = chui10 \ 2 + 2500
            Case Is >= 15001
                Value = 10000
            End Select
            '
        Case 6
            '
            '   その他の所得控除額計算
            '
            Value = 0
            '
            '//////// 本人障害者 ////////////////////////////////////////////
            '
            Select Case nentyoudata.honsyougai
            ' Disability and widow codes 1 and 2 add 260,000 or 300,000; other codes add nothing.
            Case 1 : Value = Value + 260000
            Case 2 : Value = Value + 300000
            End Select
            '
            '//////// 本人寡婦 //////////////////////////////////////////////
            '
            Select Case nentyoudata.honkahu
            Case 1 : Value = Value + 260000
            Case 2 : Value = Value + 300000
            End Select
            '
            '//////// 本人勤労学生 //////////////////////////////////////////
            '
            If ((nentyoudata.honkinrou = 1) And (nentyoudata.kyukoujogo <= 650000)) Then
                Value = Value + 260000
            Else
                nentyoudata.honkinrou = 0
            End If
            '
            '//////// 配偶者・専従者障害者 //////////////////////////////////
            '
            If nentyoudata.tokutei >= 1 Then
                ' Each group is counted only when its total count is at least 1; the disability
                ' sub-counts add on top of the per-head base. Example: roujin 1 with douroujin 1
                ' adds 380,000 + 70,000 = 450,000.
                Value = Value + nentyoudata.tokutei * 450000
                Value = Value + nentyoudata.tokuitushougai * 260000
                Value = Value + nentyoudata.tokutokushougai * 300000
                Value = Value + nentyoudata.tokudoutokushougai * 230000
            End If
            '
            '//////// 扶養控除障害者 ////////////////////////////////////////
            '
            If nentyoudata.roujin >= 1 Then
                Value = Value + nentyoudata.roujin * 380000
                Value = Value + nentyoudata.douroujin * 70000
                Value = Value + nentyoudata.rouitushougai * 260000
                Value = Value + nentyoudata.routokushougai * 300000
                Value = Value + nentyoudata.roudoutokushougai * 230000
            End If
            '
            '//////// その他の控除障害者 ////////////////////////////////////
            '
            If nentyoudata.tahuyou >= 1 Then
                ' This group uses sonotahuyou for the per-head amount, not the total tahuyou that
                ' gates it.
                Value = Value + nentyoudata.sonotahuyou * 330000
                Value = Value + nentyoudata.taitushougai * 260000
                Value = Value + nentyoudata.tatokushougai * 300000
                Value = Value + nentyoudata.tadoutokushougai * 230000
            End If
            '
            '//////// 基礎控除額  //////////////////////////////////////////
            '
            nentyoudata.kisokoujyo = 430000
            Value = nentyoudata.kisokoujyo + Value
            '
            '//////// 所得控除額合計 ////////////////////////////////////////
            '
        Case 61
            ' Total deductions: other deductions, social insurance, small-enterprise mutual aid,
            ' life and non-life insurance, and both spouse amounts. Each must already be computed,
            ' which Jyu_keisan ensures by calling this last.
            Value = nentyoudata.sonotakoujo +
                    nentyoudata.kyushaho +
                    nentyoudata.sinkokushaho +
                    nentyoudata.shoukibo +
                    nentyoudata.seimeikoujo + nentyoudata.sontankikoujo + nentyoudata.sontyoukikoujo
            Value = Value + nentyoudata.haitokugaku
            Value = Value + nentyoudata.haiguugaku
            '
        End Select
        '
        Jyu_nentyoukeisan = Value
        '
    End Function
    '
End Module
