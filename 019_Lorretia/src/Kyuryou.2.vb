''' <summary>
''' Computes three kinds of amount: a multi-month total capped by one of eight monthly limits, an
''' amount due on a salary figure for a given dependent count, and whole-number rounding of a Double
''' in several modes. Csvgensen first tries fixed formula bands and passes each formula result to
''' Hasuusyori with mode 2 to drop the fraction. When no band claims the amount, it reads the same
''' answer from rows of R3kyugensen.csv. The functions share no module state. Csvgensen does hold
''' file number 11 open while it scans the file and closes it before returning.
''' </summary>
Module Kyuryou

    ''' <summary>
    ''' Returns the whole total when its per-month share is within the limit for code tuukinku 1 to
    ''' 8, otherwise that limit times the months. Any other code, a total below 1 or months below 1
    ''' gives 0.
    ''' </summary>
    Function Tuukinkeisan(ByVal tuukinku As Integer, ByVal tuukingaku As Decimal, ByVal tuukintuki As Integer) As Decimal
        ' Stays 0 and is returned as is when the guard below fails or the code has no case.
        Dim ans1 As Decimal = 0

        ' Requiring tuukintuki of at least 1 keeps the integer divisions below from dividing by
        ' zero. A total under 1, including a negative one, returns 0 without reaching them.
        If tuukinku <> 0 AndAlso (tuukingaku >= 1 And tuukintuki >= 1) Then
            Select Case tuukinku
                Case 1
                    ' The test uses the per-month amount, which is the integer division of the
                    ' total by the months. Within the limit the full total is returned; otherwise
                    ' the one-month limit times the months is returned. E.g. for route 4, 60000
                    ' over 3 months is 20000 a month, so 60000 comes back; 90000 over 3 months is
                    ' 30000 a month, so 73200 comes back.
                    If Int(tuukingaku \ tuukintuki) <= 150000 Then
                        ans1 = tuukingaku
                    Else
                        ans1 = 150000 * tuukintuki
                    End If
                Case 2
                    If Int(tuukingaku \ tuukintuki) <= 31600 Then
                        ans1 = tuukingaku
                    Else
                        ans1 = 31600 * tuukintuki
                    End If
                Case 3
                    If Int(tuukingaku \ tuukintuki) <= 28000 Then
                        ans1 = tuukingaku
                    Else
                        ans1 = 28000 * tuukintuki
                    End If
                Case 4
                    ' The quotient drops the remainder, so 73202 over 3 months (24400 a month) is
                    ' returned whole, while 73203 (24401 a month) is cut to 73200.
                    If Int(tuukingaku \ tuukintuki) <= 24400 Then
                        ans1 = tuukingaku
                    Else
                        ans1 = 24400 * tuukintuki
                    End If
                Case 5
                    If Int(tuukingaku \ tuukintuki) <= 18700 Then
                        ans1 = tuukingaku
                    Else
                        ans1 = 18700 * tuukintuki
                    End If
                Case 6
                    If Int(tuukingaku \ tuukintuki) <= 12900 Then
                        ans1 = tuukingaku
                    Else
                        ans1 = 12900 * tuukintuki
                    End If
                Case 7
                    If Int(tuukingaku \ tuukintuki) <= 7100 Then
                        ans1 = tuukingaku
                    Else
                        ans1 = 7100 * tuukintuki
                    End If
                Case 8
                    If Int(tuukingaku \ tuukintuki) <= 4200 Then
                        ans1 = tuukingaku
                    Else
                        ans1 = 4200 * tuukintuki
                    End If
                ' Code 0 is stopped by the guard, so only codes above 8 or below 0 land here.
                Case Else
                    ans1 = 0
            End Select
        End If

        Return ans1
    End Function

    ''' <summary>
    ''' Returns the amount for salary figure kyukin. genshu 2 uses one rate scale that ignores
    ''' dependents, and genshu 1 uses a dependent-dependent scale. Amounts outside the formula
    ''' bands, and any genshu other than 1 or 2, are looked up in the CSV table.
    ''' </summary>
    Function Csvgensen(ByVal kyukin As Decimal, ByVal fuyou As Integer, ByVal genshu As Integer) As Decimal
        'kyukin = 対象給与額（総支給額－非課税額）　fuyou = 扶養親族 　genshu = 原俸徴収月数（1,2）
        Dim ans1 As Decimal = 0

        ' Each formula case sets flg to 1. Left at 0, it sends control to the CSV scan at the end,
        ' which overwrites ans1 when a row matches, so any new formula case must also set it.
        Dim flg As Integer = 0
        ' These hold the current CSV row: a code, the lower and upper salary bounds, then nine
        ' amount columns.
        Dim csv_genshu As Integer
        Dim csv_sikyu0, csv_sikyu1 As Decimal ' Singleだとカンマ区切りの値が大きいと誤差が出る
        Dim csv_kin0, csv_kin1, csv_kin2, csv_kin3, csv_kin4, csv_kin5, csv_kin6, csv_kin7, csv_kin8 As Decimal ' 同上

        ' In this scale fuyou is never read, here or in the table lookup further down.
        If genshu = 2 Then
            Select Case kyukin
                ' For example, 50000 × 0.03063 = 1531.5, which mode 2 truncates to 1531.
                Case Is < 88000
                    flg = 1
                    ans1 = Hasuusyori(kyukin * 0.03063, 2)
                Case Is = 740000    '対象給与額が上限金額
                    flg = 1
                    ans1 = 259800
                ' For example, 800000 gives 259800 + 60000 × 0.4084 = 284304. Amounts from 88000
                ' up to 740000 match no case in this Select and leave flg at 0 for the table.
                Case 740001 To 1699999  '「上限金額」<「対象給与額」<「法改下限金額」
                    flg = 1
                    ans1 = Hasuusyori(259800 + ((kyukin - 740000) * 0.4084), 2)
                Case 1700000    '対象給与額が法改下限金額
                    flg = 1
                    ans1 = 651900
                ' For example, 1800000 gives 651900 + 100000 × 0.45945 = 697845.
                Case Is >= 1700001
                    flg = 1
                    ans1 = Hasuusyori(651900 + ((kyukin - 1700000) * 0.45945), 2)
            End Select
        End If

        ' A genshu other than 1 or 2 skips both formula blocks, so flg stays 0 and the table is
        ' read using the dependent columns.
        If genshu = 1 Then
            Select Case kyukin
                ' Below 88000 this scale returns 0 without reading the file.
                Case Is < 88000
                    flg = 1
                    ans1 = 0
                ' Amounts from 88000 up to 740000 match neither case and fall to the table.
                Case Is >= 740000    '対象給与額が上限金額
                    flg = 1

                    ' Each band adds a rate on the excess over the band start to a base amount
                    ' chosen by fuyou 0 to 7, less 1610 per dependent beyond seven. E.g. kyukin
                    ' 800000 with fuyou 0 gives 81560 + 20000
                    ' × 0.23483 = 86256.6, truncated to 86256.
                    Select Case kyukin
                        ' For example, 760000 with fuyou 2 gives 60450 + 20000 × 0.2042 = 64534.
                        Case 740000 To 779999
                            Select Case fuyou
                                Case 0     '扶養親族等の数が0人の場合
                                    ans1 = 73390
                                Case 1     '扶養親族等の数が1人の場合
                                    ans1 = 66920
                                Case 2     '扶養親族等の数が2人の場合
                                    ans1 = 60450
                                Case 3     '扶養親族等の数が3人の場合
                                    ans1 = 53980
                                Case 4     '扶養親族等の数が4人の場合
                                    ans1 = 47520
                                Case 5     '扶養親族等の数が5人の場合
                                    ans1 = 41050
                                Case 6     '扶養親族等の数が6人の場合
                                    ans1 = 34580
                                Case 7     '扶養親族等の数が7人の場合
                                    ans1 = 28120
                                ' For example, fuyou 9 gives 28120 − 2 × 1610 = 24900. A negative
                                ' fuyou matches no case here, so the base stays 0 and only the
                                ' rate part on the excess is returned.
                                Case Is > 7
                                    ans1 = 28120 - ((fuyou - 7) * 1610)
                            End Select
                            ans1 = Hasuusyori(ans1 + ((kyukin - 740000) * 0.2042), 2)
                        Case 780000 To 949999
                            Select Case fuyou
                                Case 0     '扶養親族等の数が0人の場合
                                    ans1 = 81560
                                Case 1     '扶養親族等の数が1人の場合
                                    ans1 = 75090
                                Case 2     '扶養親族等の数が2人の場合
                                    ans1 = 68620
                                Case 3     '扶養親族等の数が3人の場合
                                    ans1 = 62150
                                Case 4     '扶養親族等の数が4人の場合
                                    ans1 = 55690
                                Case 5     '扶養親族等の数が5人の場合
                                    ans1 = 49220
                                Case 6     '扶養親族等の数が6人の場合
                                    ans1 = 42750
                                Case 7     '扶養親族等の数が7人の場合
                                    ans1 = 36290
                                Case Is > 7
                                    ans1 = 36290 - ((fuyou - 7) * 1610)
                            End Select
                            ans1 = Hasuusyori(ans1 + ((kyukin - 780000) * 0.23483), 2)
                        Case 950000 To 1699999
                            Select Case fuyou
                                Case 0     '扶養親族等の数が0人の場合
                                    ans1 = 121480
                                Case 1     '扶養親族等の数が1人の場合
                                    ans1 = 115010
                                Case 2     '扶養親族等の数が2人の場合
                                    ans1 = 108540
                                Case 3     '扶養親族等の数が3人の場合
                                    ans1 = 102070
                                Case 4     '扶養親族等の数が4人の場合
                                    ans1 = 95610
                                Case 5     '扶養親族等の数が5人の場合
                                    ans1 = 89140
                                Case 6     '扶養親族等の数が6人の場合
                                    ans1 = 82670
                                Case 7     '扶養親族等の数が7人の場合
                                    ans1 = 76210
                                Case Is > 7
                                    ans1 = 76210 - ((fuyou - 7) * 1610)
                            End Select
                            ans1 = Hasuusyori(ans1 + ((kyukin - 950000) * 0.33693), 2)
                        ' For example, 1800000 with fuyou 1 gives 367710 + 100000 × 0.4084 =
                        ' 408550.
                        Case 1700000 To 2169999
                            Select Case fuyou
                                Case 0     '扶養親族等の数が0人の場合
                                    ans1 = 374180
                                Case 1     '扶養親族等の数が1人の場合
                                    ans1 = 367710
                                Case 2     '扶養親族等の数が2人の場合
                                    ans1 = 361240
                                Case 3     '扶養親族等の数が3人の場合
                                    ans1 = 354770
                                Case 4     '扶養親族等の数が4人の場合
                                    ans1 = 348310
                                Case 5     '扶養親族等の数が5人の場合
                                    ans1 = 341840
                                Case 6     '扶養親族等の数が6人の場合
                                    ans1 = 335370
                                Case 7     '扶養親族等の数が7人の場合
                                    ans1 = 328910
                                Case Is > 7
                                    ans1 = 328910 - ((fuyou - 7) * 1610)
                            End Select
                            ans1 = Hasuusyori(ans1 + ((kyukin - 1700000) * 0.4084), 2)
                        Case 2170000 To 2209999
                            Select Case fuyou
                                Case 0     '扶養親族等の数が0人の場合
                                    ans1 = 571570
                                Case 1     '扶養親族等の数が1人の場合
                                    ans1 = 565090
                                Case 2     '扶養親族等の数が2人の場合
                                    ans1 = 558630
                                Case 3     '扶養親族等の数が3人の場合
                                    ans1 = 552160
                                Case 4     '扶養親族等の数が4人の場合
                                    ans1 = 545690
                                Case 5     '扶養親族等の数が5人の場合
                                    ans1 = 539230
                                Case 6     '扶養親族等の数が6人の場合
                                    ans1 = 532760
                                Case 7     '扶養親族等の数が7人の場合
                                    ans1 = 526290
                                Case Is > 7
                                    ans1 = 526290 - ((fuyou - 7) * 1610)
                            End Select
                            ans1 = Hasuusyori(ans1 + ((kyukin - 2170000) * 0.4084), 2)
                        Case 2210000 To 2249999
                            Select Case fuyou
                                Case 0     '扶養親族等の数が0人の場合
                                    ans1 = 593340
                                Case 1     '扶養親族等の数が1人の場合
                                    ans1 = 586870
                                Case 2     '扶養親族等の数が2人の場合
                                    ans1 = 580410
                                Case 3     '扶養親族等の数が3人の場合
                                    ans1 = 573930
                                Case 4     '扶養親族等の数が4人の場合
                                    ans1 = 567470
                                Case 5     '扶養親族等の数が5人の場合
                                    ans1 = 561010
                                Case 6     '扶養親族等の数が6人の場合
                                    ans1 = 554540
                                Case 7     '扶養親族等の数が7人の場合
                                    ans1 = 548070
                                Case Is > 7
                                    ans1 = 548070 - ((fuyou - 7) * 1610)
                            End Select
                            ans1 = Hasuusyori(ans1 + ((kyukin - 2210000) * 0.4084), 2)
                        Case 2250000 To 3499999
                            Select Case fuyou
                                Case 0     '扶養親族等の数が0人の場合
                                    ans1 = 615120
                                Case 1     '扶養親族等の数が1人の場合
                                    ans1 = 608650
                                Case 2     '扶養親族等の数が2人の場合
                                    ans1 = 602190
                                Case 3     '扶養親族等の数が3人の場合
                                    ans1 = 595710
                                Case 4     '扶養親族等の数が4人の場合
                                    ans1 = 589250
                                Case 5     '扶養親族等の数が5人の場合
                                    ans1 = 582790
                                Case 6     '扶養親族等の数が6人の場合
                                    ans1 = 576310
                                Case 7     '扶養親族等の数が7人の場合
                                    ans1 = 569850
                                Case Is > 7
                                    ans1 = 569850 - ((fuyou - 7) * 1610)
                            End Select
                            ans1 = Hasuusyori(ans1 + ((kyukin - 2250000) * 0.4084), 2)
                        ' For example, 3600000 with fuyou 0 gives 1125620 + 100000 × 0.45945 =
                        ' 1171565.
                        Case Is >= 3500000
                            Select Case fuyou
                                Case 0     '扶養親族等の数が0人の場合
                                    ans1 = 1125620
                                Case 1     '扶養親族等の数が1人の場合
                                    ans1 = 1119150
                                Case 2     '扶養親族等の数が2人の場合
                                    ans1 = 1112690
                                Case 3     '扶養親族等の数が3人の場合
                                    ans1 = 1106210
                                Case 4     '扶養親族等の数が4人の場合
                                    ans1 = 1099750
                                Case 5     '扶養親族等の数が5人の場合
                                    ans1 = 1093290
                                Case 6     '扶養親族等の数が6人の場合
                                    ans1 = 1086810
                                Case 7     '扶養親族等の数が7人の場合
                                    ans1 = 1080350
                                Case Is > 7
                                    ans1 = 1080350 - ((fuyou - 7) * 1610)
                            End Select
                            ans1 = Hasuusyori(ans1 + ((kyukin - 3500000) * 0.45945), 2)
                    End Select
            End Select
        End If


        ' Reached only when no formula branch above handled kyukin.
        If flg = 0 Then
            ' csvファイルオープン
            Dim fileName As String
            ' A bare file name is resolved against the process's current directory, not the
            ' program's folder.
            fileName = "R3kyugensen.csv"
            ' FileOpen raises an error if file number 11 is already open elsewhere in the program
            ' at the time of this call.
            FileOpen(11, fileName, OpenMode.Input)
            ' Reads up to 245 rows in file order and stops at the first row whose range holds
            ' kyukin. Until that row is found, the file must supply twelve fields per row, since
            ' reading past its end raises an error.
            For i = 1 To 245
                ' Each Input call consumes the next comma-separated field, so these twelve reads
                ' must stay in the file's column order to keep the values aligned.
                Input(11, csv_genshu)
                Input(11, csv_sikyu0)
                Input(11, csv_sikyu1)
                Input(11, csv_kin0)     ' 扶養0人の原数
                Input(11, csv_kin1)
                Input(11, csv_kin2)
                Input(11, csv_kin3)
                Input(11, csv_kin4)
                Input(11, csv_kin5)
                Input(11, csv_kin6)
                Input(11, csv_kin7)
                Input(11, csv_kin8)
                ' The range includes its lower bound and excludes its upper bound. So with bounds
                ' 300000 and 303000, 301500 matches this row but 303000 matches only the next. If
                ' no row matches, ans1 keeps the 0 it already held.
                If kyukin >= csv_sikyu0 And kyukin < csv_sikyu1 Then
                    If genshu = 2 Then
                        ' genshu 2 always takes the ninth amount column, whatever fuyou is.
                        ans1 = csv_kin8
                        Exit For
                    Else
                        Select Case fuyou
                            Case 0
                                ans1 = csv_kin0
                            Case 1
                                ans1 = csv_kin1
                            Case 2
                                ans1 = csv_kin2
                            Case 3
                                ans1 = csv_kin3
                            Case 4
                                ans1 = csv_kin4
                            Case 5
                                ans1 = csv_kin5
                            Case 6
                                ans1 = csv_kin6
                            Case 7
                                ans1 = csv_kin7
                            ' Beyond seven dependents the eighth amount column is reduced by 1610
                            ' each, the same rule as the formula bands. For example, fuyou 10
                            ' gives that value − 4830. A negative fuyou matches no case, yet the
                            ' loop still exits with ans1 at 0.
                            Case Is > 7
                                ans1 = csv_kin7
                                ans1 = ans1 - ((fuyou - 7) * 1610)
                        End Select
                        Exit For
                    End If
                End If
            Next
            ' Runs once the loop ends, whether or not a row matched.
            FileClose(11)
        End If


        Return ans1
    End Function


    ''' <summary>
    ''' Rounds in1 to a whole number by cutting its text at the decimal point. shori 1 rounds half
    ''' up on the first decimal, 10 rounds to tens, 2 truncates, 3 raises any fraction, and 4 rounds
    ''' up from .51.
    ''' </summary>
    Function Hasuusyori(ByVal in1 As Double, ByVal shori As Integer) As Decimal
        ' in1 = インプットとして扱われる値　　shori = 端数処理の区分
        Dim strin As String
        Dim strpos As Integer
        Dim ushiro As String
        Dim seisu As String
        ' Long defaults to 0, which is the result when in1 is 0 or shori is not one of the listed
        ' modes.
        Dim aus1 As Long

        Select Case shori
            Case 1
                If in1 <> 0 Then
                    ' Str always writes "." as the decimal separator, whatever the culture, and
                    ' puts a leading space before non-negative numbers, which Trim removes so
                    ' InStr and Mid see the digits directly.
                    strin = Trim(Str(in1))
                    strpos = InStr(strin, ".")
                    If strpos >= 1 Then            ' .が含まれている
                        seisu = Trim(Mid(strin, 1, strpos - 1))
                        ' Only the first decimal digit decides the rounding. So 12.46 gives 12 and
                        ' 12.5 gives 13.
                        ushiro = Mid(strin, strpos + 1, 1)
                        If Val(ushiro) >= 5 Then
                            aus1 = Val(seisu) + 1
                        Else
                            aus1 = Val(seisu)
                        End If
                    Else
                        aus1 = Val(strin)
                    End If
                End If
            Case 10
                If in1 <> 0 Then
                    ' Rounding to tens works by dividing by 10, rounding the whole fraction half
                    ' up, then multiplying back. So 1235 → 123.5 → 124 → 1240, and 1234 → 123.4 →
                    ' 1230.
                    in1 = in1 / 10      '数値を1/10する
                    strin = Trim(Str(in1))
                    strpos = InStr(strin, ".")
                    If strpos >= 1 Then            ' .が含まれている
                        seisu = Trim(Mid(strin, 1, strpos - 1))
                        ushiro = Mid(strin, strpos + 1, Len(strin) - strpos)
                        ' Prefixing "0." turns the fraction digits back into a number, so Val can
                        ' compare the full fraction with 0.5.
                        ushiro = "0." + ushiro
                        If Val(ushiro) >= 0.5 Then
                            aus1 = Val(seisu) + 1
                        Else
                            aus1 = Val(seisu)
                        End If
                    Else
                        aus1 = Val(strin)
                    End If
                    aus1 = aus1 * 10
                End If
            ' Mode 2 keeps just the digits before the point, so 86256.6 becomes 86256. Csvgensen
            ' relies on this mode for every formula result.
            Case 2
                If in1 <> 0 Then
                    strin = Trim(Str(in1))
                    strpos = InStr(strin, ".")
                    If strpos >= 1 Then            ' .が含まれている
                        seisu = Trim(Mid(strin, 1, strpos - 1))
                        aus1 = Val(seisu)
                    Else
                        aus1 = Val(strin)
                    End If
                End If
            ' Any fractional part adds one, so 10.01 becomes 11, while 10 has no "." and stays 10.
            Case 3
                If in1 <> 0 Then
                    strin = Trim(Str(in1))
                    strpos = InStr(strin, ".")
                    If strpos >= 1 Then            ' .が含まれている
                        seisu = Trim(Mid(strin, 1, strpos - 1))
                        aus1 = Val(seisu) + 1
                    Else
                        aus1 = Val(strin)
                    End If
                End If
            Case 4
                If in1 = 0 Then
                    aus1 = 0
                Else
                    strin = Trim(Str(in1))
                    strpos = InStr(strin, ".")
                    If strpos >= 1 Then            ' .が含まれている
                        seisu = Trim(Mid(strin, 1, strpos - 1))
                        ' Two decimal digits are taken and a single digit is padded with "0", so
                        ' 7.5 reads as 50 and gives 7, 7.51 gives 8, and any third decimal is
                        ' ignored.
                        ushiro = Mid(strin, strpos + 1, 2)
                        If Len(ushiro) = 1 Then
                            ushiro = ushiro + "0"
                        End If
                        If Val(ushiro) >= 51 Then
                            aus1 = Val(seisu) + 1
                        Else
                            aus1 = Val(seisu)
                        End If
                    Else
                        aus1 = Val(strin)
                    End If
                End If
        End Select
        ' The Long result is widened to the Decimal return type. The function returns it by
        ' assigning to its own name.
        Hasuusyori = aus1

    End Function

End Module
