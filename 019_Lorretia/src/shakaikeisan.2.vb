''' <summary>
''' Computes the monthly premiums into the shared kyuyo record. Koyoukeisan returns the employment
''' premium, Kouseikeisan sets kyuyo.kousei, and Kenkoukeisan sets kyuyo.kenpo and kyuyo.kaigo. Both
''' subs index shahodata with datateigi.keisantuki − kaidata.shahoku + 1 and take half of a per-1000
''' rate applied to dummyhyoujunkousei or dummyhyoujunkenpo. They round through Hasuusyori with mode
''' 4, then zero amounts by age from shaseinen against the year 2018 + kaidata.nen.
''' </summary>
Module Shakaikeisan
    ''' <summary>
    ''' The month comes from datateigi.keisantuki, and rituku must be exactly 1 or 2. Any other
    ''' value leaves Hyoujunhoushu at 0, and that 0 is what Hasuusyori receives.
    ''' </summary>
    Public Function Koyoukeisan(ByVal sd As Decimal) As Decimal

        Dim sikibetu As Integer
        Dim a As String

        Dim Hyoujunhoushu As Double     ' 05/09/12 標準報酬月額の端数処理変更対応
        Dim nenrei As Long
        Dim genen As Integer
        Dim keisantuki As Integer
        Dim kijunbihosyu As Long
        Dim rituku As Double
        Dim Nen As Integer

        nenrei = 0
        genen = 0

        Nen = Val(kaidata.nen)
        kijunbihosyu = 2018 + Val(Nen)
        keisantuki = datateigi.keisantuki

        rituku = Val(kaidata.rituku)
        If rituku = 1 Then
            'A 1ヶ月の保険料率
            Hyoujunhoushu = sd * shahodata(keisantuki).koyourituA / 1000
        ElseIf rituku = 2 Then
            'B　2ヶ月の保険料率
            Hyoujunhoushu = sd * shahodata(keisantuki).koyourituB / 1000
        End If

        Koyoukeisan = Hasuusyori(Hyoujunhoushu, 4) '05/09/28 雇用保険料の保険料端数処理

    End Function
    Public Sub Kouseikeisan()
        Dim kk As Long          '庚子
        Dim seinen As Long      '成年
        Dim zaiseki As Long     '在籍年数
        Dim kaisi As Long       '開始
        Dim sikibetu As Integer 'データ定義用の利率テーブルの番号

        Dim keisantuki As Integer   '算定作成年月判定　
        Dim genen As Long
        Dim Nen As Integer
        Dim kijunbihosyu As Long

        Dim denkind As Boolean
        Dim Hyoujunhoushu As Double  ' 05/09/12 標準報酬月額の端数処理変更対応

        seinen = 0
        zaiseki = 0
        Nen = Val(kaidata.nen)

        kijunbihosyu = 2018 + Val(Nen)
        ' keisantuki 9 uses table entry 8 when shahoku is 2 and entry 9 when shahoku is 1.
        sikibetu = datateigi.keisantuki - kaidata.shahoku + 1         'データ定義用の利率テーブルの番号

        ' For example, a base of 300000 at a rate of 183 gives 27450 before Hasuusyori.
        Hyoujunhoushu = dummyhyoujunkousei * shahodata(sikibetu).kouseiritu / 1000 / 2       ' 05/09/12 標準報酬月額の端数処理変更対応

        kyuyo.kousei = Hasuusyori(Hyoujunhoushu, 4)

        ' With shahoku 2, the month compared in the age test is one less, shifted by the same
        ' amount as the table index.
        If kaidata.shahoku = 2 Then
            zaiseki = Val(Mid(shikyuhi, 3, 2)) - 1      '54年3月期末の在籍期間
        Else : zaiseki = Val(Mid(shikyuhi, 3, 2))
        End If


        ' shaseinen holds a two-digit year, a month and a day. Code 3 adds 1925 to the year, code
        ' 4 adds 1988 and code 5 adds 2018. Any other code leaves kk at 0, so the age test below
        ' zeroes the premium.
        Select Case datateigi.kojindata.shaseigen


            Case 3
                kk = 1925 + Val(Mid(kojindata.shaseinen, 1, 2))
                ' genen holds the day less 1, and only its zero case is used. seinen is the month
                ' that the age test compares.
                genen = Val(Mid(kojindata.shaseinen, 5, 2)) - 1
                seinen = Val(Mid(kojindata.shaseinen, 3, 2))
                ' Someone born on the 1st counts from the previous month, and January wraps back
                ' to December: 050101 under code 5 gives 2022, month 12.
                If (genen = 0) Then seinen = seinen - 1
                If seinen = 0 Then
                    kk = kk - 1
                    seinen = 12
                End If


            Case 4, 5
                kk = If(kojindata.shaseigen = 4, 1988, 2018) + Val(Mid(kojindata.shaseinen, 1, 2))
                genen = Val(Mid(kojindata.shaseinen, 5, 2)) - 1
                seinen = Val(Mid(kojindata.shaseinen, 3, 2))
                If (genen = 0) Then seinen = seinen - 1
                If seinen = 0 Then
                    kk = kk - 1
                    seinen = 12
                End If


        End Select


        ' kousei is zeroed when kk + 70 is before the base year, or in that same year once seinen
        ' is at or before zaiseki. For example, kk 1953 with nen 5 (2023), seinen 4 and zaiseki 4
        ' zeroes it.
        If kk + 70 < kijunbihosyu Then
            kyuyo.kousei = 0
        ElseIf kk + 70 = kijunbihosyu And seinen <= zaiseki Then
            kyuyo.kousei = 0
        End If

    End Sub
    ''' <summary>
    ''' The shift for a birth on the 1st goes into kaisi and genen. seinen keeps the raw month for
    ''' the 75 test.
    ''' </summary>
    Public Sub Kenkoukeisan()
        Dim sousa As Long
        Dim kk As Long          '庚子
        Dim seinen As Long      '成年
        Dim zaiseki As Long     '在籍年数
        Dim kaisi As Long       '開始

        Dim genen As Long
        Dim kaigo As Long     '介護度
        Dim keisantuki As Integer   '算定作成年月判定　
        Dim sikibetu As Integer     'データ定義用の利率テーブルの番号
        Dim denkind As Boolean
        Dim Nen As Integer
        Dim kijunbihosyu As Long

        Dim Hyoujunhoushu As Double  ' 05/09/12 標準報酬月額の端数処理変更対応
        Dim Hyoujunhoushu2 As Long   ' 05/09/14

        seinen = 0
        zaiseki = 0


        Nen = Val(kaidata.nen)

        kijunbihosyu = 2018 + Val(Nen)
        keisantuki = datateigi.keisantuki
        sikibetu = keisantuki - kaidata.shahoku + 1           'データ定義用の利率テーブルの番号

        '当月の標準報酬月額から健康保険料計算
        If kaidata.shahoku = 2 Then
            zaiseki = Val(Mid(shikyuhi, 3, 2)) - 1      '54年3月期末の在籍期間
        Else : zaiseki = Val(Mid(shikyuhi, 3, 2))
        End If


        ' Any code other than 3 to 5 leaves kk and kaisi at 0, so the tests below zero
        ' nursing-care and health.
        Select Case datateigi.kojindata.shaseigen

            Case 3
                kk = 1925 + Val(Mid(datateigi.kojindata.shaseinen, 1, 2))
                seinen = Val(Mid(datateigi.kojindata.shaseinen, 3, 2))
                sousa = Val(Mid(datateigi.kojindata.shaseinen, 5, 2))
                kaisi = kk
                genen = seinen
                If sousa = 1 Then
                    genen = seinen - 1                  '誕生月が1日生まれの場合その前月から考慮
                End If

                If genen = 0 Then
                    kaisi = kk - 1
                    genen = 12
                End If

            Case 4, 5
                kk = If(datateigi.kojindata.shaseigen = 4, 1988, 2018) + Val(Mid(datateigi.kojindata.shaseinen, 1, 2))
                seinen = Val(Mid(datateigi.kojindata.shaseinen, 3, 2))
                sousa = Val(Mid(datateigi.kojindata.shaseinen, 5, 2))
                kaisi = kk
                genen = seinen
                If sousa = 1 Then
                    genen = seinen - 1                  '誕生月が1日生まれの場合その前月から考慮
                End If

                If genen = 0 Then
                    kaisi = kk - 1
                    genen = 12
                End If

        End Select

        Hyoujunhoushu = dummyhyoujunkenpo * shahodata(sikibetu).kenporitu / 1000 / 2            ' 05/09/14
        kyuyo.kenpo = Hasuusyori(Hyoujunhoushu, 4)

        ' kaigo is the rounded combined amount minus the rounded health-only amount. For example,
        ' a base of 300000 with kenporitu 100 and kaigoritu 18 gives 15000 and 17700 before
        ' rounding, a difference of 2700.
        Hyoujunhoushu = dummyhyoujunkenpo * (shahodata(sikibetu).kenporitu + shahodata(sikibetu).kaigoritu) / 1000 / 2 ' 05/09/28
        Hyoujunhoushu2 = Hasuusyori(Hyoujunhoushu, 4)
        kyuyo.kaigo = Hyoujunhoushu2 - kyuyo.kenpo

        ' kaigo is kept only from the month that reaches kaisi + 40 until the month that reaches
        ' kaisi + 65, judged by genen against zaiseki.
        If kaisi + 40 > kijunbihosyu Then        '介護 40歳以上65歳以下
            kyuyo.kaigo = 0
        ElseIf kaisi + 40 = kijunbihosyu And genen > zaiseki Then
            kyuyo.kaigo = 0
        End If

        If kaisi + 65 < kijunbihosyu Then
            kyuyo.kaigo = 0
        ElseIf kaisi + 65 = kijunbihosyu And genen <= zaiseki Then
            kyuyo.kaigo = 0
        End If

        '健康保険　75歳以上（被保険者は喪失）

        If kk + 75 < kijunbihosyu Then
            ' Reaching kk + 75 zeroes kenpo. kaigo is already 0 by then, since kaisi is never
            ' later than kk and so the 65 test has already applied.
            kyuyo.kenpo = 0

        ElseIf kk + 75 = kijunbihosyu And seinen <= zaiseki Then
            kyuyo.kenpo = 0

        End If

    End Sub

End Module
