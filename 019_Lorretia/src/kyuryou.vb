''' <summary>
''' Turns a money figure into a derived amount under three schemes that share no state. tuukinkeisan
''' limits an amount to a per-month cap picked by a band number from 1 to 8. csvgensen picks a
''' formula by genshu and by the range kyukin falls in, and for any case no formula claims it reads
''' bands from the file R3kyugensen.csv instead. Every formula result in csvgensen passes through
''' hasuusyori with mode 2, which drops the fraction. hasuusyori rounds a Double by printing it with
''' Str and reading the digits either side of the decimal point, with the rule chosen by its second
''' argument.
''' </summary>
Public Module kyuryou
    Public Function tuukinkeisan(ByVal tuukinku As Integer, _
                                ByVal tuukingaku As Decimal, _
                                ByVal tuukintuki As Integer) As Decimal
        ' The result starts at 0, so each guard below that exits leaves 0: band 0, an amount under
        ' 1, or fewer than one month. The month guard also keeps the divisions below from dividing
        ' by zero.
        tuukinkeisan = 0
        If tuukinku = 0 Then
            Exit Function
        End If
        If tuukingaku < 1 Then
            Exit Function
        End If
        If tuukintuki < 1 Then
            Exit Function
        End If
        ' Only bands 1 to 8 have a cap; any other band, negative ones included, reaches Case Else
        ' and gives 0.
        Select Case tuukinku
            Case 1
                ' The cap is checked against the per-month figure. CLng rounds the amount to whole
                ' yen, then it is divided by the months and floored. For example, 100000 over 1
                ' month in band 5 is above 18700, so 18700 is returned. Above the cap the result is
                ' the cap times the months; at or below it the amount passed in is returned as it
                ' is, not divided.
                If Int(CLng(tuukingaku) / tuukintuki) > 150000 Then
                    tuukinkeisan = 150000 * tuukintuki
                Else
                    tuukinkeisan = tuukingaku
                End If
            Case 2
                ' CLng rounds halves to even before the division, and Int floors the quotient.
                ' Band 2, 70000 over 2 months: 35000 is above 31600, so 63200 is returned; 60000
                ' over 2 months gives 30000, so 60000 comes back. An amount outside the Long range
                ' makes CLng throw.
                If Int(CLng(tuukingaku) / tuukintuki) > 31600 Then
                    tuukinkeisan = 31600 * tuukintuki
                Else
                    tuukinkeisan = tuukingaku
                End If
            Case 3
                If Int(CLng(tuukingaku) / tuukintuki) > 28000 Then
                    tuukinkeisan = 28000 * tuukintuki
                Else
                    tuukinkeisan = tuukingaku
                End If
            Case 4
                If Int(CLng(tuukingaku) / tuukintuki) > 24400 Then
                    tuukinkeisan = 24400 * tuukintuki
                Else
                    tuukinkeisan = tuukingaku
                End If
            Case 5
                If Int(CLng(tuukingaku) / tuukintuki) > 18700 Then
                    tuukinkeisan = 18700 * tuukintuki
                Else
                    tuukinkeisan = tuukingaku
                End If
            Case 6
                If Int(CLng(tuukingaku) / tuukintuki) > 12900 Then
                    tuukinkeisan = 12900 * tuukintuki
                Else
                    tuukinkeisan = tuukingaku
                End If
            Case 7
                If Int(CLng(tuukingaku) / tuukintuki) > 7100 Then
                    tuukinkeisan = 7100 * tuukintuki
                Else
                    tuukinkeisan = tuukingaku
                End If
            Case 8
                If Int(CLng(tuukingaku) / tuukintuki) > 4200 Then
                    tuukinkeisan = 4200 * tuukintuki
                Else
                    tuukinkeisan = tuukingaku
                End If
            Case Else
                tuukinkeisan = 0
        End Select
    End Function
    Public Function csvgensen(ByVal kyukin As Decimal, ByVal fuyou As Integer, ByVal genshu As Integer) As Decimal
        ' mode becomes 1 whenever a formula branch below handles kyukin; while it stays 0 the
        ' function falls through to the file lookup.
        Dim mode As Integer
        Dim p1 As Decimal
        Dim p2 As Decimal
        Dim p3 As Decimal
        Dim p4 As Decimal
        Dim p5 As Decimal
        Dim p6 As Decimal
        Dim p7 As Decimal
        Dim p8 As Decimal
        Dim oturan As Decimal
        Dim fname As String
        csvgensen = 0
        mode = 0
        ' In this path fuyou plays no part; each range has either a fixed amount or a rate on the
        ' excess over its lower bound, truncated.
        If genshu = 2 Then
            '所得税源泉
            Select Case kyukin
                Case Is < 88000
                    mode = 1
                    ' Decimal times Double gives a Double, which is what hasuusyori takes. kyukin
                    ' 50000 gives 1531.5, truncated to 1531.
                    csvgensen = hasuusyori((kyukin * 0.03063), 2)
                ' The exact bounds 740000 and 1700000 return the amounts the neighbouring formulas
                ' give at zero excess. Values from 88000 to 739999 match no case here and so are
                ' looked up in the file.
                Case 740000
                    mode = 1
                    csvgensen = 259800
                ' kyukin 800000: 60000 times 0.4084 is 24504, plus 259800 gives 284304.
                Case 740001 To 1699999
                    mode = 1
                    csvgensen = hasuusyori(((kyukin - 740000) * 0.4084) + 259800, 2)
                Case 1700000
                    mode = 1
                    csvgensen = 651900
                Case Is >= 1700001
                    mode = 1
                    ' kyukin 1800000: 100000 times 0.45945 is 45945, plus 651900 gives 697845.
                    csvgensen = hasuusyori(((kyukin - 1700000) * 0.45945) + 651900, 2)
            End Select
        End If
        ' Here fuyou selects the base of each band, and kyukin from 88000 to 739999 matches
        ' neither case, so it goes to the file. A genshu other than 1 or 2 skips both formula
        ' blocks and is always looked up in the file, where it reads the fuyou columns.
        If genshu = 1 Then
            Select Case kyukin
                Case Is < 88000
                    mode = 1
                    ' mode is set as well, so amounts under 88000 return 0 without opening the
                    ' file.
                    csvgensen = 0
                Case Is >= 740000
                    mode = 1
                    ' Each band from 740000 upward has one base p1 per fuyou count from 0 to 7 and
                    ' a rate on the excess over the band's lower bound; the sum is truncated.
                    Select Case kyukin
                        Case 740000 To 779999
                            ' A negative dependant count leaves p1 at 0, so only the rate
                            ' part is withheld.
                            Select Case fuyou
                                Case 0
                                    p1 = 73390
                                Case 1
                                    p1 = 66920
                                Case 2
                                    p1 = 60450
                                Case 3
                                    p1 = 53980
                                Case 4
                                    p1 = 47520
                                Case 5
                                    p1 = 41050
                                Case 6
                                    p1 = 34580
                                Case Is >= 7
                                    p1 = 28120
                            End Select
                            ' kyukin 750000 with fuyou 1: 10000 times 0.2042 is 2042, plus 66920
                            ' gives 68962.
                            csvgensen = hasuusyori((((kyukin - 740000) * 0.2042) + p1), 2)
                        Case 780000 To 949999
                            Select Case fuyou
                                Case 0
                                    p1 = 81560
                                Case 1
                                    p1 = 75090
                                Case 2
                                    p1 = 68620
                                Case 3
                                    p1 = 62150
                                Case 4
                                    p1 = 55690
                                Case 5
                                    p1 = 49220
                                Case 6
                                    p1 = 42750
                                Case Is >= 7
                                    p1 = 36290
                            End Select
                            csvgensen = hasuusyori((((kyukin - 780000) * 0.23483) + p1), 2)
                        Case 950000 To 1699999
                            Select Case fuyou
                                Case 0
                                    p1 = 121480
                                Case 1
                                    p1 = 115010
                                Case 2
                                    p1 = 108540
                                Case 3
                                    p1 = 102070
                                Case 4
                                    p1 = 95610
                                Case 5
                                    p1 = 89140
                                Case 6
                                    p1 = 82670
                                Case Is >= 7
                                    p1 = 76210
                            End Select
                            ' kyukin 1000000 with fuyou 0: 50000 times 0.33693 is 16846.5, plus
                            ' 121480 gives 138326.5, truncated to 138326.
                            csvgensen = hasuusyori((((kyukin - 950000) * 0.33693) + p1), 2)
                        Case 1700000 To 2169999
                            Select Case fuyou
                                Case 0
                                    p1 = 374180
                                Case 1
                                    p1 = 367710
                                Case 2
                                    p1 = 361240
                                Case 3
                                    p1 = 354770
                                Case 4
                                    p1 = 348310
                                Case 5
                                    p1 = 341840
                                Case 6
                                    p1 = 335370
                                Case Is >= 7
                                    p1 = 328910
                            End Select
                            csvgensen = hasuusyori((((kyukin - 1700000) * 0.4084) + p1), 2)
                        ' The bands from 1700000 to 3499999 share the rate 0.4084 and differ only
                        ' in their base rows, each measured from its own lower bound.
                        Case 2170000 To 2209999
                            Select Case fuyou
                                Case 0
                                    p1 = 571570
                                Case 1
                                    p1 = 565090
                                Case 2
                                    p1 = 558630
                                Case 3
                                    p1 = 552160
                                Case 4
                                    p1 = 545690
                                Case 5
                                    p1 = 539230
                                Case 6
                                    p1 = 532760
                                Case Is >= 7
                                    p1 = 526290
                            End Select
                            csvgensen = hasuusyori((((kyukin - 2170000) * 0.4084) + p1), 2)
                        Case 2210000 To 2249999
                            Select Case fuyou
                                Case 0
                                    p1 = 593340
                                Case 1
                                    p1 = 586870
                                Case 2
                                    p1 = 580410
                                Case 3
                                    p1 = 573930
                                Case 4
                                    p1 = 567470
                                Case 5
                                    p1 = 561010
                                Case 6
                                    p1 = 554540
                                Case Is >= 7
                                    p1 = 548070
                            End Select
                            csvgensen = hasuusyori((((kyukin - 2210000) * 0.4084) + p1), 2)
                        Case 2250000 To 3499999
                            Select Case fuyou
                                Case 0
                                    p1 = 615120
                                Case 1
                                    p1 = 608650
                                Case 2
                                    p1 = 602190
                                Case 3
                                    p1 = 595710
                                Case 4
                                    p1 = 589250
                                Case 5
                                    p1 = 582790
                                Case 6
                                    p1 = 576310
                                Case Is >= 7
                                    p1 = 569850
                            End Select
                            csvgensen = hasuusyori((((kyukin - 2250000) * 0.4084) + p1), 2)
                        Case Is >= 3500000
                            Select Case fuyou
                                Case 0
                                    p1 = 1125620
                                Case 1
                                    p1 = 1119150
                                Case 2
                                    p1 = 1112690
                                Case 3
                                    p1 = 1106210
                                Case 4
                                    p1 = 1099750
                                Case 5
                                    p1 = 1093290
                                Case 6
                                    p1 = 1086810
                                Case Is >= 7
                                    p1 = 1080350
                            End Select
                            csvgensen = hasuusyori((((kyukin - 3500000) * 0.45945) + p1), 2)
                    End Select
                    ' Counts above 7 use the row for 7 and take off 1610 for each count beyond it,
                    ' after truncation. kyukin 750000 with fuyou 9: 2042 plus 28120 is 30162, less
                    ' 3220 gives 26942.
                    If fuyou > 7 Then
                        csvgensen = csvgensen - ((fuyou - 7) * 1610)
                    End If
            End Select
        End If
        ' Formula results return here, before the file is opened.
        If mode = 1 Then
            Exit Function
        End If
        ' A bare file name, so FileOpen resolves it against the process's current directory. File
        ' number 11 is fixed, so it must not already be open elsewhere when this runs, or FileOpen
        ' fails.
        fname = "R3kyugensen.csv"
        FileOpen(11, fname, OpenMode.Input)
        Dim H As Integer
        Dim bangou As Integer
        Dim Gmin As Decimal
        Dim Gmax As Decimal
        ' Each of up to 245 rows holds twelve fields read in this order: a row number, the band's
        ' lower and upper bounds, eight amounts for fuyou 0 to 7, then oturan. p1 is reused here
        ' for the first amount column. If no row matches, the result stays 0.
        For H = 1 To 245
            Input(11, bangou)
            Input(11, Gmin)
            Input(11, Gmax)
            Input(11, p1)
            Input(11, p2)
            Input(11, p3)
            Input(11, p4)
            Input(11, p5)
            Input(11, p6)
            Input(11, p7)
            Input(11, p8)
            Input(11, oturan)
            ' Bands are half-open, so a kyukin equal to Gmax belongs to the next row.
            If kyukin >= Gmin And kyukin < Gmax Then
                ' genshu 2 takes the last column whatever fuyou is, and jumps past the loop
                ' straight to the close.
                If genshu = 2 Then
                    csvgensen = oturan
                    GoTo csvgensen_out
                End If
                ' A negative fuyou matches no case, so the matching row yields 0.
                Select Case fuyou
                    Case 0
                        csvgensen = p1
                    Case 1
                        csvgensen = p2
                    Case 2
                        csvgensen = p3
                    Case 3
                        csvgensen = p4
                    Case 4
                        csvgensen = p5
                    Case 5
                        csvgensen = p6
                    Case 6
                        csvgensen = p7
                    Case 7
                        csvgensen = p8
                    ' fuyou 9 gives the column for 7 less 3220, the same adjustment the formula
                    ' path makes.
                    Case Is > 7
                        csvgensen = p8
                        csvgensen = csvgensen - ((fuyou - 7) * 1610)
                End Select
                ' Leaving the loop drops through to the label, so both match paths reach the
                ' close.
                Exit For
            End If
        Next
csvgensen_out:
        ' Reached after a match or after all 245 rows, so file number 11 is freed on each normal
        ' exit.
        FileClose(11)
    End Function
    ''' <summary>
    ''' Modes 1, 2, 3, 4 and 10 each round differently; any other mode, or an in1 of 0, leaves fin
    ''' at 0 and so returns 0. Str prints with a period as the decimal separator whatever the
    ''' culture, which is why the code splits on "."; Trim removes the leading space Str puts before
    ''' positive numbers. The result is held in a Long before being widened to Decimal.
    ''' </summary>
    Public Function hasuusyori(ByVal in1 As Double _
                                , ByVal shori As Integer) As Decimal
        Dim ss As String
        Dim ss1 As String
        Dim ss2 As String
        Dim pos As Integer
        Dim fin As Long
        Select Case shori
            ' Half up on the first decimal digit alone: 12.5 gives 13, while 12.49 gives 12
            ' because only the 4 is looked at.
            Case 1
                If in1 <> 0 Then
                    ss = Trim(Str(in1))
                    pos = InStr(ss, ".")
                    If pos >= 1 Then
                        ss1 = Trim(Mid(ss, 1, pos - 1))
                        ss2 = Mid(ss, pos + 1, 1)
                        If Val(ss2) >= 5 Then
                            fin = Val(ss1) + 1
                        Else
                            fin = Val(ss1)
                        End If
                    Else
                        fin = Val(ss)
                    End If
                End If
            ' Rounds to the nearest ten, half up, by dividing by 10 and judging the whole
            ' fraction. 1234.5 becomes 123.45, whose fraction 0.45 is under 0.5, so 123 times 10
            ' gives 1230; 1235 becomes 123.5 and gives 1240.
            Case 10
                If in1 <> 0 Then
                    ' in1 is ByVal, so this division does not change the caller's value.
                    in1 = in1 / 10
                    ss = Trim(Str(in1))
                    pos = InStr(ss, ".")
                    If pos >= 1 Then
                        ss1 = Trim(Mid(ss, 1, pos - 1))
                        ss2 = Mid(ss, pos + 1, (Len(ss) - pos))
                        ss2 = "0." & ss2
                        If Val(ss2) >= 0.5 Then
                            fin = Val(ss1) + 1
                        Else
                            fin = Val(ss1)
                        End If
                    Else
                        fin = Val(ss)
                    End If
                    fin = fin * 10
                End If
            ' Drops the fraction: 7.99 gives 7.
            Case 2
                If in1 <> 0 Then
                    ss = Trim(Str(in1))
                    pos = InStr(ss, ".")
                    If pos >= 1 Then
                        ss1 = Trim(Mid(ss, 1, pos - 1))
                        fin = Val(ss1)
                    Else
                        fin = Val(ss)
                    End If
                End If
            ' Any fraction adds 1 to the whole part, so 12.01 gives 13 while 12 stays 12.
            Case 3
                If in1 <> 0 Then
                    ss = Trim(Str(in1))
                    pos = InStr(ss, ".")
                    If pos >= 1 Then
                        ss1 = Trim(Mid(ss, 1, pos - 1))
                        fin = Val(ss1) + 1
                    Else
                        fin = Val(ss)
                    End If
                End If
            ' Looks at the first two decimals, padded to two digits, and ignores any after them:
            ' 7.5 reads as 50 and stays 7, while 7.51 reads as 51 and gives 8.
            Case 4
                If in1 = 0 Then
                    fin = 0
                Else
                    ss = Trim(Str$(in1))
                    pos = InStr(ss, ".")
                    If pos >= 1 Then
                        ss1 = Trim(Mid(ss, 1, pos - 1))
                        ss2 = Mid(ss, pos + 1, 2)
                        If Len(ss2) = 1 Then
                            ss2 = ss2 & "0"
                        End If
                        If Val(ss2) >= 51 Then
                            fin = Val(ss1) + 1
                        Else
                            fin = Val(ss1)
                        End If
                    Else
                        fin = Val(ss)
                    End If
                End If
        End Select
        hasuusyori = fin
    End Function
End Module
