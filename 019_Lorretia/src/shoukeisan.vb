' Computes bonus deductions: withholding tax judged by the previous month's pay, employment
' insurance, and the pension, health and care premiums written into shouyo. Rate rows in shahodata
' are picked by the month digits of shikyuhi, and birth dates come from kojindata with the same
' era offsets and one-day shift as the monthly routines. The health base is capped by the running
' bonus total in shouyoruikei. The withholding tax comes from kyuryou.csvgensen on a sixth of the
' bonus, from a fixed bracket rate, or from a rate row read out of R3shogensen.csv.
Imports Lorretia.datateigi
Imports Lorretia.kyuryou

Public Module shoukeisan
    '***************************
    Public shouyomeino As Integer   ' 納入数
    ''' <summary>
    ''' Amount already counted toward the yearly health base cap; shakaihokenkeisan divides it by
    ''' 1000 and takes it from 5400, so it must be set before that call.
    ''' </summary>
    Public shouyoruikei As Long
    ' 源泉所得税（さんてい表）　
    Public Function csvshogensen(ByVal shokin As Decimal, ByVal zenkin As Decimal, ByVal fuyou As Integer, ByVal genshu As Integer) As Decimal
        Dim ctr As Integer              ' カウント変数
        Dim gensenCSVfile As String     ' CSVファイル名
        Dim cnt As Integer
        Dim ritu As Double
        Dim kagaku1, kagaku2, kagaku3, kagaku4, kagaku5, kagaku6, kagaku7, kagaku8 As Decimal
        Dim kagaku9, kagaku10, kagaku11, kagaku12, kagaku13, kagaku14, kagaku15, kagaku16 As Decimal
        Dim kingaku1 As Long
        Dim kagakubai1, kagakubai2 As Long
        Dim zeigaku As Decimal
        zeigaku = 0
        ritu = 0
        kagaku1 = 0
        kagaku9 = 0
        kagaku2 = 0
        kagaku10 = 0
        kagaku3 = 0
        kagaku11 = 0
        kagaku4 = 0
        kagaku12 = 0
        kagaku5 = 0
        kagaku13 = 0
        kagaku6 = 0
        kagaku14 = 0
        kagaku7 = 0
        kagaku15 = 0
        kagaku8 = 0
        kagaku16 = 0
        If zenkin < 1 Then
            ' With zenkin below 1 a sixth of the bonus is taxed as one month's pay and the tax is
            ' multiplied by 6, e.g. shokin 600000 taxes 100000 and returns six times that.
            kingaku1 = Int(shokin / 6)       '６で割る
            zeigaku = kyuryou.csvgensen(kingaku1, Val(fuyou), genshu)
            zeigaku = zeigaku * 6
            Return zeigaku
        ElseIf zenkin >= 1 AndAlso zenkin * 10 < shokin Then
            ' Here the tax is the monthly tax on zenkin plus a sixth of the bonus, minus the
            ' monthly tax on zenkin alone, times 6; e.g. zenkin 100000 and shokin 1200000 compare
            ' the tax on 300000 with the tax on 100000. Both taxes are held in Long before
            ' subtracting.
            kingaku1 = Int(shokin / 6) + zenkin       '６で割る　＋前金
            kagakubai1 = kyuryou.csvgensen(kingaku1, Val(fuyou), genshu)
            kagakubai2 = kyuryou.csvgensen(zenkin, Val(fuyou), genshu)
            zeigaku = Int(kagakubai1 - kagakubai2) * 6
            Return zeigaku
        End If
        '****************************************
        If genshu = 2 Then
            If zenkin < 222000 Then
                ritu = (10.21)
            ElseIf zenkin >= 222000 AndAlso zenkin <= 292999 Then
                ritu = (20.42)
            ElseIf zenkin >= 293000 AndAlso zenkin <= 523999 Then
                ritu = (30.63)
            ElseIf zenkin >= 524000 AndAlso zenkin <= 1117999 Then
                ritu = (38.798)
            ElseIf zenkin >= 1118000 Then
                ritu = (45.945)
            End If
            zeigaku = Int(shokin * ritu / 100)
            Return zeigaku
        End If
        '年度別ファイル読み込み
        cnt = 0     '初期化
        '気合のファイル選択
        gensenCSVfile = "R3shogensen.csv"    '列は２０行
        ' The file is opened by relative name, so it is looked for in the current working
        ' directory, and a missing file raises an error out of this function; file number 5 is
        ' closed at getout whether or not a row matched.
        FileOpen(5, gensenCSVfile, OpenMode.Input)
        '気合の入力
        For ctr = 1 To 20
            ' Each of the 20 rows holds a rate, then eight pairs of amounts in thousands of yen,
            ' the lower bound for 0 to 7 dependents followed by its upper bound, read in that
            ' order into kagaku1..8 and kagaku9..16.
            Input(5, ritu)
            Input(5, kagaku1)
            Input(5, kagaku9)
            Input(5, kagaku2)
            Input(5, kagaku10)
            Input(5, kagaku3)
            Input(5, kagaku11)
            Input(5, kagaku4)
            Input(5, kagaku12)
            Input(5, kagaku5)
            Input(5, kagaku13)
            Input(5, kagaku6)
            Input(5, kagaku14)
            Input(5, kagaku7)
            Input(5, kagaku15)
            Input(5, kagaku8)
            Input(5, kagaku16)
            Select Case fuyou
                Case 0
                    ' And binds tighter than Or, so a row matches when zenkin is at least
                    ' lower*1000 and below upper*1000, or, on the 20th row, at least its lower
                    ' bound, which leaves the last row open-ended; a fuyou outside 0 to 7 never
                    ' matches.
                    If zenkin >= kagaku1 * 1000 And zenkin < kagaku9 * 1000 Or zenkin >= kagaku1 * 1000 And ctr = 20 Then
                        cnt = 1
                        GoTo getout    'ループから抜ける
                    End If
                Case 1
                    If zenkin >= kagaku2 * 1000 And zenkin < kagaku10 * 1000 Or zenkin >= kagaku2 * 1000 And ctr = 20 Then
                        cnt = 1
                        GoTo getout    'ループから抜ける
                    End If
                Case 2
                    If zenkin >= kagaku3 * 1000 And zenkin < kagaku11 * 1000 Or zenkin >= kagaku3 * 1000 And ctr = 20 Then
                        cnt = 1
                        GoTo getout    'ループから抜ける
                    End If
                Case 3
                    If zenkin >= kagaku4 * 1000 And zenkin < kagaku12 * 1000 Or zenkin >= kagaku4 * 1000 And ctr = 20 Then
                        cnt = 1
                        GoTo getout    'ループから抜ける
                    End If
                Case 4
                    If zenkin >= kagaku5 * 1000 And zenkin < kagaku13 * 1000 Or zenkin >= kagaku5 * 1000 And ctr = 20 Then
                        cnt = 1
                        GoTo getout    'ループから抜ける
                    End If
                Case 5
                    If zenkin >= kagaku6 * 1000 And zenkin < kagaku14 * 1000 Or zenkin >= kagaku6 * 1000 And ctr = 20 Then
                        cnt = 1
                        GoTo getout    'ループから抜ける
                    End If
                Case 6
                    If zenkin >= kagaku7 * 1000 And zenkin < kagaku15 * 1000 Or zenkin >= kagaku7 * 1000 And ctr = 20 Then
                        cnt = 1
                        GoTo getout    'ループから抜ける
                    End If
                Case 7
                    If zenkin >= kagaku8 * 1000 And zenkin < kagaku16 * 1000 Or zenkin >= kagaku8 * 1000 And ctr = 20 Then
                        cnt = 1
                        GoTo getout    'ループから抜ける
                    End If
            End Select
        Next
getout:
        FileClose(5)
        '２０行のエリアから金額が该当しているか？（ＯK）
        If cnt = 1 Then
            ' The rate is scaled up by 1000 and divided back by 100000, e.g. ritu 4.084 stores
            ' 4084, and shokin 500000 gives a tax of 20420.
            shouyo.gensenritu = ritu * 1000
            zeigaku = Int(shokin * shouyo.gensenritu / 100000)    '*比率の計算
        Else
            zeigaku = 0    '該当なし
            shouyo.gensenritu = 0   '率がないので
        End If
        Return zeigaku
    End Function

    ''' <summary>
    ''' Works like koyoukeisan, except that the rate row is the pay month from shikyuhi, not
    ''' keisantuki, and any rituku other than 1 uses koyourituB.
    ''' </summary>
    Public Function syouyo_koyoukeisan(ByVal sd As Decimal) As Decimal
        Dim yobi As Double
        Dim shikyu As Decimal
        Dim cnt As Integer = 0
        Dim nen As Integer
        Dim seireki As Long
        Dim tukihyo As Integer
        nen = Val(kaidata.nen)
        seireki = 2018 + Val(nen)
        tukihyo = Val(Mid(shikyuhi, 3, 2))    '支給対象月
        If Val(kaidata.rituku) = 1 Then     '率区分により
            yobi = sd * shahodata(tukihyo).koyourituA / 1000    '雇用保険率該当月A
        Else
            yobi = sd * shahodata(tukihyo).koyourituB / 1000    '雇用保険率該当月B
        End If
        shikyu = hasuusyori(yobi, 4)     '端数処理
        Return shikyu
    End Function

    ''' <summary>
    ''' Fills shouyo.kousei and shouyo.kenpo from shouyo.kazei, working in thousands of yen;
    ''' shouyo.kenpo holds health plus care, or health alone outside the care age band.
    ''' </summary>
    Public Sub shakaihokenkeisan()
        Dim kinsaku1, kinsaku4 As Long
        Dim gakusyu03, gakusyu, gakusyuuraizen As Long
        Dim kenpoyobi, kaigoyobi As Long
        Dim yobi As Double
        Dim kinsaku1w, kinsaku4w, gakusyuw As Long

        '２４０万未満の社会保険
        '総支給金額 - (支払い％ * 総支給金額)
        ' * 保険率
        '１０００円以上省く
        gakusyu03 = Int(shouyo.kazei \ 1000)     'Int(総支給 / 1000)
        ' The pension base is capped at 1500 thousand for each bonus.
        If gakusyu03 > 1500 Then
            kinsaku4 = 1500         '上限
        Else
            kinsaku4 = gakusyu03
        End If
        '源泉所得　社会保険対象
        If gakusyu03 <= 5400 - Int(shouyoruikei \ 1000) Then
            kinsaku1 = gakusyu03
        Else
            kinsaku1 = 5400 - Int(shouyoruikei \ 1000)
            If kinsaku1 <= 0 Then
                kinsaku1 = 0
            End If
        End If
        ' A base in thousands times a per-thousand rate gives yen directly, halved for the
        ' employee share, e.g. 1000 times a rate of 183, over 2, is 91500.
        yobi = kinsaku4 * shahodata(Val(Mid(shikyuhi, 3, 2))).kouseiritu / 2
        shouyo.kousei = hasuusyori(yobi, 4)     '端数処理
        '社会保険　支給月から逆算する
        Dim seireki, tukihyo As Long
        seireki = 2018 + Val(kaidata.nen)
        tukihyo = Val(Mid(shikyuhi, 3, 2))
        '単純に社会支給支給月のみによる
        '特殊処理（生年月日により）
        If kojindata.shaseigen = 3 Or kojindata.shaseigen = 4 Or kojindata.shaseigen = 5 Then      '厚生年金 昭和 平成 令和

            kenpoyobi = 1925 + Val(Mid(kojindata.shaseinen, 1, 2))
            If kojindata.shaseigen = 4 Then kenpoyobi = 1988 + Val(Mid(kojindata.shaseinen, 1, 2))
            If kojindata.shaseigen = 5 Then kenpoyobi = 2018 + Val(Mid(kojindata.shaseinen, 1, 2))
            kaigoyobi = Val(Mid(kojindata.shaseinen, 3, 2))
            ' gakusyuuraizen holds the birth day here and is reused below for the rounded health
            ' plus care amount.
            gakusyuuraizen = Val(Mid(kojindata.shaseinen, 5, 2))

            kinsaku1w = kenpoyobi
            kinsaku4w = kaigoyobi
            If gakusyuuraizen = 1 Then
                kinsaku4w = kaigoyobi - 1
            End If
            If kinsaku4w = 0 Then
                kinsaku1w = kenpoyobi - 1
                kinsaku4w = 12
            End If

        End If
        ' The month of the 70th year is compared with the pay month tukihyo as it stands, with no
        ' one-month shift for a second payment.
        If kinsaku1w + 70 < seireki Then
            shouyo.kousei = 0
        ElseIf kinsaku1w + 70 = seireki And kinsaku4w <= tukihyo Then
            shouyo.kousei = 0
        End If

        '健康保険
        yobi = kinsaku1 * shahodata(Val(Mid(shikyuhi, 3, 2))).kenporitu / 2
        gakusyuw = hasuusyori(yobi, 4)     '端数処理
        ' The combined half, rounded, becomes shouyo.kenpo through gakusyuuraizen, and gakusyu03
        ' is reused for the care difference.
        yobi = kinsaku1 * (shahodata(Val(Mid(shikyuhi, 3, 2))).kenporitu + shahodata(Val(Mid(shikyuhi, 3, 2))).kaigoritu) / 2
        gakusyu = hasuusyori(yobi, 4)     '端数処理
        gakusyuuraizen = hasuusyori(yobi, 4)     '端数処理
        shouyo.kenpo = gakusyuuraizen
        gakusyu03 = gakusyuuraizen - gakusyuw    '介護の差額

        '''''''健康保険の内容　ここまで
        '社会保険　支給月から逆算する
        If kinsaku1w + 40 > seireki Then
            shouyo.kenpo = gakusyuw
        ElseIf kinsaku1w + 40 = seireki And kinsaku4w > tukihyo Then
            shouyo.kenpo = gakusyuw
        End If
        If kinsaku1w + 65 < seireki Then
            shouyo.kenpo = gakusyuw
        ElseIf kinsaku1w + 65 = seireki And kinsaku4w <= tukihyo Then
            shouyo.kenpo = gakusyuw
        End If
        ' From the 75th year, once the pay month reaches the unadjusted birth month kaigoyobi,
        ' health is cleared entirely.
        If kenpoyobi + 75 < seireki Then
            shouyo.kenpo = 0
        ElseIf kenpoyobi + 75 = seireki And kaigoyobi <= tukihyo Then
            shouyo.kenpo = 0
        End If

    End Sub
End Module
