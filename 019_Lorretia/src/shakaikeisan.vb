' Computes an employee's monthly employment insurance, welfare pension and health and care
' insurance deductions from rate rows in shahodata, writing the pension and health results into
' kyuyo. Each calculation multiplies a standard amount by a per-thousand rate, halves it for the
' premiums, and passes it to hasuusyori with mode 4. The rate row and the cut-off month come from
' keisantuki, kaidata.shahoku and the month digits of shikyuhi, so these must be set before any
' routine here runs. Birth dates come from kojindata.shaseinen as a two-digit era year, month and
' day, and kojindata.shaseigen picks the era offset.
Imports Lorretia.datateigi
Imports Lorretia.kyuryou
Imports NorraNex.Csm_Conv_12

Public Module shakaikeisan
    ''' <summary>
    ''' Returns sd times the month's employment insurance rate, picked by kaidata.rituku (1 for
    ''' koyourituA, 2 for koyourituB), over 1000, e.g. sd 300000 and a rate of 6 give 1800 before
    ''' rounding; any other rituku leaves yobi at 0, so hasuusyori(0, 4) is returned.
    ''' </summary>
    Public Function koyoukeisan(ByVal sd As Decimal) As Decimal
        Dim yobi As Double
        Dim shikyu As Decimal
        Dim cnt As Integer = 0
        Dim nen As Integer
        Dim seireki As Long
        Dim tukihyo As Integer
        nen = Val(kaidata.nen)
        seireki = 2018 + Val(nen)
        tukihyo = keisantuki
        Select Case Val(kaidata.rituku)     '率区分により
            Case 1
                yobi = sd * shahodata(tukihyo).koyourituA / 1000    '雇用保険率該当月A
            Case 2
                yobi = sd * shahodata(tukihyo).koyourituB / 1000    '雇用保険率該当月B
        End Select
        shikyu = hasuusyori(yobi, 4)     '端数処理
        Return shikyu
    End Function
    '厚生年金に変更
    Public Sub kouseikeisan()
        Dim nen As Integer
        Dim shaseiseki, shaseiday, wareki As Long
        Dim gencnt As Long = 0
        Dim seireki As Long
        Dim tukihyo As Integer
        Dim yobi As Double


        nen = Val(kaidata.nen)
        seireki = 2018 + Val(nen)

        ' With shahoku 2 the rate row one month earlier is used: keisantuki 5 reads shahodata(4),
        ' while shahoku 1 reads shahodata(5).
        tukihyo = keisantuki - kaidata.shahoku + 1

        ' Half of the per-thousand rate on the standard pension amount is the employee share; it
        ' is stored now and only cleared below by the age test.
        yobi = dummyhyoujunkousei * shahodata(tukihyo).kouseiritu / 1000 / 2
        kyuyo.kousei = hasuusyori(yobi, 4)     '端数処理
        '減額月
        If kaidata.shahoku = 2 Then     '処理月が2回目給与か
            gencnt = Val(Mid(shikyuhi, 3, 2)) - 1    'とじ日より１月前
        Else
            gencnt = Val(Mid(shikyuhi, 3, 2))    'とじ月と同じ
        End If

        '厚生年金特殊処理（生年月日）
        Select Case kojindata.shaseigen
            Case 3      '厚生年金　昭和
                ' The birth date moves back one day before the age test; a day of 1 rolls back a
                ' month, and January 1 rolls back to December of the year before, e.g. shaseinen
                ' 100101 with era code 4 gives year 1997, month 12. Only year and month are
                ' compared later, so day 31 is harmless.
                shaseiday = Val(Mid(kojindata.shaseinen, 5, 2)) - 1    '誕生日の１日前
                shaseiseki = Val(Mid(kojindata.shaseinen, 3, 2))
                wareki = 1925 + Val(Mid(kojindata.shaseinen, 1, 2))
                If shaseiday = 0 Then
                    shaseiseki = shaseiseki - 1
                    shaseiday = 31
                End If
                If shaseiseki = 0 Then
                    wareki = wareki - 1
                    shaseiseki = 12
                End If
            Case 4, 5      '厚生年金　平成 令和
                shaseiday = Val(Mid(kojindata.shaseinen, 5, 2)) - 1    '誕生日の１日前
                shaseiseki = Val(Mid(kojindata.shaseinen, 3, 2))
                ' Era code 4 adds 1988 and code 5 adds 2018 to the two-digit year, the same 2018
                ' offset that turns kaidata.nen into seireki.
                wareki = If(kojindata.shaseigen = 4, 1988, 2018) + Val(Mid(kojindata.shaseinen, 1, 2))
                If shaseiday = 0 Then
                    shaseiseki = shaseiseki - 1
                    shaseiday = 31
                End If
                If shaseiseki = 0 Then
                    wareki = wareki - 1
                    shaseiseki = 12
                End If
        End Select
        ' Pension stops from the month the adjusted birth date reaches 70: in any later year, or
        ' in that year once its month is at or before gencnt. A shaseigen other than 3 to 5 leaves
        ' wareki at 0, so the premium is always zeroed.
        If wareki + 70 < seireki Then
            kyuyo.kousei = 0
        ElseIf wareki + 70 = seireki And shaseiseki <= gencnt Then
            kyuyo.kousei = 0
        End If

    End Sub
    '健康保険の計算
    Public Sub kenkoukeisan()
        Dim nen As Integer = (Val(kaidata.nen))
        Dim tukihyo As Integer
        Dim warekikaigomin As Long
        Dim jizenmin As Long
        Dim kaigomin, wareki As Long
        Dim kaigoseki As Long
        Dim yobi As Double
        Dim kaigomins As Long
        Dim genkai As Long

        Dim seireki As Long
        seireki = 2018 + Val(nen)

        ' Same rate-row and cut-off rule as the pension routine: shahoku 2 shifts both tukihyo and
        ' genkai back one month.
        tukihyo = keisantuki - kaidata.shahoku + 1

        '減額月
        If kaidata.shahoku = 2 Then    '処理月が2回目か
            genkai = Val(Mid(shikyuhi, 3, 2)) - 1    'とじ日より１月前
        Else
            genkai = Val(Mid(shikyuhi, 3, 2))    'とじ月と同じ
        End If

        Select Case kojindata.shaseigen
            Case 3      '健康保険　昭和
                ' Only a birth on the 1st moves the month back, into jizenmin and warekikaigomin;
                ' the unshifted year and month stay in wareki and kaigoseki for the age-75 test.
                wareki = 1925 + Val(Mid(kojindata.shaseinen, 1, 2))
                kaigoseki = Val(Mid(kojindata.shaseinen, 3, 2))
                kaigomin = Val(Mid(kojindata.shaseinen, 5, 2))

                jizenmin = wareki
                warekikaigomin = kaigoseki
                If kaigomin = 1 Then
                    warekikaigomin = kaigoseki - 1
                End If
                If warekikaigomin = 0 Then
                    jizenmin = wareki - 1
                    warekikaigomin = 12
                End If

            Case 4, 5      '健康保険　平成 令和
                wareki = If(kojindata.shaseigen = 4, 1988, 2018) + Val(Mid(kojindata.shaseinen, 1, 2))
                kaigoseki = Val(Mid(kojindata.shaseinen, 3, 2))
                kaigomin = Val(Mid(kojindata.shaseinen, 5, 2))

                jizenmin = wareki
                warekikaigomin = kaigoseki
                If kaigomin = 1 Then
                    warekikaigomin = kaigoseki - 1
                End If
                If warekikaigomin = 0 Then
                    jizenmin = wareki - 1
                    warekikaigomin = 12
                End If
        End Select
        ''''''''''''''''''計算部分

        yobi = dummyhyoujunkenpo * shahodata(tukihyo).kenporitu / 1000 / 2
        kyuyo.kenpo = hasuusyori(yobi, 4)     '端数処理

        ' The care premium is the rounded half of health plus care minus the rounded health half,
        ' e.g. base 300000 with rates 100 and 18 gives 17700 minus 15000, so kaigo is 2700 before
        ' hasuusyori.
        yobi = dummyhyoujunkenpo * (shahodata(tukihyo).kenporitu + shahodata(tukihyo).kaigoritu) / 1000 / 2
        kaigomins = hasuusyori(yobi, 4)     '端数処理

        kyuyo.kaigo = kaigomins - kyuyo.kenpo

        ' Care is charged from the adjusted birth month in the 40th year until genkai reaches it
        ' in the 65th year; a shaseigen outside 3 to 5 leaves every year at 0, so kaigo and kenpo
        ' both end at 0.
        If jizenmin + 40 > seireki Then
            kyuyo.kaigo = 0
        ElseIf jizenmin + 40 = seireki And warekikaigomin > genkai Then
            kyuyo.kaigo = 0
        End If

        If jizenmin + 65 < seireki Then
            kyuyo.kaigo = 0
        ElseIf jizenmin + 65 = seireki And warekikaigomin <= genkai Then
            kyuyo.kaigo = 0
        End If

        ' Health is cleared from the 75th year once genkai reaches the unadjusted birth month.
        If wareki + 75 < seireki Then
            kyuyo.kenpo = 0
        ElseIf wareki + 75 = seireki And kaigoseki <= genkai Then
            kyuyo.kenpo = 0
        End If

    End Sub
End Module
