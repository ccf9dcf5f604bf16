''' <summary>
''' Computes an amount on a bonus and the bonus pension, health and employment premiums, and writes
''' the results into the shared shouyo record. Csvshogensen takes one of four routes chosen by the
''' earlier amount zenkin: a sixfold split through Csvgensen, a difference of two Csvgensen results,
''' a fixed bracket rate when genshu is 2, or a lookup in R3shogensen.csv. Syouyo_koyoukeisan and
''' Shakaihokenkeisan take the month from characters 3–4 of shikyuhi to index shahodata.
''' Shakaihokenkeisan needs shouyo.kazei and shouyoruikei set before it runs. All premium amounts
''' are passed through Hasuusyori with mode 4.
''' </summary>
Module Shoukeisan
    Public shouyomeino As Integer
    ''' <summary>
    ''' Read by Shakaihokenkeisan, which subtracts its thousands from the 5400 ceiling, so it must
    ''' hold the right amount before that call.
    ''' </summary>
    Public shouyoruikei As Long

    ''' <summary>
    ''' Returns the amount for shokin given zenkin, fuyou and genshu, and returns as soon as a route
    ''' applies. Only the table route writes shouyo.gensenritu, so the other routes leave its
    ''' earlier value in place.
    ''' </summary>
    Public Function Csvshogensen(ByVal shokin As Decimal, ByVal zenkin As Decimal, ByVal fuyou As Integer, ByVal genshu As Integer) As Decimal
        Dim ss As Decimal
        Dim tyoumei As Long
        Dim kazei As Long
        Dim seigen As Long

        Dim rate As Double
        Dim S80 As Decimal
        Dim S90 As Decimal
        Dim Q80 As Decimal
        Dim Q90 As Decimal
        Dim R80 As Decimal
        Dim R90 As Decimal
        Dim T80 As Decimal
        Dim T90 As Decimal
        Dim U80 As Decimal
        Dim U90 As Decimal

        Dim H80 As Decimal
        Dim H90 As Decimal
        Dim I80 As Decimal
        Dim I90 As Decimal
        Dim W80 As Decimal
        Dim W90 As Decimal

        ss = 0
        rate = 0
        S80 = 0
        S90 = 0
        Q80 = 0
        Q90 = 0
        R80 = 0
        R90 = 0
        T80 = 0
        T90 = 0
        U80 = 0
        U90 = 0
        W90 = 0
        W80 = 0
        H80 = 0
        H90 = 0
        I80 = 0
        I90 = 0
        ' With no earlier amount, Csvgensen is applied to a sixth of shokin and the answer is
        ' scaled back by 6. For example, shokin 600000 looks up 100000 and multiplies the result
        ' by 6.
        If zenkin < 1 Then
            ss = Csvgensen(CLng(Int(shokin / 6)), Val(fuyou), genshu)
            ss = ss * 6

            Csvshogensen = ss
            Exit Function

        ElseIf zenkin >= 1 AndAlso zenkin * 10 < shokin Then
            ' Here zenkin is at least 1 and shokin is more than ten times zenkin, so a sixth of
            ' shokin is added on top of zenkin and only the increase is kept. For example, shokin
            ' 1200000 with zenkin 100000 gives (Csvgensen(300000) − Csvgensen(100000)) × 6. Both
            ' results are held as Long before the subtraction.
            tyoumei = Csvgensen(CLng(Int(shokin / 6) + zenkin), Val(fuyou), genshu)

            kazei = Csvgensen(zenkin, Val(fuyou), genshu)
            ss = Int(tyoumei - kazei) * 6

            Csvshogensen = ss
            Exit Function
        End If
        ' Column 2 skips the file and uses a fixed rate picked by zenkin. For example, shokin
        ' 500000 with zenkin 250000 takes 20.42 and returns 102100.
        If genshu = 2 Then
            Select Case zenkin
                Case Is < 222000
                    rate = 10.21
                Case 222000 To 292999
                    rate = 20.42
                Case 293000 To 523999
                    rate = 30.63
                Case 524000 To 1117999
                    rate = 38.798
                Case Is >= 1118000
                    rate = 45.945
            End Select
            ss = Int(shokin * rate / 100)
            Csvshogensen = ss
            Exit Function
        End If


        Dim flag As Integer
        Dim hk01 As String
        Dim a As Integer
        flag = 0


        hk01 = "R3shogensen.csv"

        ' File number 5 is fixed, so it must not already be open when this runs. Both a match and
        ' a finished loop reach FileClose(5).
        FileOpen(5, hk01, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
        Dim i As Integer


        ' Each of up to 20 records holds a rate followed by eight lower/upper bound pairs in
        ' thousands, read in the order S, Q, R, W, H, I, T, U.
        For i = 1 To 20

            Input(5, rate)
            Input(5, S80)
            Input(5, S90)
            Input(5, Q80)
            Input(5, Q90)
            Input(5, R80)
            Input(5, R90)
            Input(5, W80)
            Input(5, W90)
            Input(5, H80)
            Input(5, H90)
            Input(5, I80)
            Input(5, I90)

            Input(5, T80)
            Input(5, T90)
            Input(5, U80)
            Input(5, U90)

            ' fuyou picks the pair: 0 S, 1 Q, 2 R, 3 W, 4 H, 5 I, 6 T, 7 U. Any value outside 0 to
            ' 7 never matches, so the result is 0.
            Select Case fuyou                               '扶養親族数によるフラグ
                Case 0
                    ' A band includes its lower bound and excludes its upper, both times 1000, and
                    ' record 19 checks only the lower bound. With S80 = 200 and S90 = 300, zenkin
                    ' 250000 matches and 300000 does not, and the first matching record wins.
                    If (zenkin >= S80 * 1000 And zenkin < S90 * 1000) Or (zenkin >= S80 * 1000 And i = 19) Then
                        flag = 1
                        GoTo kei01
                    End If
                Case 1
                    If (zenkin >= Q80 * 1000 And zenkin < Q90 * 1000) Or (zenkin >= Q80 * 1000 And i = 19) Then
                        flag = 1
                        GoTo kei01
                    End If
                Case 2
                    If (zenkin >= R80 * 1000 And zenkin < R90 * 1000) Or (zenkin >= R80 * 1000 And i = 19) Then
                        flag = 1
                        GoTo kei01
                    End If
                Case 3
                    If (zenkin >= W80 * 1000 And zenkin < W90 * 1000) Or (zenkin >= W80 * 1000 And i = 19) Then
                        flag = 1
                        GoTo kei01
                    End If
                Case 4

                    If (zenkin >= H80 * 1000 And zenkin < H90 * 1000) Or (zenkin >= H80 * 1000 And i = 19) Then
                        flag = 1
                        GoTo kei01
                    End If
                Case 5
                    If (zenkin >= I80 * 1000 And zenkin < I90 * 1000) Or (zenkin >= I80 * 1000 And i = 19) Then
                        flag = 1
                        GoTo kei01
                    End If
                Case 6
                    If (zenkin >= T80 * 1000 And zenkin < T90 * 1000) Or (zenkin >= T80 * 1000 And i = 19) Then
                        flag = 1
                        GoTo kei01
                    End If
                Case 7
                    If (zenkin >= U80 * 1000 And zenkin < U90 * 1000) Or (zenkin >= U80 * 1000 And i = 19) Then
                        flag = 1
                        GoTo kei01
                    End If
            End Select


        Next

kei01:
        FileClose(5)
        ' The rate is stored times 1000 and the product is divided by 100000, which equals
        ' Int(shokin * rate / 100). For example, rate 4.084 with shokin 300000 gives 12252. No
        ' match leaves both the result and gensenritu at 0.
        If flag = 1 Then
            shouyo.gensenritu = rate * 1000
            ss = Int((shokin * shouyo.gensenritu) / 100000)
        Else
            ss = 0
            shouyo.gensenritu = 0
        End If
        Dim aaa As String
        Csvshogensen = ss
    End Function
    ''' <summary>
    ''' Rates are per 1000: sd 300000 at a rate of 3 gives 900 before Hasuusyori. rituku 1 selects
    ''' koyourituA and any other value selects koyourituB.
    ''' </summary>
    Public Function Syouyo_koyoukeisan(ByVal sd As Decimal) As Decimal

        Dim sikibetu As Integer
        Dim a As String

        Dim Hyoujunhoushu As Double     ' 05/09/12 標準報酬月額の端数処理変更対応
        Dim nenrei As Long
        Dim genen As Integer
        Dim keisantuki As Integer
        Dim kijunbihosyu As Long
        Dim rituku As Double
        Dim Nen As Integer

        Nen = Val(kaidata.nen)
        kijunbihosyu = 2018 + Val(Nen)

        keisantuki = Val(Mid(shikyuhi, 3, 2))

        rituku = Val(kaidata.rituku)
        If rituku = 1 Then
            'A 1ヶ月の保険料率
            Hyoujunhoushu = sd * shahodata(keisantuki).koyourituA / 1000
        Else
            'B　2ヶ月の保険料率
            Hyoujunhoushu = sd * shahodata(keisantuki).koyourituB / 1000
        End If
        Syouyo_koyoukeisan = Hasuusyori(Hyoujunhoushu, 4) '05/09/28 雇用保険料保険料端数処理
    End Function
    ''' <summary>
    ''' Sets shouyo.kousei and shouyo.kenpo. The bases are in thousands, so the rates are applied
    ''' without the division by 1000 used in Kouseikeisan and Kenkoukeisan.
    ''' </summary>
    Public Sub Shakaihokenkeisan()
        Dim sousa As Long
        Dim kk As Long          '庚子
        Dim seinen As Long      '成年
        Dim zaiseki As Long     '在籍年数
        Dim kaisi As Long       '開始

        Dim sikibetu As Integer 'データ定義用の利率テーブルの番号
        Dim genen As Long

        Dim keisantuki As Integer
        Dim kijunbihosyu As Long
        Dim sikakuval As Long
        Dim rituku As Double
        Dim lRegist As Long
        Dim nenrei As Long
        Dim Nen As Long
        Dim answer As Decimal

        Dim hkeikaku As Boolean
        Dim kkaikaku As Boolean
        Dim koyoujonden As Boolean
        Dim gikkoudenkou As Boolean
        Dim denkind As Boolean

        Dim kk2 As Long
        Dim seinen2 As Long
        Dim sousa2 As Long


        Dim Hyoujunhoushu As Double  ' 05/09/12 標準報酬月額の端数処理変更対応
        Dim Hyoujunhoushu2 As Long   ' 05/09/14
        Dim shokazei As Long         '05/09/22 掛け算してからかけるように変更
        Dim ryoufuzaikazei As Long
        Dim koyou As Decimal
        Dim zzzz As Decimal

        Dim guard As Long
        Dim indexsd As Integer
        Dim kinou As Boolean
        Dim indexs As Integer
        Dim BufferS As String

        seinen = 0
        zaiseki = 0

        keisantuki = 0
        nenrei = 0

        ' Integer division drops the part below 1000, so kazei 2345678 gives 2345.
        shokazei = Int(shouyo.kazei \ 1000)     ' 05/09/14 円単位から千円単位へ 05/09/22修正

        Dim syokazeijougen As Long      ' 05/11/02 課税抑制対応
        Dim ryoufuzaikazeijougen As Long


        ' The pension base is capped at 1500. The health base is capped at 5400 less the thousands
        ' in shouyoruikei, and never goes below 0. For example, shokazei 2345 with shouyoruikei
        ' 4000000 gives 1500 and 1400.
        If shokazei > 1500 Then syokazeijougen = 1500 Else syokazeijougen = shokazei
        If shokazei <= 5400 - Int(shouyoruikei \ 1000) Then
            ryoufuzaikazeijougen = shokazei
        Else
            ryoufuzaikazeijougen = 5400 - Int(shouyoruikei \ 1000)
            If ryoufuzaikazeijougen <= 0 Then ryoufuzaikazeijougen = 0
        End If
    
        '賞与額から厚生年金保険料計算
        Hyoujunhoushu = syokazeijougen * shahodata(Val(Mid(shikyuhi, 3, 2))).kouseiritu / 2 ' 05/09/12 標準報酬月額の端数処理変更対応
        shouyo.kousei = Hasuusyori(Hyoujunhoushu, 4)

        '以下、厚生年金保険料の判定処理
        kijunbihosyu = 2018 + Val(kaidata.nen)                      '算定年
        ' zaiseki here is the month from shikyuhi, which the age tests compare against the birth
        ' month.
        zaiseki = Val(Mid(shikyuhi, 3, 2))

        ' Codes 3, 4 and 5 (昭和, 平成, 令和) are read here. Any other code leaves kk and kaisi at 0,
        ' so the tests below zero both the pension and the health premium.
        If kojindata.shaseigen = 3 Or kojindata.shaseigen = 4 Or kojindata.shaseigen = 5 Then                    '取得年月判定 03/05/13
            ' shaseinen holds year, month and day in two digits each. A day of 1 moves the month
            ' back by one, and month 0 wraps to December of the year before, so code 4 with 300101
            ' gives kaisi 2017 and genen 12.
            kk = 1925 + Val(Mid(kojindata.shaseinen, 1, 2))
            If kojindata.shaseigen = 4 Then kk = 1988 + Val(Mid(kojindata.shaseinen, 1, 2))
            If kojindata.shaseigen = 5 Then kk = 2018 + Val(Mid(kojindata.shaseinen, 1, 2))
            seinen = Val(Mid(kojindata.shaseinen, 3, 2))
            sousa = Val(Mid(kojindata.shaseinen, 5, 2))
            kaisi = kk
            genen = seinen
            If sousa = 1 Then
                genen = seinen - 1                                  '誕生月が1日生まれの場合その前月から考慮 05/09/03
            End If

            If genen = 0 Then
                kaisi = kk - 1
                genen = 12                                             '04/01/27
            End If
        End If

        ' The pension is zeroed once kaisi + 70 is before the base year, or equals it with genen
        ' at or before the month. For example, kaisi 1953 with nen 5 (base 2023), genen 6 and
        ' month 7 zeroes it.
        If kaisi + 70 < kijunbihosyu Then       '健康保険法から介護保険法の適用期間が条件文の
            shouyo.kousei = 0                   '逆に設定されていたため訂正 04/03/08
        ElseIf kaisi + 70 = kijunbihosyu And genen <= zaiseki Then
            shouyo.kousei = 0
        End If

        '以下、社会保険料
        Hyoujunhoushu = ryoufuzaikazeijougen * shahodata(Val(Mid(shikyuhi, 3, 2))).kenporitu / 2     ' 05/09/14
        Hyoujunhoushu2 = Hasuusyori(Hyoujunhoushu, 4)
        Dim syoukenpo As Long                               ' 05/09/14
        syoukenpo = Hyoujunhoushu2

        Hyoujunhoushu = ryoufuzaikazeijougen * (shahodata(Val(Mid(shikyuhi, 3, 2))).kenporitu + shahodata(Val(Mid(shikyuhi, 3, 2))).kaigoritu) / 2 ' 05/09/14
        Hyoujunhoushu2 = Hasuusyori(Hyoujunhoushu, 4)
        Dim Hyoujunhoushu3 As Long                          ' 05/09/14
        Hyoujunhoushu3 = Hasuusyori(Hyoujunhoushu, 4)   '05/09/28 保険料端数処理


        Dim ssstest As Long

        shouyo.kenpo = Hyoujunhoushu3 ' 05/09/14

        ssstest = Hyoujunhoushu3 - syoukenpo


        ' Outside the span from the month that reaches kaisi + 40 to the month that reaches kaisi
        ' + 65, the combined figure is replaced by the health-only one. Because genen is shifted,
        ' a birth on the 1st reaches each age one month earlier.
        If kaisi + 40 > kijunbihosyu Then        '介護 40歳以上65歳以下
            shouyo.kenpo = syoukenpo ' 05/09/14
        ElseIf kaisi + 40 = kijunbihosyu And genen > zaiseki Then
            shouyo.kenpo = syoukenpo ' 05/09/14
        End If

        If kaisi + 65 < kijunbihosyu Then
            shouyo.kenpo = syoukenpo ' 05/09/14
        ElseIf kaisi + 65 = kijunbihosyu And genen <= zaiseki Then
            shouyo.kenpo = syoukenpo ' 05/09/14
        End If

        '健康保険　75歳以上（被保険者は喪失）　2004/01/27
        If kk + 75 < kijunbihosyu Then
            ' The 75 cut-off uses kk and seinen, which are not shifted for a birth on the 1st, and
            ' zeroes the whole amount.
            shouyo.kenpo = 0
        ElseIf kk + 75 = kijunbihosyu And seinen <= zaiseki Then
            shouyo.kenpo = 0
        End If

    End Sub
End Module
