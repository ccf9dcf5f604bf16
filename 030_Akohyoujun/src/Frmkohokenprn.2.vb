' Lets the user choose which employees go on a printed insurance-change sheet, then prints that
' sheet in one of two forms: a before/after comparison of standard amounts and premiums, or a
' three-month pay average with the grades derived from it. On load, Kubunyomi rebuilds
' kurikubun.dum with one record per record in kojinkiso.kyu, Kubunnyusen(1) copies ten of them
' into the kurikubun slots, and Kubunhyou shows them. The slot buttons toggle prnflag and write
' that slot straight back to the file. Printing runs through CsmDocument1_PrintPage, which rereads
' each record with Kubunnyusen(2), computes it with Kubunnyusen(3) or (4), and draws it with
' Hyoujiwaku and Hyoujidata. The shared dummykurikubun, sentakushano, santeituki and tyousei carry
' state between these calls, so the print buttons set sentakushano, tyousei and santeituki before
' any page is rendered.
Imports System.IO
Imports System.Math

Public Class Frmkohokenprn
    ''' <summary>
    ''' One record of kurikubun.dum. It is read and written with Random-mode FileGet/FilePut using
    ''' Len(dummykurikubun) as the record length, so adding, removing or resizing a field changes
    ''' every record offset in the file.
    ''' </summary>
    Public Structure TGkurikubun
        ''' <summary>
        ''' 1 means the record is printed and 0 means it is skipped. Kubunyomi sets it, and the slot
        ''' buttons toggle it.
        ''' </summary>
        Dim prnflag As Integer
        ''' <summary>
        ''' The record number in both kojinkiso.kyu and kurikubun.dum. A value of 0 marks an empty
        ''' display slot.
        ''' </summary>
        Dim datano As Integer
        ''' <summary>
        ''' 0 or 1 for a loaded employee record. Kubunnyusen(1) sets 9 for an empty slot, and
        ''' Kubunhyou then leaves that row blank.
        ''' </summary>
        Dim kubun As Integer
        Dim shano As Integer
        Dim shacode As Integer
        ''' <summary>
        ''' The fixed lengths keep each record the same size in the random-access file. Longer text
        ''' is cut off and shorter text is padded.
        ''' </summary>
        <VBFixedString(20)> Public shanamae As String
        Dim shaseigen As Integer
        ''' <summary>
        ''' The six-character date strings are sliced as characters 1–2, 3–4 and 5–6 by Kubunhyou
        ''' and Hyoujidata. The matching *gen integer selects the era label.
        ''' </summary>
        <VBFixedString(6)> Public shaseinen As String
        Dim shanyugen As Integer
        <VBFixedString(6)> Public shanyusha As String
        Dim shataigen As Integer
        <VBFixedString(6)> Public shataisha As String
        Dim shashahoku As Integer
        Dim henkoutuki As Integer
        Dim maetoukyukenpo As Integer
        ''' <summary>
        ''' The mae* fields hold the values from before the change month. The fields without the
        ''' prefix hold the values after it. Hyoujidata prints the two side by side.
        ''' </summary>
        Dim maehyoujunkenpo As Decimal
        Dim maetoukyukousei As Integer
        Dim maehyoujunkousei As Decimal
        Dim toukyukenpo As Integer
        Dim hyoujunkenpo As Decimal
        Dim toukyukousei As Integer
        Dim hyoujunkousei As Decimal
        ''' <summary>
        ''' Premium amounts filled by Kubunnyusen(3) from kyuyo after the premium routines run, once
        ''' for the before month and once for the after month.
        ''' </summary>
        Dim maekenpo As Decimal
        Dim maekaigo As Decimal
        Dim maekousei As Decimal
        Dim kenpo As Decimal
        Dim kaigo As Decimal
        Dim kousei As Decimal
        <VBFixedString(20)> Public tekiyou As String
        ''' <summary>
        ''' The kinmuhi values of the three months read in Kubunnyusen(4). A month counts toward the
        ''' average only when its value is 17 or more.
        ''' </summary>
        Dim nisuu1 As Double
        Dim nisuu2 As Double
        Dim nisuu3 As Double
        ''' <summary>
        ''' sikyuu1–3 are the three months' sougaku values, sikyuu4 is the total of the qualifying
        ''' months, and sikyuu5 is their truncated average. Hyoujunkeisan turns sikyuu5 into the new
        ''' grades.
        ''' </summary>
        Dim sikyuu1 As Decimal
        Dim sikyuu2 As Decimal
        Dim sikyuu3 As Decimal
        Dim sikyuu4 As Decimal
        Dim sikyuu5 As Decimal
    End Structure


    ''' <summary>
    ''' The ten rows currently on screen, indexes 0 to 9, matching the kubun0–kubun9 controls.
    ''' </summary>
    Public kurikubun(9) As TGkurikubun
    ''' <summary>
    ''' A shared scratch record. Every FileGet and FilePut on kurikubun.dum goes through it, and the
    ''' print routines read the current employee from it, so each call overwrites what the previous
    ''' one left.
    ''' </summary>
    Public dummykurikubun As TGkurikubun


    ''' <summary>
    ''' The first record number Kubunnyusen(1) loads. That call leaves it advanced by ten.
    ''' </summary>
    Public hyouno As Integer
    ''' <summary>
    ''' How many selected records are still left to print from the current position. PrintPage
    ''' compares it with the rows drawn on the page to decide when to stop.
    ''' </summary>
    Public prnmax As Integer

    Public kuriname As String
    Public taihiDR As String

    ''' <summary>
    ''' The vertical offset added to every frame and row coordinate. It is 60 on the first page to
    ''' leave room for the heading, and 0 on later pages.
    ''' </summary>
    Public tyousei As Single

    ''' <summary>
    ''' The month printed in the heading date of the comparison sheet.
    ''' </summary>
    Public hyoukeisantuki As Integer

    ''' <summary>
    ''' Rebuilds kurikubun.dum from kojinkiso.kyu on every form load. Record i of one file becomes
    ''' record i of the other, so print choices from an earlier session do not survive.
    ''' </summary>
    Public Sub Kubunyomi()
        Dim filekyu As String
        Dim kojin As Integer
        kojin = FreeFile()


        ' When there are no employee records, neither file is opened and kurikubun.dum keeps its
        ' old contents.
        If kaidata.maxsha >= 1 Then
            filekyu = Fname + "\kojinkiso.kyu"
            FileOpen(5, filekyu, OpenMode.Random, , , Len(kojindata))

            ' The record length must equal Len(dummykurikubun), the same length every other open
            ' of kurikubun.dum uses.
            FileOpen(kojin, Fname & "\kurikubun.dum", OpenMode.Random, , , Len(dummykurikubun))

            For i = 1 To kaidata.maxsha
                Call Datashoki(5)

                FileGet(5, kojindata, i)
                dummykurikubun.kubun = 0
                dummykurikubun.shano = 0
                dummykurikubun.shacode = 0
                dummykurikubun.shanamae = ""
                dummykurikubun.shashahoku = 0
                dummykurikubun.shaseigen = 0
                dummykurikubun.shaseinen = ""
                dummykurikubun.shanyugen = 0
                dummykurikubun.shanyusha = ""
                dummykurikubun.shataigen = 0
                dummykurikubun.shataisha = ""
                ' Excludes an employee when shashahoku is 2 or when characters 3–6 of the leaving
                ' date are non-zero. For example, shataisha "050331" gives Val("0331") = 331, so
                ' prnflag is 0. A blank date gives Val("") = 0, so prnflag is 1.
                If kojindata.shashahoku = 2 Then
                    dummykurikubun.kubun = 1
                    dummykurikubun.prnflag = 0
                ElseIf Val(Mid(kojindata.shataisha, 3, 4)) >= 1 Then
                    dummykurikubun.kubun = 1
                    dummykurikubun.prnflag = 0
                Else
                    dummykurikubun.kubun = 0
                    dummykurikubun.prnflag = 1
                End If
                ' Storing i keeps the slot linked to its record number. The scroll buttons and the
                ' slot toggle write and read back by this number.
                dummykurikubun.datano = i
                dummykurikubun.shano = kojindata.shano
                dummykurikubun.shacode = kojindata.shacode
                dummykurikubun.shanamae = kojindata.shanamae
                dummykurikubun.shashahoku = kojindata.shashahoku
                dummykurikubun.shaseigen = kojindata.shaseigen
                dummykurikubun.shaseinen = kojindata.shaseinen
                dummykurikubun.shanyugen = kojindata.shanyugen
                dummykurikubun.shanyusha = kojindata.shanyusha
                dummykurikubun.shataigen = kojindata.shataigen
                dummykurikubun.shataisha = kojindata.shataisha
                ' The computed amounts start at zero. Kubunnyusen(3)/(4) fill them only in memory
                ' during printing, not in the file.
                dummykurikubun.maehyoujunkenpo = 0
                dummykurikubun.maehyoujunkousei = 0
                dummykurikubun.hyoujunkenpo = 0
                dummykurikubun.hyoujunkousei = 0
                dummykurikubun.nisuu1 = 0
                dummykurikubun.sikyuu1 = 0
                dummykurikubun.nisuu2 = 0
                dummykurikubun.sikyuu2 = 0
                dummykurikubun.nisuu3 = 0
                dummykurikubun.sikyuu3 = 0
                dummykurikubun.sikyuu4 = 0
                dummykurikubun.sikyuu5 = 0

                ' Writes record i in the same position as the source record, so record numbers
                ' line up one to one.
                FilePut(kojin, dummykurikubun, i)
            Next
            FileClose(kojin)
            FileClose(5)
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on jyoutai. Case 1 fills the ten display slots. Case 2 loads record datano into
    ''' dummykurikubun. Case 3 computes the before/after standard amounts and premiums. Case 4
    ''' computes the three-month average and grades. Cases 3 and 4 work on whatever case 2 last
    ''' loaded, so case 2 must run first for the same employee.
    ''' </summary>
    Public Sub Kubunnyusen(ByVal jyoutai As Integer, ByVal datano As Integer)
        Dim file As String
        Dim kojin As Integer
        kojin = FreeFile()
        Dim syoubun As Integer
        Dim nendoukeisan As String
        Dim maxno As Integer
        file = Fname + "\kurikubun.dum"
        Select Case jyoutai
            Case 1 '新しくデータを作る
                maxno = 0
                If kaidata.maxsha >= 1 Then

                    file = Fname & "\kurikubun.dum"
                    FileOpen(kojin, file, OpenMode.Random, , , Len(dummykurikubun))

                    ' The loop bounds are fixed at entry, and hyouno rises by one each pass
                    ' alongside i, so the check below compares the current record number with
                    ' maxsha. For example, with hyouno 1 and maxsha 4, slots 0–3 get records 1–4,
                    ' slots 4–9 stay empty with kubun 9, and hyouno ends at 11.
                    For i = hyouno To hyouno + 9
                        kurikubun(maxno).datano = 0
                        kurikubun(maxno).kubun = 9
                        kurikubun(maxno).shano = 0
                        kurikubun(maxno).shanamae = ""
                        kurikubun(maxno).shanyugen = 0
                        kurikubun(maxno).shanyusha = ""
                        kurikubun(maxno).shataigen = 0
                        kurikubun(maxno).shataisha = ""
                        ' Past the last employee the slot keeps the cleared values, including
                        ' kubun 9 and datano 0, so Kubunhyou blanks it and the slot button ignores
                        ' clicks on it.
                        If kaidata.maxsha >= hyouno Then
                            FileGet(kojin, dummykurikubun, i)


                            kurikubun(maxno) = dummykurikubun

                        End If
                        hyouno += 1
                        maxno += 1
                    Next

                    FileClose(kojin)
                End If
            Case 2 'データを読む
                file = Fname & "\kurikubun.dum"
                FileOpen(kojin, file, OpenMode.Random, , , Len(dummykurikubun))

                ' Only dummykurikubun is filled. The kurikubun slots are not touched, so printing
                ' does not disturb the screen.
                FileGet(kojin, dummykurikubun, datano)
                FileClose(kojin)
                ' kojindata.shano is set from the shared sentakushano, not from the datano
                ' argument.
                kojindata.shano = sentakushano

            Case 3 '健保厚生労働省データ

                Dim syohyoujun As Long
                syohyoujun = 0
                ' Reads month 1 first and keeps its health standard amount as the reference for
                ' the month scan that follows.
                dummytuki = 1

                Call Datanyusen(9)
                syohyoujun = kyuyo.hyoujunkenpo
                ' Finds the first month from 2 to 12 whose health standard amount differs from
                ' January's. That month becomes henkoutuki, and the before and after months lie
                ' three either side. Example: a change in month 9 gives santeituki(0) = 6 and
                ' santeituki(3) = 12. Both stay within months 1 to 12 of this year's files: a change
                ' in month 2 takes the before amounts from month 1, one in month 11 the after amounts
                ' from month 12. When no month differs, henkoutuki and both santeituki
                ' entries keep what they held before, which is either the print buttons' values or
                ' an earlier employee's values in the same run.
                For i = 2 To 12
                    dummytuki = i
                    Call Datanyusen(9)
                    If syohyoujun <> kyuyo.hyoujunkenpo Then
                        henkoutuki = i
                        santeituki(0) = Max(henkoutuki - 3, 1)
                        santeituki(3) = Min(henkoutuki + 3, 12)
                        Exit For
                    End If
                Next

                ' Reads the before month and keeps its standard amounts as the mae* values.
                dummytuki = santeituki(0)
                Call Datanyusen(9)

                dummykurikubun.maehyoujunkenpo = kyuyo.hyoujunkenpo
                dummykurikubun.maehyoujunkousei = kyuyo.hyoujunkousei
                ' Copies this employee's birth era and date into the shared kojindata before the
                ' premium routines are called.
                kojindata.shaseigen = dummykurikubun.shaseigen
                kojindata.shaseinen = dummykurikubun.shaseinen


                ' Builds a yyyymmdd-style value from the year, the two-digit month and "01". For
                ' example, month 6 gives "06", and shikyuhi becomes kaidata.nen & "0601".
                nendoukeisan = Trim(Str(dummytuki))
                If Len(nendoukeisan) = 1 Then
                    nendoukeisan = "0" & nendoukeisan
                End If
                shikyuhi = kaidata.nen & nendoukeisan & "01"


                ' Kenkoukeisan and Kouseikeisan are fed through
                ' dummyhyoujunkenpo/dummyhyoujunkousei, and their results are read back from kyuyo
                ' right after.
                dummyhyoujunkenpo = dummykurikubun.maehyoujunkenpo
                dummyhyoujunkousei = dummykurikubun.maehyoujunkousei


                Call Kenkoukeisan()
                Call Kouseikeisan()


                dummykurikubun.maekenpo = kyuyo.kenpo
                dummykurikubun.maekaigo = kyuyo.kaigo
                dummykurikubun.maekousei = kyuyo.kousei



                ' The after month is read the same way. keisantuki is also set to that month
                ' before the premium calls.
                dummytuki = santeituki(3)
                keisantuki = santeituki(3)
                Call Datanyusen(9)


                dummykurikubun.hyoujunkenpo = kyuyo.hyoujunkenpo
                dummykurikubun.hyoujunkousei = kyuyo.hyoujunkousei
                nendoukeisan = Trim(Str(dummytuki))
                If Len(nendoukeisan) = 1 Then
                    nendoukeisan = "0" & nendoukeisan
                End If
                shikyuhi = kaidata.nen & nendoukeisan & "01"

                dummyhyoujunkenpo = dummykurikubun.hyoujunkenpo
                dummyhyoujunkousei = dummykurikubun.hyoujunkousei


                Call Kenkoukeisan()
                Call Kouseikeisan()

                dummykurikubun.kenpo = kyuyo.kenpo
                dummykurikubun.kaigo = kyuyo.kaigo
                dummykurikubun.kousei = kyuyo.kousei

            Case 4 '支給額のデータを所得する

                ' The before standard comes from the month just before santeituki(0). When that is
                ' month 0, it reads month 12 through Datanyusen(91). For example, santeituki(0) =
                ' 1 gives 0, which becomes 12.
                dummytuki = santeituki(0) - 1
                If dummytuki <= 0 Then
                    dummytuki = 12
                    Call Datanyusen(91)
                Else
                    Call Datanyusen(9)
                End If
                dummykurikubun.maehyoujunkenpo = kyuyo.hyoujunkenpo
                dummykurikubun.maehyoujunkousei = kyuyo.hyoujunkousei


                ' For the monthly-change mode, santeituki(1)–(3) can be zero or negative. These
                ' are moved up by 12 and read through Datanyusen(91). For example, a change month
                ' of 2 gives -1 → 11, 0 → 12, and 1, which is read through Datanyusen(9).
                dummytuki = santeituki(1)
                If dummytuki <= 0 Then
                    dummytuki = 12 + dummytuki
                    Call Datanyusen(91)
                Else
                    Call Datanyusen(9)
                End If

                dummykurikubun.nisuu1 = kyuyo.kinmuhi
                dummykurikubun.sikyuu1 = kyuyo.sougaku

                dummytuki = santeituki(2)
                If dummytuki <= 0 Then
                    dummytuki = 12 + dummytuki
                    Call Datanyusen(91)
                Else
                    Call Datanyusen(9)
                End If

                dummykurikubun.nisuu2 = kyuyo.kinmuhi
                dummykurikubun.sikyuu2 = kyuyo.sougaku

                dummytuki = santeituki(3)
                If dummytuki <= 0 Then
                    dummytuki = 12 + dummytuki
                    Call Datanyusen(91)
                Else
                    Call Datanyusen(9)
                End If

                dummykurikubun.nisuu3 = kyuyo.kinmuhi
                dummykurikubun.sikyuu3 = kyuyo.sougaku
                ' Averages only the months whose kinmuhi is 17 or more. For example, 20/15/18 days
                ' with 300000/250000/310000 gives sikyuu4 = 610000, syoubun = 2 and sikyuu5 =
                ' 305000.
                syoubun = 0

                ' The first month assigns rather than adds. When the first month fails the test,
                ' the total starts from the sikyuu4 read from the record, which Kubunyomi writes
                ' as 0.
                If dummykurikubun.nisuu1 >= 17 Then
                    dummykurikubun.sikyuu4 = dummykurikubun.sikyuu1
                    syoubun = 1

                End If
                If dummykurikubun.nisuu2 >= 17 Then
                    dummykurikubun.sikyuu4 += dummykurikubun.sikyuu2
                    syoubun += 1
                End If
                If dummykurikubun.nisuu3 >= 17 Then
                    dummykurikubun.sikyuu4 += dummykurikubun.sikyuu3
                    syoubun += 1
                End If

                dummykurikubun.sikyuu5 = 0
                If syoubun >= 1 Then
                    ' Int truncates. For example, 610001 / 2 gives 305000. With no qualifying
                    ' month, sikyuu5 stays 0 and Hyoujunkeisan leaves the new grades as they were.
                    dummykurikubun.sikyuu5 = Int(dummykurikubun.sikyuu4 / syoubun)
                End If
                ' Turns the before amounts and the sikyuu5 average into grades and new standard
                ' amounts in dummykurikubun.
                Call Hyoujunkeisan()

            Case Else 'データの更新


        End Select


    End Sub

    ''' <summary>
    ''' Looks up grades in the kenkoudata table (rows 1–49) and the kouseidata table (rows 1–31). A
    ''' row matches when ijyou &lt;= amount &lt; miman, and later matching rows overwrite earlier
    ''' ones. The before grades come from the mae* standard amounts. The new grade and standard
    ''' amount come from the sikyuu5 average, with fixed caps at the top of each table.
    ''' </summary>
    Public Sub Hyoujunkeisan()
        Dim hyoujyunnabi As String
        Dim hyoujyunnakaku As String
        Dim hyoujyunnabi2 As String
        Dim hyoujyunnakaku2 As String
        ' These grade holders are strings that start as "0". CInt converts them back, so a lookup
        ' with no matching row stores grade 0.
        hyoujyunnabi = 0
        hyoujyunnakaku = 0

        hyoujyunnabi2 = 0
        hyoujyunnakaku2 = 0
        Dim santeisikyuugaku2 As Long
        Dim syohyoujyun As Long
        Dim syohyoujyunkou As Long
        Dim syousisika2 As Long
        Dim syohyoujyun2 As Long
        Dim syohyoujyunkou2 As Long
        santeisikyuugaku2 = 0
        syohyoujyun2 = 0
        syohyoujyunkou2 = 0
        syousisika2 = 0
        ' Kenkeisan and Koukeisan run before the lookups. An IOException from them is shown in a
        ' message box and the lookups still run.
        Try
            Call Kenkeisan()
            Call Koukeisan()
        Catch e As IOException
            MessageBox.Show(e.Message, "エラー3")

        End Try

        syousisika2 = (dummykurikubun.sikyuu5)

        If dummykurikubun.maehyoujunkenpo >= 1 Then
            syohyoujyun = dummykurikubun.maehyoujunkenpo
        Else
            syohyoujyun = 0

        End If


        ' The before health grade is only looked up when a before amount exists. Otherwise
        ' maetoukyukenpo keeps the value read from the record.
        If syohyoujyun >= 1 Then
            ' At or above 1355000 the grade becomes 50 and the amount is replaced with 1390000
            ' before the table scan. A matching row for that amount overwrites the 50.
            If syohyoujyun >= 1355000 Then
                hyoujyunnabi = 50
                syohyoujyun = 1390000
            End If
            For i = 1 To 49
                If kenkoudata(i).ijyou <= syohyoujyun And kenkoudata(i).miman > syohyoujyun Then
                    hyoujyunnabi = kenkoudata(i).toukyuu
                End If
            Next
            dummykurikubun.maetoukyukenpo = CInt(hyoujyunnabi)
        End If
        If dummykurikubun.maehyoujunkousei >= 1 Then
            syohyoujyunkou = dummykurikubun.maehyoujunkousei
        Else
            syohyoujyunkou = 0


        End If


        ' The pension side follows the same pattern with cap 635000, grade 32, amount 650000 and
        ' 31 table rows.
        If syohyoujyunkou >= 1 Then
            If syohyoujyunkou >= 635000 Then
                hyoujyunnakaku = 32
                syohyoujyunkou = 650000
            End If
            For i = 1 To 31
                If kouseidata(i).ijyou <= syohyoujyunkou And kouseidata(i).miman > syohyoujyunkou Then
                    hyoujyunnakaku = kouseidata(i).toukyuu
                End If
            Next
            dummykurikubun.maetoukyukousei = CInt(hyoujyunnakaku)


        End If


        If syousisika2 >= 1 Then
            ' Above the cap the table is not scanned. The grade is 50 and the standard is 1390000
            ' directly.
            If syousisika2 >= 1355000 Then

                hyoujyunnabi2 = 50
                syohyoujyun2 = 1390000

            Else
                santeisikyuugaku2 = syousisika2
                For i = 1 To 49
                    If kenkoudata(i).ijyou <= santeisikyuugaku2 And kenkoudata(i).miman > santeisikyuugaku2 Then
                        hyoujyunnabi2 = kenkoudata(i).toukyuu
                        syohyoujyun2 = kenkoudata(i).hyoujun

                    End If
                Next
            End If
            ' The new health values are stored only when kyuyo.kenpo, as left by the earlier
            ' calls, is at least 1. Otherwise both are zeroed, and Hyoujidata then prints no
            ' health grade.
            If kyuyo.kenpo >= 1 Then
                dummykurikubun.toukyukenpo = CInt(hyoujyunnabi2)
                dummykurikubun.hyoujunkenpo = syohyoujyun2
            Else
                dummykurikubun.toukyukenpo = 0
                dummykurikubun.hyoujunkenpo = 0
            End If

            ' The same cap-or-scan rule for pension: 32 and 650000 at or above 635000, otherwise
            ' the kouseidata row whose range holds the average.
            If syousisika2 >= 635000 Then

                hyoujyunnakaku2 = 32
                syohyoujyunkou2 = 650000
            Else
                santeisikyuugaku2 = syousisika2
                For i = 1 To 31
                    If kouseidata(i).ijyou <= santeisikyuugaku2 And kouseidata(i).miman > santeisikyuugaku2 Then
                        hyoujyunnakaku2 = kouseidata(i).toukyuu
                        syohyoujyunkou2 = kouseidata(i).hyoujun
                    End If
                Next
            End If

            ' As on the health side, the kyuyo.kousei premium decides whether the new pension
            ' grade is kept or zeroed.
            If kyuyo.kousei >= 1 Then
                dummykurikubun.toukyukousei = CInt(hyoujyunnakaku2)
                dummykurikubun.hyoujunkousei = syohyoujyunkou2

            Else
                dummykurikubun.toukyukousei = 0
                dummykurikubun.hyoujunkousei = 0
            End If


        End If

    End Sub


    ''' <summary>
    ''' Exits when another copy of this process is running. Otherwise it scales the form, loads
    ''' shared data, rebuilds kurikubun.dum and shows the first ten employees.
    ''' </summary>
    Private Sub Frmkohokenprn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The array from GetProcessesByName includes the current process, so an upper bound above
        ' 0 means at least two are running, and End stops this one.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If
        ' The client size before and after maximizing is captured, and both sizes are passed to
        ' Kakudai to rescale the controls.
        With Me.ClientSize
            maeheight = .Height
            maewidth = .Width
        End With

        Me.WindowState = FormWindowState.Maximized
        With Me.ClientSize
            goheight = .Height
            gowidth = .Width
        End With
        Me.Height = goheight
        Me.Width = gowidth

        Call Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

        ' The order matters. Datanyusen(10) runs first, then Kubunyomi writes the file that
        ' Kubunnyusen(1) reads, and Kubunhyou displays the slots that call filled.
        Call Datanyusen(10)

        hyouno = 1
        Call Kubunyomi()
        Call Kubunnyusen(1, 0)
        Call Kubunhyou()


    End Sub

    ''' <summary>
    ''' Shows the ten slots. Empty slots come from kubun, and the mark comes from prnflag.
    ''' </summary>
    Private Sub Kubunhyou()
        Dim shamei As String
        Dim kubunma As String
        Dim shano As String
        Dim nyubi As String
        Dim tainbi As String

        shamei = ""
        kubunma = ""
        shano = ""
        nyubi = ""
        tainbi = ""

        For i = 0 To 9


            ' Loaded rows show × when prnflag is 0 and ○ when it is 1. Rows with any other kubun,
            ' such as the empty slots set to 9, show nothing.
            If (kurikubun(i).kubun = 1 Or kurikubun(i).kubun = 0) And kurikubun(i).prnflag = 0 Then
                kubunma = "×"
                shano = Str(kurikubun(i).shano)
                shamei = kurikubun(i).shanamae

            ElseIf kurikubun(i).kubun = 1 Or kurikubun(i).kubun = 0 Then
                kubunma = "○"
                shano = Str(kurikubun(i).shano)
                shamei = kurikubun(i).shanamae

            Else
                kubunma = ""
                shamei = ""
                shano = ""
            End If
            ' Dates are built only for loaded rows. Empty slots clear both date texts so no stale
            ' text remains from the previous scroll position.
            If kurikubun(i).kubun = 1 Or kurikubun(i).kubun = 0 Then
                nyubi = ""
                Select Case kurikubun(i).shanyugen
                    ' Only shanyugen 4 (平成) and 5 (令和) set nyubi. For 1 to 3, nyubi stays empty. A
                    ' date is shown only when its day part is 1 or more.
                    Case 4, 5
                        If Val(Trim(Mid(kurikubun(i).shanyusha, 5, 2))) >= 1 Then
                            ' For example, shanyugen 5 with shanyusha "020415" gives 令和02年04月15日.
                            nyubi = If(kurikubun(i).shanyugen = 5, "令和", "平成") & Mid(kurikubun(i).shanyusha, 1, 2) & "年" & Mid(kurikubun(i).shanyusha, 3, 2) & "月" & Mid(kurikubun(i).shanyusha, 5, 2) & "日"
                        Else
                            nyubi = ""

                        End If


                    Case 1

                    Case 2

                    Case 3


                End Select

                ' The leaving date is shown whenever its day part is 1 or more. Era code 5 gives
                ' 令和, and every other code gives 平成.
                If Val(Trim(Mid(kurikubun(i).shataisha, 5, 2))) >= 1 Then
                    tainbi = If(kurikubun(i).shataigen = 5, "令和", "平成") & Mid(kurikubun(i).shataisha, 1, 2) & "年" & Mid(kurikubun(i).shataisha, 3, 2) & "月" & Mid(kurikubun(i).shataisha, 5, 2) & "日"

                Else
                    tainbi = ""
                End If

            Else
                nyubi = ""
                tainbi = ""
            End If
            ' Each slot index is routed to its own set of five controls. The control names end in
            ' the same digit as the slot.
            Select Case i
                Case 0

                    kubun0.Text = kubunma
                    simei0.Text = shamei
                    no0.Text = shano
                    nyunen0.Text = nyubi
                    tainen0.Text = tainbi


                Case 1

                    kubun1.Text = kubunma
                    simei1.Text = shamei
                    no1.Text = shano
                    nyunen1.Text = nyubi
                    tainen1.Text = tainbi


                Case 2

                    kubun2.Text = kubunma
                    simei2.Text = shamei
                    no2.Text = shano
                    nyunen2.Text = nyubi
                    tainen2.Text = tainbi


                Case 3

                    kubun3.Text = kubunma
                    simei3.Text = shamei
                    no3.Text = shano
                    nyunen3.Text = nyubi
                    tainen3.Text = tainbi


                Case 4

                    kubun4.Text = kubunma
                    simei4.Text = shamei
                    no4.Text = shano
                    nyunen4.Text = nyubi
                    tainen4.Text = tainbi


                Case 5

                    kubun5.Text = kubunma
                    simei5.Text = shamei
                    no5.Text = shano
                    nyunen5.Text = nyubi
                    tainen5.Text = tainbi


                Case 6

                    kubun6.Text = kubunma
                    simei6.Text = shamei
                    no6.Text = shano
                    nyunen6.Text = nyubi
                    tainen6.Text = tainbi


                Case 7

                    kubun7.Text = kubunma
                    simei7.Text = shamei
                    no7.Text = shano
                    nyunen7.Text = nyubi
                    tainen7.Text = tainbi


                Case 8

                    kubun8.Text = kubunma
                    simei8.Text = shamei
                    no8.Text = shano
                    nyunen8.Text = nyubi
                    tainen8.Text = tainbi


                Case 9

                    kubun9.Text = kubunma
                    simei9.Text = shamei
                    no9.Text = shano
                    nyunen9.Text = nyubi
                    tainen9.Text = tainbi


            End Select
        Next
    End Sub

    ''' <summary>
    ''' Sets up a print preview. Page state and the months used by the calculations are reset here,
    ''' because PrintPage continues from whatever sentakushano and tyousei hold.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CsmDocument1.DefaultPageSettings.Landscape = True
        sentakushano = 0
        ' Restarts printing at the first record, with the first-page offset of 60 that leaves room
        ' for the heading.
        tyousei = 60


        ' In the base-calculation mode the months are fixed. santeituki(0) is the change month 9,
        ' and (1)–(3) are months 4, 5 and 6.
        If CheckBox1.Checked = True Then
            hyoukeisantuki = 9
            shikyuhi = kaidata.nen & "0901"

            santeituki(0) = 9
            santeituki(1) = 4
            santeituki(2) = 5
            santeituki(3) = 6

        End If
        If CheckBox2.Checked = True Then
            ' In monthly-change mode, month m from dentukinyu gives change month m and the three
            ' months before it. For example, m = 8 gives 8, 5, 6, 7, and m = 2 gives 2, -1, 0, 1,
            ' which Kubunnyusen(4) and Hyoujiwaku wrap by adding 12.
            hyoukeisantuki = CInt(Val(dentukinyu.Value))
            dummytuki = hyoukeisantuki
            shikyuhi = kaidata.nen & Format(dummytuki, "00") & "01"
            santeituki(0) = dummytuki
            santeituki(1) = dummytuki - 3
            santeituki(2) = dummytuki - 2
            santeituki(3) = dummytuki - 1


        End If
        ' With neither box ticked, santeituki gets the same fixed months. For the comparison
        ' sheet, Kubunnyusen(3) then replaces (0) and (3) with the months around the first change
        ' it finds.
        If CheckBox1.Checked = False And CheckBox2.Checked = False Then
            shikyuhi = kaidata.nen & "0901"
            hyoukeisantuki = 9

            santeituki(0) = 9
            santeituki(1) = 4
            santeituki(2) = 5
            santeituki(3) = 6

        End If


        ' The preview dialog renders the pages by raising CsmDocument1's PrintPage once per page.
        PrintPreviewDialog1.Document = CsmDocument1
        PrintPreviewDialog1.ShowDialog()

    End Sub

    ''' <summary>
    ''' Renders one page of up to six employee rows. Progress is kept in sentakushano and tyousei
    ''' across calls, and HasMorePages asks for another page until every selected record has been
    ''' printed.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage
        'ユーザ定義
        Dim gr As Graphics
        gr = e.Graphics
        Dim xso As Single
        Dim yso As Single
        Dim myFormat As New StringFormat()
        Dim wd As Single = 0.25
        Dim p As New Pen(Color.Black, wd)
        Dim sb As New SolidBrush(Color.LightYellow)
        Dim size As Integer = 10
        Dim style As Integer = 0
        Dim red As Integer = 0
        Dim green As Integer = 0
        Dim suzi As Integer

        Dim myFont As Font = New Font("ＭＳ Ｐ明朝", size, System.Drawing.FontStyle.Regular)


        '座標の初期化
        CsmDocument1 _
            .kihonsettei(xso, yso, gr)

        'フォント初期設定
        CsmDocument1.setfont(myFont, size, style, red, green)

        ' In comparison mode, an empty month box is set to 7 and that value is copied into
        ' keisantuki and hyoukeisantuki.
        If CheckBox1.Checked = False And CheckBox2.Checked = False AndAlso Val(dentukinyu.Value) = 0 Then
            dentukinyu.Text = 7
            keisantuki = CInt(Val(dentukinyu.Value))
            hyoukeisantuki = CInt(Val(dentukinyu.Value))
        End If

        ' prnmax counts every record after sentakushano with prnflag 1, including those with
        ' shashahoku 2 that the loop below does not print.
        prnmax = 0
        For i = sentakushano + 1 To kaidata.maxsha
            Call Kubunnyusen(2, i)
            If dummykurikubun.prnflag = 1 Then

                prnmax += 1
            End If
        Next

        ' suzi is 0 here, a local that starts fresh on each page. The frame and, on the first
        ' page, the heading are drawn before any row.
        Call Hyoujiwaku(suzi, xso, yso, myFont, myFormat, p, sb, gr)
        Do
            ' Each pass loads the next record and computes it, whether or not it will be printed.
            ' The comparison sheet uses case 3, and either checkbox mode uses case 4.
            sentakushano += 1
            Call Kubunnyusen(2, sentakushano)
            If CheckBox1.Checked = True Or CheckBox2.Checked = True Then
                Call Kubunnyusen(4, sentakushano)
            Else
                Call Kubunnyusen(3, sentakushano)
            End If
            ' Only selected employees whose shashahoku is not 2 take a row. suzi is both the row
            ' count and the row position for Hyoujidata.
            If dummykurikubun.prnflag = 1 And dummykurikubun.shashahoku <> 2 Then
                suzi += 1

                Call Hyoujidata(suzi, xso, yso, myFont, myFormat, gr)

            End If

            ' A page stops after six rows, at the last employee, or once the rows drawn equal the
            ' records still selected. When prnmax is 0, this exits after the first record and the
            ' page holds only the frame.
            If sentakushano = kaidata.maxsha Or suzi = 6 Or prnmax = suzi Then
                Exit Do
            End If

        Loop


        If sentakushano = kaidata.maxsha Or prnmax = suzi Then
            'ページ印刷の終了を通知
            e.HasMorePages = False
            ' Resetting sentakushano and tyousei lets a second rendering, such as printing from the
            ' preview window, start again from record 1 with the heading.
            sentakushano = 0
            tyousei = 60

        ElseIf suzi = 6 Then
            suzi = 0
            tyousei = 0
            e.HasMorePages = True

        End If

        ' The font, pen, brush and format were created for this page and are released before
        ' returning.
        myFormat.Dispose()
        'ペンの終了処理
        p.Dispose()
        'ブラシの終了処理
        sb.Dispose()
        '
        'フォントの終了処理
        myFont.Dispose()

        'グラフィックスの解放
        gr.Dispose()

    End Sub
    ''' <summary>
    ''' Draws the page frame and column headings. When tyousei is non-zero, meaning the first page,
    ''' it also draws the heading: a letter-style heading for the comparison sheet, or a title line
    ''' for the checkbox modes. Every vertical position is shifted down by tyousei.
    ''' </summary>
    Private Sub Hyoujiwaku(ByVal row As Single,
                                     ByVal lm As Single,
                                     ByVal tm As Single,
                                     ByVal sfont As Font,
                                     ByVal sdrawformat As StringFormat,
                                     ByVal spen As Pen,
                                     ByVal sbrush As SolidBrush,
                                     ByVal g As Graphics)
        Dim suu As Single
        Dim direction As String
        Dim rotatetext As String

        With CsmDocument1
            If tyousei <> 0 Then
                If CheckBox1.Checked = False And CheckBox2.Checked = False Then
                    .setfont(sfont, 10, 0, 0, 0)
                    ' A year of 31 or more has 30 subtracted for the 令和 heading. For example, nen
                    ' "32" prints as 2, and a smaller year prints unchanged.
                    If Val(kaidata.nen) >= 31 Then
                        rotatetext = Str(Val(kaidata.nen) - 30)
                    Else
                        rotatetext = kaidata.nen
                    End If
                    .hyoujitext(100, 15, "令和 " & rotatetext & "年　" _
                                & Str(hyoukeisantuki) & "月吉日", 0,
                               lm, tm, sfont, sdrawformat, 0, g)
                    .setfont(sfont, 14, 1, 1, 0)
                    .hyoujitext(30, 20, Trim(kaidata.shogo) & " 　 御中", 0,
                           lm, tm, sfont, sdrawformat, 0, g)
                    .setfont(sfont, 10, 0, 0, 0)
                    rotatetext = "山田一郎税理士事務所"
                    .hyoujitext(80, 30, rotatetext, 0,
                            lm, tm, sfont, sdrawformat, 0, g)
                    rotatetext = "税理士　山田一郎"
                    .hyoujitext(90, 35, rotatetext, 0,
                               lm, tm, sfont, sdrawformat, 0, g)
                    .setfont(sfont, 12, 0, 0, 0)
                    rotatetext = "個人報酬月額・保険料が下記の通り変更になります"
                    .hyoujitext(30, 50, rotatetext, 0,
                               lm, tm, sfont, sdrawformat, 0, g)
                    .setfont(sfont, 10, 1, 1, 0)
                    rotatetext = "  記  "
                    .hyoujitext(80, 65, rotatetext, 0,
                               lm, tm, sfont, sdrawformat, 0, g)
                    ' CheckBox3 adds a block of step-by-step instructions to the right of the
                    ' letter heading.
                    If CheckBox3.Checked = True Then
                        .setfont(sfont, 14, 1, 1, 0)
                        rotatetext = "給料計算の「個人報酬月額の変更」のお願い"
                        .hyoujitext(150, 20, rotatetext, 0,
                               lm, tm, sfont, sdrawformat, 0, g)
                        .setfont(sfont, 10, 0, 0, 0)
                        rotatetext = "以下の手順により、変更お願いします"
                        .hyoujitext(150, 30, rotatetext, 0,
                               lm, tm, sfont, sdrawformat, 0, g)
                        rotatetext = "給料メニューの「その他」をクリック"
                        .hyoujitext(150, 35, rotatetext, 0,
                               lm, tm, sfont, sdrawformat, 0, g)
                        rotatetext = "「個人報酬月額の変更」をクリック"
                        .hyoujitext(150, 40, rotatetext, 0,
                               lm, tm, sfont, sdrawformat, 0, g)
                        rotatetext = "変更者を数字で選択"
                        .hyoujitext(150, 45, rotatetext, 0,
                               lm, tm, sfont, sdrawformat, 0, g)
                        rotatetext = "健康保険の変更月の枠をクリックし、金額を入力しEnterキーを押す"
                        .hyoujitext(150, 50, rotatetext, 0,
                               lm, tm, sfont, sdrawformat, 0, g)
                        rotatetext = "厚生年金の変更月の枠をクリックし、金額を入力しEnterキーを押す"
                        .hyoujitext(150, 55, rotatetext, 0,
                               lm, tm, sfont, sdrawformat, 0, g)
                        rotatetext = "「はい」をクリック"
                        .hyoujitext(150, 60, rotatetext, 0,
                               lm, tm, sfont, sdrawformat, 0, g)

                    End If

                    For suu = 1 To 6


                        .hyouLine(20, 20 + (suu * 15) + tyousei, 280, 20 + (suu * 15) + tyousei, 0, 0,
                                  lm, tm, spen, sbrush, g)
                    Next

                Else
                    .setfont(sfont, 14, 1, 1, 0)
                    ' CheckBox1 uses a fixed title. CheckBox2 appends its text to the change month
                    ' number from santeituki(0).
                    rotatetext = Str(santeituki(0))
                    If CheckBox1.Checked = True Then
                        rotatetext = "７月届出の「算定基礎」資料"
                    End If
                    If CheckBox2.Checked = True Then
                        rotatetext = rotatetext + "月 届出の「月額変更」資料"
                    End If
                    If Val(kaidata.nen) >= 31 Then
                        direction = Str(Val(kaidata.nen) - 30)
                    Else
                        direction = kaidata.nen
                    End If

                    .hyoujitext(100, 35, "令和　" & direction & "年　" & rotatetext, 0,
                           lm, tm, sfont, sdrawformat, 0, g)
                    .setfont(sfont, 10, 1, 1, 0)

                    .hyoujitext(20, 65, Trim(kaidata.shogo), 0,
                           lm, tm, sfont, sdrawformat, 0, g)

                End If

            End If

            ' The outer and inner rectangles and ten rule lines are spaced 15 units apart from 20
            ' + tyousei. This matches Hyoujidata, where row r sits at about 25 + r*15 + tyousei.
            .hyouRectangle(15, 10 + tyousei, 290, 200, 0, 0,
                           lm, tm, spen, sbrush, g)
            .hyouRectangle(20, 20 + tyousei, 280, 185, 0, 0,
                          lm, tm, spen, sbrush, g)


            '横線
            For suu = 1 To 10

                .hyouLine(20, 20 + (suu * 15) + tyousei, 280, 20 + (suu * 15) + tyousei, 0, 0,
                                  lm, tm, spen, sbrush, g)
            Next
            '縦線
            '区分
            .hyouLine(30, 20 + tyousei, 30, 185, 0, 0,
                            lm, tm, spen, sbrush, g)
            '氏名
            .hyouLine(70, 20 + tyousei, 70, 185, 0, 0,
                            lm, tm, spen, sbrush, g)
            '入社年月
            .hyouLine(95, 20 + tyousei, 95, 185, 0, 0,
                            lm, tm, spen, sbrush, g)
            ' The column dividers start at the shifted top but all end at 185.
            .hyouLine(120, 20 + tyousei, 120, 185, 0, 0,
                           lm, tm, spen, sbrush, g)
            .hyouLine(150, 20 + tyousei, 150, 185, 0, 0,
                           lm, tm, spen, sbrush, g)
            .hyouLine(180, 20 + tyousei, 180, 185, 0, 0,
                           lm, tm, spen, sbrush, g)
            .hyouLine(210, 20 + tyousei, 210, 185, 0, 0,
                           lm, tm, spen, sbrush, g)
            .hyouLine(240, 20 + tyousei, 240, 185, 0, 0,
                           lm, tm, spen, sbrush, g)

            .setfont(sfont, 8, 0, 0, 0)
            .hyoujitext(21, 28 + tyousei, "社員", 0,
                               lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(43, 28 + tyousei, "氏名", 0,
                               lm, tm, sfont, sdrawformat, 0, g)


            .hyoujitext(78, 28 + tyousei, "生年月日", 0,
                               lm, tm, sfont, sdrawformat, 0, g)


            ' The comparison sheet labels two lines per row: new values on the upper line and
            ' before values on the lower line. The checkbox modes label three month lines plus the
            ' total, average, standards and a comment.
            If CheckBox1.Checked = False And CheckBox2.Checked = False Then

                .hyoujitext(100, 25 + tyousei, "新・標準健保", 0,
                                lm, tm, sfont, sdrawformat, 0, g)

                .hyoujitext(125, 25 + tyousei, "新・標準厚生", 0,
                                lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(100, 30 + tyousei, "前・標準健保", 0,
                                lm, tm, sfont, sdrawformat, 0, g)

                .hyoujitext(125, 30 + tyousei, "前・標準厚生", 0,
                                lm, tm, sfont, sdrawformat, 0, g)

                .hyoujitext(155, 25 + tyousei, "新・健保保険料", 0,
                            lm, tm, sfont, sdrawformat, 0, g)

                .hyoujitext(185, 25 + tyousei, "新・介護保険料", 0,
                            lm, tm, sfont, sdrawformat, 0, g)

                .hyoujitext(215, 25 + tyousei, "新・厚生保険料", 0,
                            lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(155, 30 + tyousei, "前・健保保険料", 0,
                            lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(185, 30 + tyousei, "前・介護保険料", 0,
                            lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(215, 30 + tyousei, "前・厚生保険料", 0,
                            lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(245, 30 + tyousei, "変更年月", 0,
                            lm, tm, sfont, sdrawformat, 0, g)


            Else
                Dim mae1 As Integer
                Dim mae2 As Integer
                Dim mae3 As Integer
                ' The month labels wrap zero or negative months the same way Kubunnyusen(4) does.
                ' For example, -1 is shown as 11.
                mae1 = santeituki(1)
                If santeituki(1) <= 0 Then
                    mae1 = santeituki(1) + 12
                End If
                mae2 = santeituki(2)
                If santeituki(2) <= 0 Then
                    mae2 = santeituki(2) + 12
                End If
                mae3 = santeituki(3)
                If santeituki(3) <= 0 Then
                    mae3 = santeituki(3) + 12
                End If
                .hyoujitext(97, 23 + tyousei, Str(mae1) & "月日数", 0,
                            lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(97, 27 + tyousei, Str(mae2) & "月日数", 0,
                                       lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(97, 31 + tyousei, Str(mae3) & "月日数", 0,
                                       lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(125, 23 + tyousei, Str(mae1) & "月支給額", 0,
                            lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(125, 27 + tyousei, Str(mae2) & "月支給額", 0,
                                       lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(125, 31 + tyousei, Str(mae3) & "月支給額", 0,
                                       lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(156, 23 + tyousei, "合計支給額", 0,
                                      lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(156, 27 + tyousei, "平均支給額", 0,
                                      lm, tm, sfont, sdrawformat, 0, g)

                .hyoujitext(185, 25 + tyousei, "新・標準健保", 0,
                            lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(215, 25 + tyousei, "新・標準厚生", 0,
                            lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(185, 30 + tyousei, "前・標準健保", 0,
                            lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(215, 30 + tyousei, "前・標準厚生", 0,
                            lm, tm, sfont, sdrawformat, 0, g)

                .hyoujitext(245, 27 + tyousei, "コメント", 0,
                                      lm, tm, sfont, sdrawformat, 0, g)

            End If
        End With
    End Sub
    ''' <summary>
    ''' Draws one employee row at position row from dummykurikubun. Code, name and birth date come
    ''' first, then either the before/after amounts with a change note, or the day counts, pay,
    ''' average, grades and a change note. Standard amounts are shown in thousands.
    ''' </summary>
    Public Sub Hyoujidata(ByVal row As Single,
                                     ByVal lm As Single,
                                     ByVal tm As Single,
                                     ByVal sfont As Font,
                                     ByVal sdrawformat As StringFormat,
                                     ByVal g As Graphics)

        Dim suu As Integer
        Dim direction As Long
        Dim rotatetext As String
        Dim inji As Integer

        With CsmDocument1
            suu = 0
            .setfont(sfont, 9, 0, 0, 0)
            .setsuumoji(1, sdrawformat)
            ' shacode is printed as a number through hyoujinum.
            direction = dummykurikubun.shacode
            .hyoujinum(27, 25 + (row * 15) + tyousei, direction, suu, 3, _
                       lm, tm, sfont, sdrawformat, 0, g)
            rotatetext = dummykurikubun.shanamae
            .hyoujitext(40, 28 + (row * 15) + tyousei, rotatetext, suu, _
                               lm, tm, sfont, sdrawformat, 0, g)
            ' Birth era codes 1–4 get the letters M, T, S and H. Any other code leaves the birth
            ' date blank.
            Select Case dummykurikubun.shaseigen
                Case 1
                    rotatetext = "M." & Mid(dummykurikubun.shaseinen, 1, 2) & "." &
                    Mid(dummykurikubun.shaseinen, 3, 2) & "." & Mid(dummykurikubun.shaseinen, 5, 2)
                Case 2
                    rotatetext = "T." & Mid(dummykurikubun.shaseinen, 1, 2) & "." &
                    Mid(dummykurikubun.shaseinen, 3, 2) & "." & Mid(dummykurikubun.shaseinen, 5, 2)
                Case 3
                    rotatetext = "S." & Mid(dummykurikubun.shaseinen, 1, 2) & "." &
                    Mid(dummykurikubun.shaseinen, 3, 2) & "." & Mid(dummykurikubun.shaseinen, 5, 2)
                Case 4
                    rotatetext = "H." & Mid(dummykurikubun.shaseinen, 1, 2) & "." &
                    Mid(dummykurikubun.shaseinen, 3, 2) & "." & Mid(dummykurikubun.shaseinen, 5, 2)
                Case Else
                    rotatetext = ""
            End Select
            .hyoujitext(77, 28 + (row * 15) + tyousei, rotatetext, suu, _
                               lm, tm, sfont, sdrawformat, 0, g)
            If CheckBox1.Checked = False And CheckBox2.Checked = False Then
                .setsuumoji(1, sdrawformat)
                .setfont(sfont, 10, 0, 0, 0)
                ' Standard amounts are divided by 1000 and CLng rounds the result. For example,
                ' 305000 prints as 305, and anything under 1000 prints as 0.
                If dummykurikubun.maehyoujunkenpo >= 1000 Then
                    direction = CLng(dummykurikubun.maehyoujunkenpo / 1000)
                Else
                    direction = 0

                End If

                .hyoujinum(115, 30 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                If dummykurikubun.maehyoujunkousei >= 1000 Then
                    direction = CLng(dummykurikubun.maehyoujunkousei / 1000)
                Else
                    direction = 0

                End If

                .hyoujinum(145, 30 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                If dummykurikubun.hyoujunkenpo >= 1000 Then
                    direction = CLng(dummykurikubun.hyoujunkenpo / 1000)
                Else
                    direction = 0

                End If

                .hyoujinum(115, 25 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                If dummykurikubun.hyoujunkousei >= 1000 Then
                    direction = CLng(dummykurikubun.hyoujunkousei / 1000)
                Else
                    direction = 0

                End If

                .hyoujinum(145, 25 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                ' The premiums are printed unscaled, with the new amounts on the upper line and
                ' the before amounts on the lower line.
                direction = CLng(dummykurikubun.kenpo)
                .hyoujinum(175, 25 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                direction = CLng(dummykurikubun.kaigo)
                .hyoujinum(205, 25 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                direction = CLng(dummykurikubun.kousei)
                .hyoujinum(235, 25 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                direction = CLng(dummykurikubun.maekenpo)
                .hyoujinum(175, 30 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                direction = CLng(dummykurikubun.maekaigo)
                .hyoujinum(205, 30 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                direction = CLng(dummykurikubun.maekousei)
                .hyoujinum(235, 30 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)

                ' Any difference between the before and new standard amounts, on either the health
                ' or the pension side, prints the change month henkoutuki from Kubunnyusen(3).
                inji = 0

                If dummykurikubun.maehyoujunkenpo <> dummykurikubun.hyoujunkenpo Then
                    inji = 1
                End If
                If inji = 1 Or dummykurikubun.maehyoujunkousei <> dummykurikubun.hyoujunkousei Then
                    inji = 1
                End If
                If inji = 1 Then
                    rotatetext = Str(henkoutuki) & "  月より変更します"
                Else
                    rotatetext = "変更ありません"
                End If

                .hyoujitext(245, 23 + (row * 15) + tyousei, rotatetext, suu, _
                     lm, tm, sfont, sdrawformat, 0, g)

            Else
                ' The three month day counts and pay amounts go on three lines, with the total and
                ' average beside them.
                Dim syudeisu As Double
                syudeisu = dummykurikubun.nisuu1
                .hyoujinum(110, 23 + (row * 15) + tyousei, syudeisu, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                syudeisu = dummykurikubun.nisuu2
                .hyoujinum(110, 27 + (row * 15) + tyousei, syudeisu, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                syudeisu = dummykurikubun.nisuu3
                .hyoujinum(110, 31 + (row * 15) + tyousei, syudeisu, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                direction = CLng(dummykurikubun.sikyuu1)
                .hyoujinum(140, 23 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                direction = CLng(dummykurikubun.sikyuu2)
                .hyoujinum(140, 27 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                direction = CLng(dummykurikubun.sikyuu3)
                .hyoujinum(140, 31 + (row * 15) + tyousei, direction, suu, 7, _
                        lm, tm, sfont, sdrawformat, 0, g)
                direction = CLng(dummykurikubun.sikyuu4)
                .hyoujinum(170, 23 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                direction = CLng(dummykurikubun.sikyuu5)
                .hyoujinum(170, 27 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                If dummykurikubun.maehyoujunkenpo >= 1000 Then
                    direction = CLng(dummykurikubun.maehyoujunkenpo / 1000)
                Else
                    direction = 0

                End If

                .hyoujinum(205, 30 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                .setfont(sfont, 8, 0, 0, 0)

                ' The before grade label is drawn only when the before standard shows at least 1
                ' in thousands, which depends on the value just assigned to direction.
                If direction >= 1 Then
                    rotatetext = Str(dummykurikubun.maetoukyukenpo) & " 等級"
                    .hyoujitext(180, 30 + (row * 15) + tyousei, rotatetext, suu, _
                           lm, tm, sfont, sdrawformat, 0, g)
                End If
                .setfont(sfont, 9, 0, 0, 0)

                If dummykurikubun.maehyoujunkousei >= 1000 Then
                    direction = CLng(dummykurikubun.maehyoujunkousei / 1000)
                Else
                    direction = 0

                End If
                .hyoujinum(230, 30 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                .setfont(sfont, 8, 0, 0, 0)
                If direction >= 1 Then
                    rotatetext = Str(dummykurikubun.maetoukyukousei) & " 等級"
                    .hyoujitext(210, 30 + (row * 15) + tyousei, rotatetext, suu, _
                           lm, tm, sfont, sdrawformat, 0, g)

                End If

                .setfont(sfont, 9, 0, 0, 0)
                If dummykurikubun.hyoujunkenpo >= 1000 Then
                    direction = CLng(dummykurikubun.hyoujunkenpo / 1000)
                Else
                    direction = 0

                End If

                .hyoujinum(205, 25 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                ' The new grade label needs a grade of 1 or more. Hyoujunkeisan sets 0 when the
                ' premium check fails.
                If dummykurikubun.toukyukenpo >= 1 Then
                    .setfont(sfont, 8, 0, 0, 0)
                    rotatetext = Str(dummykurikubun.toukyukenpo) & " 等級"
                    .hyoujitext(180, 25 + (row * 15) + tyousei, rotatetext, suu, _
                           lm, tm, sfont, sdrawformat, 0, g)
                    .setfont(sfont, 9, 0, 0, 0)
                End If
                If dummykurikubun.hyoujunkousei >= 1000 Then
                    direction = CLng(dummykurikubun.hyoujunkousei / 1000)
                Else
                    direction = 0

                End If

                .hyoujinum(230, 25 + (row * 15) + tyousei, direction, suu, 7, _
                           lm, tm, sfont, sdrawformat, 0, g)
                If dummykurikubun.toukyukousei >= 1 Then
                    .setfont(sfont, 8, 0, 0, 0)
                    rotatetext = Str(dummykurikubun.toukyukousei) & " 等級"
                    .hyoujitext(210, 25 + (row * 15) + tyousei, rotatetext, suu, _
                           lm, tm, sfont, sdrawformat, 0, g)
                    .setfont(sfont, 9, 0, 0, 0)
                End If

                ' In monthly-change mode a change is announced only for a grade gap of 2 or more.
                ' For example, health moving from 20 to 22 prints the change even if pension moves
                ' from 18 to 19. Gaps of 1 on both sides print the within-one-grade note.
                If CheckBox2.Checked Then
                    If dummykurikubun.toukyukenpo >= 1 Then
                        If dummykurikubun.toukyukenpo - dummykurikubun.maetoukyukenpo >= 2 Or dummykurikubun.toukyukenpo - dummykurikubun.maetoukyukenpo <= -2 Then
                            inji = 1
                        Else
                            inji = 0

                        End If
                    End If

                    If dummykurikubun.toukyukousei >= 1 Then
                        If inji = 1 Or dummykurikubun.toukyukousei - dummykurikubun.maetoukyukousei >= 2 Or dummykurikubun.toukyukousei - dummykurikubun.maetoukyukousei <= -2 Then
                            inji = 1
                        Else
                            inji = 0

                        End If

                    End If


                    If inji = 1 Then
                        rotatetext = Str(santeituki(0)) & " 月より変更します"
                    Else
                        .setfont(sfont, 7, 0, 0, 0)
                        rotatetext = "１等級以内の為、変更ありません"

                    End If
                Else
                    ' In base-calculation mode any grade difference on either side counts as a
                    ' change. When a new grade is 0, its side is skipped and inji keeps the
                    ' earlier side's result or its starting 0.
                    If dummykurikubun.toukyukenpo >= 1 Then
                        If dummykurikubun.toukyukenpo = dummykurikubun.maetoukyukenpo Then
                            inji = 0
                        Else
                            inji = 1

                        End If
                    End If

                    If dummykurikubun.toukyukousei >= 1 Then
                        If inji = 1 Or dummykurikubun.toukyukousei <> dummykurikubun.maetoukyukousei Then
                            inji = 1
                        Else
                            inji = 0

                        End If

                    End If


                    If inji = 1 Then
                        rotatetext = Str(santeituki(0)) & " 月より変更します"
                    Else
                        .setfont(sfont, 7, 0, 0, 0)
                        rotatetext = "変更ありません"

                    End If
                End If
                .hyoujitext(245, 23 + (row * 15) + tyousei, rotatetext, suu, _
                     lm, tm, sfont, sdrawformat, 0, g)

            End If
        End With

    End Sub

    ''' <summary>
    ''' Closes this form and makes the open form named frmhyouname visible again.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()

        Application.OpenForms.Item("frmhyouname").Visible = True
    End Sub


    ''' <summary>
    ''' One handler serves all ten slot buttons. It toggles whether that employee is printed and
    ''' saves the choice to kurikubun.dum at once, where PrintPage reads it through Kubunnyusen(2).
    ''' </summary>
    Private Sub Kubun0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kubun2.Click, kubun6.Click, kubun5.Click, kubun4.Click, kubun3.Click, kubun1.Click, kubun9.Click, kubun8.Click, kubun7.Click, kubun0.Click
        sentakushano = 0

        Dim namae As String
        Dim suuji As Integer
        ' The slot index comes from the button name. For example, "kubun3" minus "kubun" gives 3.
        suuji = Val(Trim(CType(sender, Button).Name.Replace("kubun", "")))
        ' Empty slots have datano 0, so clicking them does nothing.
        If kurikubun(suuji).datano < 1 Then Exit Sub
        namae = ""
        ' Toggles prnflag only. kubun stays as it was; Kubunhyou draws the mark from prnflag.
        If kurikubun(suuji).prnflag = 0 Then
            kurikubun(suuji).prnflag = 1
            namae = "○"

        Else
            kurikubun(suuji).prnflag = 0
            namae = "×"
        End If
        Select Case suuji
            Case 0
                kubun0.Text = namae
            Case 1

                kubun1.Text = namae
            Case 2
                kubun2.Text = namae
            Case 3
                kubun3.Text = namae
            Case 4
                kubun4.Text = namae
            Case 5
                kubun5.Text = namae

            Case 6
                kubun6.Text = namae

            Case 7
                kubun7.Text = namae

            Case 8
                kubun8.Text = namae

            Case 9
                kubun9.Text = namae


        End Select
        ' The whole slot record is written back at its own record number, which also saves any
        ' other field the slot holds.
        dummykurikubun = kurikubun(suuji)
        FileOpen(2, Fname & "\kurikubun.dum", OpenMode.Random, , , Len(dummykurikubun))
        FilePut(2, dummykurikubun, dummykurikubun.datano)
        FileClose(2)

    End Sub

    ''' <summary>
    ''' Scrolls up one row. When the first slot's record is 2 or more, the previous record is read,
    ''' slots 0–8 move down one, and slot 9's record drops off the screen.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim i As Integer
        FileOpen(2, Fname & "\kurikubun.dum", OpenMode.Random, , , Len(dummykurikubun))

        If kurikubun(0).datano >= 2 Then

            FileGet(2, dummykurikubun, kurikubun(0).datano - 1)
            For i = 8 To 0 Step -1
                kurikubun(i + 1) = kurikubun(i)
            Next
            kurikubun(0) = dummykurikubun

        End If
        FileClose(2)
        Call Kubunhyou()

    End Sub

    ''' <summary>
    ''' Scrolls down one row, but only while the last slot holds a record below maxsha. For example,
    ''' with 15 employees and slots showing 1–10, one click shows 2–11. A last slot with datano 0
    ''' blocks scrolling.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim i As Integer
        FileOpen(2, Fname & "\kurikubun.dum", OpenMode.Random, , , Len(dummykurikubun))

        If kurikubun(9).datano >= 1 And kurikubun(9).datano < kaidata.maxsha Then

            FileGet(2, dummykurikubun, kurikubun(9).datano + 1)
            For i = 1 To 9
                kurikubun(i - 1) = kurikubun(i)
            Next
            kurikubun(9) = dummykurikubun

        End If
        FileClose(2)
        Call Kubunhyou()
    End Sub

    ''' <summary>
    ''' Prints directly to the printer chosen in the dialog, using the same month setup as Button1
    ''' except that shikyuhi is not set here.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim myPrinter As Printing.PrinterSettings
        myPrinter = New Printing.PrinterSettings

        PrintDialog1.PrinterSettings = myPrinter
        sentakushano = 0
        Dim dw As DialogResult
        dw = PrintDialog1.ShowDialog()
        'ユーザー設定のプリンタを設定
        tyousei = 60

        ' The months are only set when the dialog returns OK. sentakushano and tyousei are reset
        ' whatever the result.
        If dw = Windows.Forms.DialogResult.OK Then
            If CheckBox1.Checked = True Then
                hyoukeisantuki = 9

                santeituki(0) = 9
                santeituki(1) = 4
                santeituki(2) = 5
                santeituki(3) = 6
            End If

            If CheckBox2.Checked = True Then
                hyoukeisantuki = CInt(Val(dentukinyu.Value))
                dummytuki = hyoukeisantuki
                santeituki(0) = dummytuki
                santeituki(1) = dummytuki - 3
                santeituki(2) = dummytuki - 2
                santeituki(3) = dummytuki - 1


            End If
            If CheckBox1.Checked = False And CheckBox2.Checked = False Then

                hyoukeisantuki = 9

                santeituki(0) = 9
                santeituki(1) = 4
                santeituki(2) = 5
                santeituki(3) = 6

            End If

            CsmDocument1.DefaultPageSettings.Landscape = True
            Dim pname As String = PrintDialog1.PrinterSettings.PrinterName
            CsmDocument1.PrinterSettings.PrinterName = pname
            CsmDocument1.PrinterSettings.Copies = PrintDialog1.PrinterSettings.Copies
            ' Print raises PrintPage for each page until HasMorePages is False.
            CsmDocument1.Print()

        End If

    End Sub

    ''' <summary>
    ''' Keeps keisantuki and hyoukeisantuki in step with the month box whenever it loses focus.
    ''' </summary>
    Private Sub Dentukinyu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dentukinyu.LostFocus
        keisantuki = CInt(Val(dentukinyu.Value))
        hyoukeisantuki = CInt(Val(dentukinyu.Value))


    End Sub

    ''' <summary>
    ''' Ticking CheckBox1 clears CheckBox2, so at most one calculation mode is on at a time.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        If CheckBox2.Checked Then
            CheckBox2.Checked = False

        End If

    End Sub

    ''' <summary>
    ''' The reverse of CheckBox1_Click: ticking CheckBox2 clears CheckBox1.
    ''' </summary>
    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        If CheckBox1.Checked Then
            CheckBox1.Checked = False

        End If

    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

    End Sub

End Class
