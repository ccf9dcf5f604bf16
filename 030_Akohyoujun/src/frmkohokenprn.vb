' Builds a per-employee notice of standard monthly remuneration grades and social insurance
' premiums, and prints it. The screen lists ten employees, and each one's print selection can be
' switched on or off. On load, kubunyomi copies every employee record from kojinkiso.kyu into the
' random-access file kurikubun.dum and marks each one printable or not; kubunnyusen(1) then pages
' ten of those records into kurikubun for kubunhyou to show. The ○/× buttons and the scroll
' buttons keep that file and the array in step. Printing rereads kurikubun.dum one record at a
' time into the shared buffer dummykurikubun, fills it through kubunnyusen(3) or kubunnyusen(4),
' and draws it with hyoujiwaku and hyoujidata, up to six employees per page. CheckBox1 and
' CheckBox2 pick the layout and, through santeituki, which months are read.
Imports System.Drawing
Imports System
Imports System.Drawing.Printing
Imports System.Diagnostics

Public Class frmkohokenprn

    ''' <summary>
    ''' One employee row as kept in kurikubun.dum. The VBFixedString widths keep every record the
    ''' same length, which the Random-mode FileOpen calls need because they pass Len(dummykurikubun)
    ''' as the record length. Adding, removing or resizing a field changes that length and no longer
    ''' matches an existing file. The six-character date strings hold two digits each of year, month
    ''' and day, as kubunhyou and hyoujidata slice them.
    ''' </summary>
    Structure TGkurikubun
        ''' <summary>
        ''' prnflag 1 means the employee is printed. kubun is kept as its opposite (0 shows ○, 1
        ''' shows ×), and kubunnyusen(1) uses kubun 9 to mark an empty screen slot.
        ''' </summary>
        Dim prnflag As Integer
        ''' <summary>
        ''' Record number shared by kojinkiso.kyu and kurikubun.dum; 0 marks an empty screen slot,
        ''' which the click and scroll handlers check.
        ''' </summary>
        Dim datano As Integer
        Dim kubun As Integer
        Dim shano As Integer
        Dim shacode As Integer
        <VBFixedString(20)> Dim shanamae As String
        Dim shaseigen As Integer
        <VBFixedString(6)> Dim shaseinen As String
        Dim shanyugen As Integer
        <VBFixedString(6)> Dim shanyusha As String
        Dim shataigen As Integer
        <VBFixedString(6)> Dim shataisha As String
        Dim shashahoku As Integer
        Dim henkoutuki As Integer
        '旧等級
        Dim maetoukyukenpo As Integer
        Dim maehyoujunkenpo As Decimal
        Dim maetoukyukousei As Integer
        Dim maehyoujunkousei As Decimal
        '新等級
        Dim toukyukenpo As Integer
        Dim hyoujunkenpo As Decimal
        Dim toukyukousei As Integer
        Dim hyoujunkousei As Decimal
        '旧保険料
        Dim maekenpo As Decimal
        Dim maekaigo As Decimal
        Dim maekousei As Decimal
        '新保険料
        Dim kenpo As Decimal
        Dim kaigo As Decimal
        Dim kousei As Decimal

        <VBFixedString(20)> Dim tekiyou As String
        ''' <summary>
        ''' Filled only by kubunnyusen(4): nisuu1-3 and sikyuu1-3 are days worked and pay for the
        ''' months in santeituki(1) to (3). sikyuu4 is the pay summed over months with 17 or more
        ''' days, and sikyuu5 is that sum divided by their count.
        ''' </summary>
        Dim nisuu1 As Double
        Dim nisuu2 As Double
        Dim nisuu3 As Double
        Dim sikyuu1 As Decimal
        Dim sikyuu2 As Decimal
        Dim sikyuu3 As Decimal
        Dim sikyuu4 As Decimal
        Dim sikyuu5 As Decimal
    End Structure
    ''' <summary>
    ''' Ten on-screen slots, indexes 0 to 9, matching the label rows kubun0-kubun9 and mirroring
    ''' consecutive records of kurikubun.dum.
    ''' </summary>
    Public kurikubun(9) As TGkurikubun
    ''' <summary>
    ''' Single working record shared by every method. kubunnyusen(2) loads it, kubunnyusen(3) or (4)
    ''' and hyoujunkeisan fill it, and hyoujidata prints it, so for each employee these must run in
    ''' that order.
    ''' </summary>
    Public dummykurikubun As TGkurikubun
    ''' <summary>
    ''' Next record number kubunnyusen(1) loads; each call advances it by ten.
    ''' </summary>
    Public hyouno As Integer
    ''' <summary>
    ''' Number of printable records after the current print position, recounted at the start of
    ''' every page.
    ''' </summary>
    Public prnmax As Integer
    Public kuriname As String
    Public taihiDR As String


    ''' <summary>
    ''' Vertical offset added to every table coordinate: 60 on the first page leaves room for the
    ''' heading, 0 on later pages. hyoujiwaku draws the heading only when it is nonzero.
    ''' </summary>
    Public tyousei As Single

    ''' <summary>
    ''' Month printed in the heading of the change notice.
    ''' </summary>
    Public hyoukeisantuki As Integer


    ''' <summary>
    ''' Rebuilds kurikubun.dum from kojinkiso.kyu, one record per employee at the same record
    ''' number, so datano can address both files. Employees start selected (prnflag 1) unless
    ''' excluded, and standards and review figures are zeroed. With maxsha below 1 neither file is
    ''' opened. Channel 5 is opened by a fixed number, so it must not already be in use.
    ''' </summary>
    Sub kubunyomi()
        Dim i, j, dummyfile As Integer

        Dim dfnm As String
        dummyfile = FreeFile()
        i = 0
        If kaidata.maxsha >= 1 Then

            dfnm = Fname & "\" & "kojinkiso" & ".kyu"
            FileOpen(5, dfnm, OpenMode.Random, , , Len(kojindata))

            FileOpen(dummyfile, Fname & "\kurikubun.dum", OpenMode.Random, , , Len(dummykurikubun))
            For i = 1 To kaidata.maxsha
                datashoki(5)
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
                ' shashahoku 2 excludes an employee outright; otherwise the retirement date
                ' decides. For example, shataisha "030331" gives Mid "0331", which is 331, and
                ' excludes the employee, while "000000" gives 0 and leaves the employee selected.
                If kojindata.shashahoku = 2 Then
                    dummykurikubun.kubun = 1
                    dummykurikubun.prnflag = 0

                Else
                    If Val(Mid(kojindata.shataisha, 3, 4)) >= 1 Then
                        dummykurikubun.kubun = 1
                        dummykurikubun.prnflag = 0

                    Else
                        dummykurikubun.kubun = 0
                        dummykurikubun.prnflag = 1
                    End If
                End If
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
                FilePut(dummyfile, dummykurikubun, i)
            Next
            FileClose(dummyfile)
            FileClose(5)

        End If

    End Sub
    ''' <summary>
    ''' Loads or computes one stage of the record buffer, chosen by hanbetu. Stage 1 fills the ten
    ''' screen slots and stage 2 reads record datano of kurikubun.dum into dummykurikubun. Stage 3
    ''' adds old and new standards and premiums for the change notice; stage 4 adds the three review
    ''' months and the averaged standard. Stages 3 and 4 work on the buffer left by stage 2 and read
    ''' month data through datanyusen after setting dummytuki. Only stage 2 uses datano.
    ''' </summary>
    Sub kubunnyusen(ByVal hanbetu As Integer, ByVal datano As Integer)
        Dim i, j, dummyfile As Integer

        Dim dfnm, dummytukis As String
        dummyfile = FreeFile()

        Dim kyuzenngaku As Long
        Dim kyuzensikyuu As Integer
        Select Case hanbetu
            Case 1

                ' Each pass clears slot i to an empty slot (kubun 9, datano 0), then overwrites it
                ' from record j when j is within maxsha. hyouno equals j at the test because both
                ' advance together. With maxsha 7 and hyouno 1, slots 0-6 get records 1-7, slots
                ' 7-9 stay empty and hyouno ends at 11.
                i = 0
                If kaidata.maxsha >= 1 Then

                    dfnm = Fname & "\" & "kurikubun" & ".dum"
                    FileOpen(dummyfile, dfnm, OpenMode.Random, , , Len(dummykurikubun))
                    For j = hyouno To hyouno + 9
                        kurikubun(i).datano = 0

                        kurikubun(i).kubun = 9

                        kurikubun(i).shano = 0
                        kurikubun(i).shanamae = ""


                        kurikubun(i).shanyugen = 0
                        kurikubun(i).shanyusha = ""

                        kurikubun(i).shataigen = 0
                        kurikubun(i).shataisha = ""

                        If kaidata.maxsha >= hyouno Then
                            FileGet(dummyfile, dummykurikubun, j)
                            kurikubun(i) = dummykurikubun

                        End If

                        hyouno += 1
                        i += 1

                    Next
                    FileClose(dummyfile)
                End If
            ' Stage 2 is the per-employee entry point for both printing and the prnmax count. It
            ' replaces the whole buffer, so figures computed for the previous employee are gone.
            Case 2
                dfnm = Fname & "\" & "kurikubun" & ".dum"
                FileOpen(dummyfile, dfnm, OpenMode.Random, , , Len(dummykurikubun))

                FileGet(dummyfile, dummykurikubun, datano)

                FileClose(dummyfile)
                kojindata.shano = sentakushano
            Case 3
                ' Month 1's standard health amount is the baseline the loop below compares against
                ' to find the change month.
                kyuzenngaku = 0
                dummytuki = 1
                datanyusen(9)
                kyuzenngaku = kyuyo.hyoujunkenpo
                ' Compares each month's hyoujunkenpo with January's, and the first month that
                ' differs becomes henkoutuki. Example: a change first seen in month 5 gives
                ' santeituki(0) = 2 and santeituki(3) = 8. Both stay within months 1 to 12 of this
                ' year's files: a change in month 2 takes the old amounts from month 1, one in month
                ' 11 the new amounts from month 12. If no month differs, santeituki keeps the values
                ' set by Button1_Click or Button2_Click.
                For i = 2 To 12
                    dummytuki = i
                    datanyusen(9)
                    If kyuzenngaku <> kyuyo.hyoujunkenpo Then
                        henkoutuki = i

                        santeituki(0) = Math.Max(henkoutuki - 3, 1)
                        santeituki(3) = Math.Min(henkoutuki + 3, 12)
                        Exit For
                    End If
                Next
                ' The old standard and premiums come from month santeituki(0) and the new ones
                ' from santeituki(3). Each time, the premium routines are given the standard
                ' through dummyhyoujunkenpo and dummyhyoujunkousei and the date through shikyuhi,
                ' and their results are read back from kyuyo.
                dummytuki = santeituki(0)
                datanyusen(9)

                dummykurikubun.maehyoujunkenpo = kyuyo.hyoujunkenpo
                dummykurikubun.maehyoujunkousei = kyuyo.hyoujunkousei
                ' Birth era and date from the buffer are copied into kojindata ahead of the
                ' premium calculations.
                kojindata.shaseigen = dummykurikubun.shaseigen
                kojindata.shaseinen = dummykurikubun.shaseinen
                ' Str pads a positive number with a leading space, hence the Trim. A one-digit
                ' month gets a leading zero so shikyuhi is the year, a two-digit month and "01";
                ' month 3 gives nen & "0301".
                dummytukis = Trim(Str(dummytuki))
                If Len(dummytukis) = 1 Then dummytukis = "0" & dummytukis
                shikyuhi = kaidata.nen & dummytukis & "01"
                dummyhyoujunkenpo = dummykurikubun.maehyoujunkenpo
                dummyhyoujunkousei = dummykurikubun.maehyoujunkousei
                kenkoukeisan()

                kouseikeisan()
                dummykurikubun.maekenpo = kyuyo.kenpo
                dummykurikubun.maekaigo = kyuyo.kaigo
                dummykurikubun.maekousei = kyuyo.kousei
                dummytuki = santeituki(3)
                keisantuki = santeituki(3)
                datanyusen(9)

                dummykurikubun.hyoujunkenpo = kyuyo.hyoujunkenpo
                dummykurikubun.hyoujunkousei = kyuyo.hyoujunkousei
                dummytukis = Trim(Str(dummytuki))
                If Len(dummytukis) = 1 Then dummytukis = "0" & dummytukis
                shikyuhi = kaidata.nen & dummytukis & "01"
                dummyhyoujunkenpo = dummykurikubun.hyoujunkenpo
                dummyhyoujunkousei = dummykurikubun.hyoujunkousei
                kenkoukeisan()

                kouseikeisan()
                dummykurikubun.kenpo = kyuyo.kenpo
                dummykurikubun.kaigo = kyuyo.kaigo
                dummykurikubun.kousei = kyuyo.kousei
            Case 4
                ' The month before santeituki(0) supplies the old standards. A result of 0 or less
                ' wraps to December and is read with datanyusen(91) instead of 9; for example,
                ' santeituki(0) = 1 reads month 12 through 91.
                dummytuki = santeituki(0) - 1
                If dummytuki <= 0 Then
                    dummytuki = 12
                    datanyusen(91)
                Else
                    datanyusen(9)
                End If

                ' These replace the old standards that kubunyomi zeroed; the new ones are set by
                ' hyoujunkeisan.
                dummykurikubun.maehyoujunkenpo = kyuyo.hyoujunkenpo
                dummykurikubun.maehyoujunkousei = kyuyo.hyoujunkousei

                ' Review months wrap the same way. With CheckBox2 and month 2, santeituki(1) to
                ' (3) are -1, 0 and 1, so months 11 and 12 are read through datanyusen(91) and
                ' month 1 through datanyusen(9).
                For i = 1 To 3
                    dummytuki = santeituki(i)
                    If dummytuki <= 0 Then
                        dummytuki = 12 + dummytuki
                        datanyusen(91)
                    Else
                        datanyusen(9)
                    End If
                    Select Case i
                        Case 1
                            dummykurikubun.nisuu1 = kyuyo.kinmuhi
                            dummykurikubun.sikyuu1 = kyuyo.sougaku
                        Case 2
                            dummykurikubun.nisuu2 = kyuyo.kinmuhi
                            dummykurikubun.sikyuu2 = kyuyo.sougaku
                        Case 3
                            dummykurikubun.nisuu3 = kyuyo.kinmuhi
                            dummykurikubun.sikyuu3 = kyuyo.sougaku
                    End Select
                Next
                ' Only months with 17 or more days worked count toward the average. Example: days
                ' 20, 15 and 18 with pay 300000, 250000 and 310000 give sikyuu4 = 610000 over 2
                ' months and sikyuu5 = 305000; Int drops any fraction. kyuzensikyuu is local and
                ' starts at 0 on each call. If no month qualifies, sikyuu5 stays 0 and
                ' hyoujunkeisan leaves the new grades as they were.
                If dummykurikubun.nisuu1 >= 17 Then
                    dummykurikubun.sikyuu4 = dummykurikubun.sikyuu1
                    kyuzensikyuu = 1
                End If
                If dummykurikubun.nisuu2 >= 17 Then
                    dummykurikubun.sikyuu4 = dummykurikubun.sikyuu4 + dummykurikubun.sikyuu2
                    kyuzensikyuu = kyuzensikyuu + 1
                End If
                If dummykurikubun.nisuu3 >= 17 Then
                    dummykurikubun.sikyuu4 = dummykurikubun.sikyuu4 + dummykurikubun.sikyuu3
                    kyuzensikyuu = kyuzensikyuu + 1
                End If
                dummykurikubun.sikyuu5 = 0
                If kyuzensikyuu >= 1 Then
                    dummykurikubun.sikyuu5 = Int(dummykurikubun.sikyuu4 / kyuzensikyuu)
                End If
                ' kyuyo still holds month santeituki(3) here, and hyoujunkeisan uses its kenpo and
                ' kousei to decide whether the new grades are kept.
                hyoujunkeisan()

        End Select


    End Sub
    ''' <summary>
    ''' Turns amounts into grades using the tables kenkoudata (rows 1-49) and kouseidata (rows
    ''' 1-31), where each row covers ijyou up to but not including miman. The previous standards get
    ''' only a grade, while the average pay sikyuu5 gets both a grade and that row's standard amount
    ''' hyoujun. kenkeisan and koukeisan run first inside a Try, so an IOException shows a message
    ''' box instead of ending the print.
    ''' </summary>
    Sub hyoujunkeisan()

        Dim newkenpot, newkouseit, oldkenpot, oldkouseit As String
        Dim sikyuu5, keni, koui, pn1, pn2 As Long
        Dim i, j As Integer
        oldkenpot = 0

        oldkouseit = 0
        newkenpot = 0
        newkouseit = 0

        keni = 0
        koui = 0
        Try
            kenkeisan()
            koukeisan()
        Catch ex As IO.IOException
            System.Windows.Forms.MessageBox.Show(ex.Message, "エラー3")
        End Try
        sikyuu5 = dummykurikubun.sikyuu5

        If dummykurikubun.maehyoujunkenpo >= 1 Then
            pn1 = dummykurikubun.maehyoujunkenpo
        Else
            pn1 = 0
        End If
        ' Old health standards of 1355000 or more start as grade 50 and are set to 1390000 before
        ' the scan, so a table row covering 1390000 replaces that grade. A zero old standard
        ' leaves maetoukyukenpo unchanged.
        If pn1 >= 1 Then
            If pn1 >= 1355000 Then
                oldkenpot = 50
                pn1 = 1390000
            End If
            For j = 1 To 49
                If kenkoudata(j).ijyou <= pn1 And kenkoudata(j).miman > pn1 Then
                    oldkenpot = kenkoudata(j).toukyuu
                End If
            Next
            dummykurikubun.maetoukyukenpo = oldkenpot

        End If

        If dummykurikubun.maehyoujunkousei >= 1 Then
            pn2 = dummykurikubun.maehyoujunkousei
        Else
            pn2 = 0
        End If
        ' Same rule for the old pension standard: 635000 or more starts as grade 32 and is scanned
        ' as 650000, and a zero amount leaves maetoukyukousei unchanged.
        If pn2 >= 1 Then
            If pn2 >= 635000 Then
                oldkouseit = 32
                pn2 = 650000
            End If
            For j = 1 To 31
                If kouseidata(j).ijyou <= pn2 And kouseidata(j).miman > pn2 Then
                    oldkouseit = kouseidata(j).toukyuu
                End If
            Next
            dummykurikubun.maetoukyukousei = oldkouseit

        End If


        ' Above the top limits the grade and standard are set without scanning; sikyuu5 = 1400000
        ' gives health grade 50 with 1390000 and pension grade 32 with 650000. An average that
        ' falls in no table row leaves the grade and standard at 0.
        If sikyuu5 >= 1 Then

            If sikyuu5 >= 1355000 Then
                newkenpot = 50
                keni = 1390000
            Else
                For i = 1 To 49
                    If kenkoudata(i).ijyou <= sikyuu5 And kenkoudata(i).miman > sikyuu5 Then
                        newkenpot = kenkoudata(i).toukyuu
                        keni = kenkoudata(i).hyoujun
                    End If
                Next i
            End If
            ' If the last month read has no health premium, the new health grade and standard are
            ' set to 0. The pension pair below depends on kyuyo.kousei in the same way.
            If kyuyo.kenpo >= 1 Then
                dummykurikubun.toukyukenpo = newkenpot
                dummykurikubun.hyoujunkenpo = keni
            Else
                dummykurikubun.toukyukenpo = 0
                dummykurikubun.hyoujunkenpo = 0

            End If
            If sikyuu5 >= 635000 Then
                newkouseit = 32
                koui = 650000
            Else
                For i = 1 To 31
                    If kouseidata(i).ijyou <= sikyuu5 And kouseidata(i).miman > sikyuu5 Then
                        newkouseit = kouseidata(i).toukyuu
                        koui = kouseidata(i).hyoujun
                    End If
                Next i
            End If
            If kyuyo.kousei >= 1 Then
                dummykurikubun.toukyukousei = newkouseit
                dummykurikubun.hyoujunkousei = koui
            Else
                dummykurikubun.toukyukousei = 0
                dummykurikubun.hyoujunkousei = 0
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ends the program if GetProcessesByName finds more than one process with this name. It then
    ''' records the client size before and after maximizing so kakudai can scale the controls to the
    ''' screen, and calls datanyusen(10). Next it builds the list: kubunyomi must run before
    ''' kubunnyusen(1, 0), which reads the file kubunyomi writes, and hyouno must be 1 so the first
    ''' ten employees appear.
    ''' </summary>
    Private Sub frmkohokenprn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim psize As Size
        Dim pcname As String
        Dim procs() As Process
        pcname = Diagnostics.Process.GetCurrentProcess.ProcessName
        procs = Diagnostics.Process.GetProcessesByName(pcname)
        If UBound(procs) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If

        psize = Me.ClientSize
        maeheight = psize.Height
        maewidth = psize.Width
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

        psize = Me.ClientSize
        goheight = psize.Height
        gowidth = psize.Width
        Me.Height = goheight
        Me.Width = gowidth
        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

        datanyusen(10)
        hyouno = 1

        Call kubunyomi()
        Call kubunnyusen(1, 0)
        Call kubunhyou()
    End Sub
    ''' <summary>
    ''' Shows the ten slots in the labels: kubun 1 as ×, 0 as ○, and anything else (the empty-slot
    ''' 9) blank. Dates appear only when their day digits (positions 5-6) are 1 or more; era 5 with
    ''' shanyusha "020415" gives 令和02年04月15日. The retirement date uses 令和 for era 5 and 平成 for any
    ''' other era. Every row is rewritten, so empty slots clear old text.
    ''' </summary>
    Private Sub kubunhyou()
        Dim sanshamei, kubunmei, sanshano, nyusyabi, taisyabi As String
        Dim i As Integer
        sanshamei = ""
        kubunmei = ""
        sanshano = ""
        nyusyabi = ""
        taisyabi = ""

        For i = 0 To 9
            If kurikubun(i).kubun = 1 Then
                kubunmei = "×"
                sanshano = Str(kurikubun(i).shano)
                sanshamei = kurikubun(i).shanamae

            ElseIf kurikubun(i).kubun = 0 Then
                kubunmei = "○"
                sanshano = Str(kurikubun(i).shano)
                sanshamei = kurikubun(i).shanamae

            Else
                kubunmei = ""
                sanshamei = ""
                sanshano = ""
            End If
            If kurikubun(i).kubun = 1 Or kurikubun(i).kubun = 0 Then
                nyusyabi = ""
                ' Only era codes 4 (平成) and 5 (令和) set the entry date text here.
                Select Case kurikubun(i).shanyugen
                    Case 1
                    Case 2
                    Case 3
                    Case 4, 5
                        If Val(Trim(Mid(kurikubun(i).shanyusha, 5, 2))) >= 1 Then
                            nyusyabi = If(kurikubun(i).shanyugen = 5, "令和", "平成") & Mid(kurikubun(i).shanyusha, 1, 2) & "年" & Mid(kurikubun(i).shanyusha, 3, 2) & "月" & Mid(kurikubun(i).shanyusha, 5, 2) & "日"
                        Else
                            nyusyabi = ""
                        End If
                End Select
                If Val(Trim(Mid(kurikubun(i).shataisha, 5, 2))) >= 1 Then
                    taisyabi = If(kurikubun(i).shataigen = 5, "令和", "平成") & Mid(kurikubun(i).shataisha, 1, 2) & "年" & Mid(kurikubun(i).shataisha, 3, 2) & "月" & Mid(kurikubun(i).shataisha, 5, 2) & "日"
                Else
                    taisyabi = ""
                End If

            Else
                nyusyabi = ""
                taisyabi = ""
            End If

            Select Case i
                Case 0

                    kubun0.Text = kubunmei
                    simei0.Text = sanshamei
                    no0.Text = sanshano
                    nyunen0.Text = nyusyabi
                    tainen0.Text = taisyabi
                Case 1

                    kubun1.Text = kubunmei
                    simei1.Text = sanshamei
                    no1.Text = sanshano
                    nyunen1.Text = nyusyabi
                    tainen1.Text = taisyabi
                Case 2

                    kubun2.Text = kubunmei
                    simei2.Text = sanshamei
                    no2.Text = sanshano
                    nyunen2.Text = nyusyabi
                    tainen2.Text = taisyabi
                Case 3

                    kubun3.Text = kubunmei
                    simei3.Text = sanshamei
                    no3.Text = sanshano
                    nyunen3.Text = nyusyabi
                    tainen3.Text = taisyabi
                Case 4

                    kubun4.Text = kubunmei
                    simei4.Text = sanshamei
                    no4.Text = sanshano
                    nyunen4.Text = nyusyabi
                    tainen4.Text = taisyabi
                Case 5

                    kubun5.Text = kubunmei
                    simei5.Text = sanshamei
                    no5.Text = sanshano
                    nyunen5.Text = nyusyabi
                    tainen5.Text = taisyabi
                Case 6

                    kubun6.Text = kubunmei
                    simei6.Text = sanshamei
                    no6.Text = sanshano
                    nyunen6.Text = nyusyabi
                    tainen6.Text = taisyabi
                Case 7

                    kubun7.Text = kubunmei
                    simei7.Text = sanshamei
                    no7.Text = sanshano
                    nyunen7.Text = nyusyabi
                    tainen7.Text = taisyabi
                Case 8

                    kubun8.Text = kubunmei
                    simei8.Text = sanshamei
                    no8.Text = sanshano
                    nyunen8.Text = nyusyabi
                    tainen8.Text = taisyabi
                Case 9

                    kubun9.Text = kubunmei
                    simei9.Text = sanshamei
                    no9.Text = sanshano
                    nyunen9.Text = nyusyabi
                    tainen9.Text = taisyabi
            End Select
        Next
    End Sub


    ''' <summary>
    ''' Opens the print preview. santeituki(0) is the month a change applies from, and santeituki(1)
    ''' to (3) are the review months. CheckBox1 sets 9 with 4, 5 and 6; CheckBox2 takes the entered
    ''' month m and uses m-3 to m-1, which can be 0 or negative and are wrapped later (m = 2 gives
    ''' -1, 0, 1). With neither box checked the CheckBox1 values are set, and kubunnyusen(3) may
    ''' replace santeituki(0) and (3) per employee. sentakushano = 0 and tyousei = 60 start at the
    ''' first employee with the heading.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        CsmDocument1.DefaultPageSettings.Landscape = True
        sentakushano = 0
        tyousei = 60

        If CheckBox1.Checked = True Then
            hyoukeisantuki = 9
            shikyuhi = kaidata.nen & "0901"
            santeituki(0) = 9
            santeituki(1) = 4
            santeituki(2) = 5
            santeituki(3) = 6
        End If
        If CheckBox2.Checked = True Then
            hyoukeisantuki = Val(dentukinyu.Value)
            dummytuki = hyoukeisantuki
            shikyuhi = kaidata.nen & Format(dummytuki, "00") & "01"
            santeituki(0) = dummytuki
            santeituki(1) = dummytuki - 3
            santeituki(2) = dummytuki - 2
            santeituki(3) = dummytuki - 1
        End If
        If CheckBox1.Checked = False And CheckBox2.Checked = False Then

            shikyuhi = kaidata.nen & "0901"
            hyoukeisantuki = 9
            santeituki(0) = 9
            santeituki(1) = 4
            santeituki(2) = 5
            santeituki(3) = 6
        End If

        PrintPreviewDialog1.Document = CsmDocument1

        ' The preview swaps in its own print controller (Mono keeps it); give the document its own back for 印刷.
        Dim controller As PrintController = CsmDocument1.PrintController
        PrintPreviewDialog1.ShowDialog()
        CsmDocument1.PrintController = controller
    End Sub

    ''' <summary>
    ''' Prints one page of up to six employees. sentakushano keeps its value between calls and holds
    ''' the last record number handled, so each page continues where the previous one stopped. Each
    ''' record is read with kubunnyusen(2), then completed with stage 4 for the review layouts or
    ''' stage 3 for the change notice, before hyoujidata draws it. Only records with prnflag 1 and
    ''' shashahoku other than 2 take a row.
    ''' </summary>
    Private Sub CsmDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles CsmDocument1.PrintPage
        Dim g As Graphics = e.Graphics
        Dim drawFont As Font
        Dim drawBrush As SolidBrush

        Dim drawFormat As New StringFormat
        ' ペンを作成する
        Dim pntime As Integer
        Dim pbtime As Integer
        Dim pitime As Integer
        Dim kaigyou As Integer
        Dim lm As Single
        Dim tm As Single
        Dim lm1 As Single
        Dim tm1 As Single

        Dim row As Integer
        Dim i As Integer


        Dim portpen As New Pen(Color.Black, 0.25)
        ' ブラシを作成する
        drawBrush = New SolidBrush(Color.LightYellow)
        ' 描画フォント作成

        pntime = 10
        drawFont = New Font("ＭＳ Ｐ明朝", pntime, FontStyle.Regular)
        pbtime = 0
        pitime = 0
        kaigyou = 0
        CsmDocument1.kihonsettei(lm, tm, g)
        CsmDocument1.setfont(drawFont, pntime, pbtime, pitime, kaigyou)
        lm1 = 1

        tm1 = 1
        row = 0
        ' In the change-notice mode, a zero month in dentukinyu is replaced by 7, which also
        ' becomes keisantuki and the heading month hyoukeisantuki.
        If CheckBox1.Checked = False And CheckBox2.Checked = False Then

            If Val(dentukinyu.Value) = 0 Then
                dentukinyu.Text = 7
                keisantuki = Val(dentukinyu.Value)
                hyoukeisantuki = Val(dentukinyu.Value)

            End If
        End If
        prnmax = 0

        ' Counts the selected employees after sentakushano so the loop can stop on the page
        ' holding the last one.
        ' Each record is reread from kurikubun.dum, so selections made with the kubun buttons are
        ' included.
        For i = sentakushano + 1 To kaidata.maxsha
            Call kubunnyusen(2, i)
            If dummykurikubun.prnflag = 1 Then prnmax += 1
        Next
        With CsmDocument1

            ' The frame and titles are drawn before any row, using the tyousei already set for
            ' this page.
            hyoujiwaku(row, lm, tm, drawFont, drawFormat, portpen, drawBrush, g)

            Do
                sentakushano += 1

                Call kubunnyusen(2, sentakushano)

                If CheckBox1.Checked = True Or CheckBox2.Checked = True Then
                    Call kubunnyusen(4, sentakushano)

                Else
                    Call kubunnyusen(3, sentakushano)

                End If


                If dummykurikubun.prnflag = 1 And dummykurikubun.shashahoku <> 2 Then
                    row += 1
                    hyoujidata(row, lm, tm, drawFont, drawFormat, g)

                End If

                ' The page ends at the last employee, after six rows, or when the rows printed
                ' equal prnmax. Example: with 8 selected employees, page 1 prints 6; page 2
                ' recounts prnmax as 2 and stops after its second row. With no selected employee
                ' left, prnmax is 0 and the loop stops after one record, because row 0 already
                ' equals it.
                If sentakushano = kaidata.maxsha Or row = 6 Or prnmax = row Then Exit Do

            Loop

            ' Resetting sentakushano to 0 and tyousei to 60 after the last page lets the same
            ' document be printed again, with its heading, after the preview.
            If sentakushano = kaidata.maxsha Or prnmax = row Then
                e.HasMorePages = False
                sentakushano = 0
                tyousei = 60

            ElseIf row = 6 Then
                ' Later pages get tyousei 0, so hyoujiwaku skips the heading and the table starts
                ' at the top of the page.
                row = 0
                tyousei = 0
                e.HasMorePages = True

            End If

        End With
        ' リソースを破棄する
        drawFormat.Dispose()
        portpen.Dispose()
        drawBrush.Dispose()
        drawFont.Dispose()
        ' e.Graphics belongs to the print controller: under Mono, disposing it here crashes the next print.
    End Sub
    ''' <summary>
    ''' Draws the page frame and column titles, and on the first page (tyousei not 0) the heading
    ''' above them. Every y coordinate adds tyousei, so the table moves down 60 units under the
    ''' heading. The change notice heading holds the date line, company name, sender lines and, with
    ''' CheckBox3, step-by-step instructions on the right. The review layouts show a single title
    ''' naming the month or the July filing.
    ''' </summary>
    Private Sub hyoujiwaku(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal spen As Pen, ByVal sbrush As SolidBrush, ByVal g As Graphics)
        Dim pp As String
        Dim nen As String
        Dim i As Single
        Dim gh, pm1, gp1, gp2, gp3 As Integer
        With CsmDocument1
            If tyousei <> 0 Then

                If CheckBox1.Checked = False And CheckBox2.Checked = False Then
                    .setfont(sfont, 10, 0, 0, 0)

                    ' A kaidata.nen of 31 or more has 30 subtracted for the 令和 year printed, so 33
                    ' gives " 3"; smaller values are printed as they are.
                    If Val(kaidata.nen) >= 31 Then
                        nen = Str(Val(kaidata.nen) - 30)

                    Else
                        nen = kaidata.nen

                    End If

                    .hyoujitext(100, 15, "令和 " & nen & "年　" & Str(hyoukeisantuki) & "月吉日", gh, lm, tm, sfont, sdrawformat, 0, g)
                    .setfont(sfont, 14, 1, 1, 0)
                    .hyoujitext(30, 20, Trim(kaidata.shogo) & " 　 御中", gh, lm, tm, sfont, sdrawformat, 0, g)
                    .setfont(sfont, 10, 0, 0, 0)
                    pp = "見本一郎税理士事務所"
                    .hyoujitext(80, 30, pp, gh, lm, tm, sfont, sdrawformat, 0, g)
                    pp = "税理士　見本一郎"
                    .hyoujitext(90, 35, pp, gh, lm, tm, sfont, sdrawformat, 0, g)
                    .setfont(sfont, 12, 0, 0, 0)
                    pp = "個人報酬月額・保険料が下記の通り変更になります"
                    .hyoujitext(30, 50, pp, gh, lm, tm, sfont, sdrawformat, 0, g)
                    .setfont(sfont, 10, 1, 1, 0)
                    pp = "  記  "
                    .hyoujitext(80, 65, pp, gh, lm, tm, sfont, sdrawformat, 0, g)
                    If CheckBox3.Checked = True Then
                        .setfont(sfont, 14, 1, 1, 0)
                        pp = "給料計算の「個人報酬月額の変更」のお願い"
                        .hyoujitext(150, 20, pp, gh, lm, tm, sfont, sdrawformat, 0, g)

                        .setfont(sfont, 10, 0, 0, 0)
                        pp = "以下の手順により、変更お願いします"
                        .hyoujitext(150, 30, pp, gh, lm, tm, sfont, sdrawformat, 0, g)

                        pp = "給料メニューの「その他」をクリック"
                        .hyoujitext(150, 35, pp, gh, lm, tm, sfont, sdrawformat, 0, g)
                        pp = "「個人報酬月額の変更」をクリック"
                        .hyoujitext(150, 40, pp, gh, lm, tm, sfont, sdrawformat, 0, g)
                        pp = "変更者を数字で選択"
                        .hyoujitext(150, 45, pp, gh, lm, tm, sfont, sdrawformat, 0, g)
                        pp = "健康保険の変更月の枠をクリックし、金額を入力しEnterキーを押す"
                        .hyoujitext(150, 50, pp, gh, lm, tm, sfont, sdrawformat, 0, g)
                        pp = "厚生年金の変更月の枠をクリックし、金額を入力しEnterキーを押す"
                        .hyoujitext(150, 55, pp, gh, lm, tm, sfont, sdrawformat, 0, g)
                        pp = "「はい」をクリック"
                        .hyoujitext(150, 60, pp, gh, lm, tm, sfont, sdrawformat, 0, g)
                    End If
                    For i = 1 To 6
                        .hyouLine(20, 20 + i * 15 + tyousei, 280, 20 + i * 15 + tyousei, gh, pm1, lm, tm, spen, sbrush, g)

                    Next
                Else
                    .setfont(sfont, 14, 1, 1, 0)
                    pp = Str(santeituki(0))
                    If CheckBox1.Checked = True Then
                        pp = "７月届出の「算定基礎」資料"
                    End If
                    If CheckBox2.Checked = True Then
                        pp = pp & "月 届出の「月額変更」資料"
                    End If
                    If Val(kaidata.nen) >= 31 Then
                        nen = Str(Val(kaidata.nen) - 30)

                    Else
                        nen = kaidata.nen

                    End If

                    .hyoujitext(100, 35, "令和　" & nen & "年　" & pp, gh, lm, tm, sfont, sdrawformat, 0, g)
                    .setfont(sfont, 10, 1, 1, 0)
                    .hyoujitext(20, 65, Trim(kaidata.shogo), gh, lm, tm, sfont, sdrawformat, 0, g)
                End If
            End If
            .hyouRectangle(15, 10 + tyousei, 290, 200, gh, pm1, lm, tm, spen, sbrush, g)
            .hyouRectangle(20, 20 + tyousei, 280, 185, gh, pm1, lm, tm, spen, sbrush, g)

            ' Ten horizontal rules 15 units apart split the table into a title band and data
            ' bands. hyoujidata places row n between rules n and n+1, at 15 × n below the frame
            ' top.
            For i = 1 To 10
                .hyouLine(20, 20 + i * 15 + tyousei, 280, 20 + i * 15 + tyousei, gh, pm1, lm, tm, spen, sbrush, g)

            Next
            .hyouLine(30, 20 + tyousei, 30, 185, gh, pm1, lm, tm, spen, sbrush, g)
            .hyouLine(70, 20 + tyousei, 70, 185, gh, pm1, lm, tm, spen, sbrush, g)
            .hyouLine(95, 20 + tyousei, 95, 185, gh, pm1, lm, tm, spen, sbrush, g)
            .hyouLine(120, 20 + tyousei, 120, 185, gh, pm1, lm, tm, spen, sbrush, g)
            .hyouLine(150, 20 + tyousei, 150, 185, gh, pm1, lm, tm, spen, sbrush, g)
            .hyouLine(180, 20 + tyousei, 180, 185, gh, pm1, lm, tm, spen, sbrush, g)
            .hyouLine(210, 20 + tyousei, 210, 185, gh, pm1, lm, tm, spen, sbrush, g)
            .hyouLine(240, 20 + tyousei, 240, 185, gh, pm1, lm, tm, spen, sbrush, g)

            .setfont(sfont, 8, 0, 0, 0)
            .hyoujitext(21, 28 + tyousei, "社員", gh, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(43, 28 + tyousei, "氏名", gh, lm, tm, sfont, sdrawformat, 0, g)
            .hyoujitext(78, 28 + tyousei, "生年月日", gh, lm, tm, sfont, sdrawformat, 0, g)
            If CheckBox1.Checked = False And CheckBox2.Checked = False Then
                .hyoujitext(100, 25 + tyousei, "新・標準健保", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(125, 25 + tyousei, "新・標準厚生", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(100, 30 + tyousei, "前・標準健保", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(125, 30 + tyousei, "前・標準厚生", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(155, 25 + tyousei, "新・健保保険料", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(185, 25 + tyousei, "新・介護保険料", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(215, 25 + tyousei, "新・厚生保険料", gh, lm, tm, sfont, sdrawformat, 0, g)

                .hyoujitext(155, 30 + tyousei, "前・健保保険料", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(185, 30 + tyousei, "前・介護保険料", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(215, 30 + tyousei, "前・厚生保険料", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(245, 30 + tyousei, "変更年月", gh, lm, tm, sfont, sdrawformat, 0, g)

            Else
                ' Review months of 0 or less are shown as months of the year before; santeituki(1)
                ' = -1 appears as 11.
                If santeituki(1) <= 0 Then
                    gp1 = santeituki(1) + 12
                Else
                    gp1 = santeituki(1)
                End If
                If santeituki(2) <= 0 Then
                    gp2 = santeituki(2) + 12
                Else
                    gp2 = santeituki(2)
                End If
                If santeituki(3) <= 0 Then
                    gp3 = santeituki(3) + 12
                Else
                    gp3 = santeituki(3)
                End If
                .hyoujitext(97, 23 + tyousei, Str(gp1) & "月日数", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(97, 27 + tyousei, Str(gp2) & "月日数", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(97, 31 + tyousei, Str(gp3) & "月日数", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(125, 23 + tyousei, Str(gp1) & "月支給額", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(125, 27 + tyousei, Str(gp2) & "月支給額", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(125, 31 + tyousei, Str(gp3) & "月支給額", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(156, 23 + tyousei, "合計支給額", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(156, 27 + tyousei, "平均支給額", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(185, 25 + tyousei, "新・標準健保", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(215, 25 + tyousei, "新・標準厚生", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(185, 30 + tyousei, "前・標準健保", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(215, 30 + tyousei, "前・標準厚生", gh, lm, tm, sfont, sdrawformat, 0, g)
                .hyoujitext(245, 27 + tyousei, "コメント", gh, lm, tm, sfont, sdrawformat, 0, g)


            End If

        End With
    End Sub
    ''' <summary>
    ''' Prints the current dummykurikubun on table row row. Each y is the row's top (row × 15 +
    ''' tyousei) plus a fixed offset. Standard amounts print in thousands: 1000 or more is divided
    ''' by 1000 and stored in a Long, which rounds to a whole number (280000 prints as 280), and
    ''' smaller amounts print 0. Premiums and pay print unscaled.
    ''' </summary>
    Public Sub hyoujidata(ByVal row As Single, ByVal lm As Single, ByVal tm As Single, ByVal sfont As Font, ByVal sdrawformat As StringFormat, ByVal g As Graphics)
        Dim ss As String
        Dim tiduu As Long
        Dim flg As Integer
        Dim gh As Integer = 0

        With CsmDocument1
            .setfont(sfont, 9, 0, 0, 0)

            .setsuumoji(1, sdrawformat)

            .hyoujinum(27, 25 + row * 15 + tyousei, dummykurikubun.shacode, gh, 3, lm, tm, sfont, sdrawformat, 0.0, g)
            .hyoujitext(40, 28 + row * 15 + tyousei, dummykurikubun.shanamae, gh, lm, tm, sfont, sdrawformat, 0, g)

            ' Birth era codes 1 to 4 become M., T., S. and H.; any other code leaves the birth
            ' date blank.
            Select Case dummykurikubun.shaseigen
                Case 1
                    ss = "M." & Mid(dummykurikubun.shaseinen, 1, 2) & "." & Mid(dummykurikubun.shaseinen, 3, 2) & "." & Mid(dummykurikubun.shaseinen, 5, 2)
                Case 2
                    ss = "T." & Mid(dummykurikubun.shaseinen, 1, 2) & "." & Mid(dummykurikubun.shaseinen, 3, 2) & "." & Mid(dummykurikubun.shaseinen, 5, 2)
                Case 3
                    ss = "S." & Mid(dummykurikubun.shaseinen, 1, 2) & "." & Mid(dummykurikubun.shaseinen, 3, 2) & "." & Mid(dummykurikubun.shaseinen, 5, 2)
                Case 4
                    ss = "H." & Mid(dummykurikubun.shaseinen, 1, 2) & "." & Mid(dummykurikubun.shaseinen, 3, 2) & "." & Mid(dummykurikubun.shaseinen, 5, 2)
                Case Else
                    ss = ""
            End Select

            .hyoujitext(77, 28 + row * 15 + tyousei, ss, gh, lm, tm, sfont, sdrawformat, 0, g)
            If CheckBox1.Checked = False And CheckBox2.Checked = False Then
                .setsuumoji(1, sdrawformat)
                .setfont(sfont, 10, 0, 0, 0)
                If dummykurikubun.maehyoujunkenpo >= 1000 Then
                    tiduu = dummykurikubun.maehyoujunkenpo / 1000

                Else
                    tiduu = 0

                End If
                .hyoujinum(115, 30 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                If dummykurikubun.maehyoujunkousei >= 1000 Then
                    tiduu = dummykurikubun.maehyoujunkousei / 1000

                Else
                    tiduu = 0

                End If
                .hyoujinum(145, 30 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)

                If dummykurikubun.hyoujunkenpo >= 1000 Then
                    tiduu = dummykurikubun.hyoujunkenpo / 1000

                Else
                    tiduu = 0

                End If
                .hyoujinum(115, 25 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                If dummykurikubun.hyoujunkousei >= 1000 Then
                    tiduu = dummykurikubun.hyoujunkousei / 1000

                Else
                    tiduu = 0

                End If
                .hyoujinum(145, 25 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                tiduu = dummykurikubun.kenpo
                .hyoujinum(175, 25 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                tiduu = dummykurikubun.kaigo
                .hyoujinum(205, 25 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                tiduu = dummykurikubun.kousei
                .hyoujinum(235, 25 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                tiduu = dummykurikubun.maekenpo
                .hyoujinum(175, 30 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                tiduu = dummykurikubun.maekaigo
                .hyoujinum(205, 30 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                tiduu = dummykurikubun.maekousei
                .hyoujinum(235, 30 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                ' Any difference between the old and new health or pension standard counts as a
                ' change. It is reported with the change month found by kubunnyusen(3).
                flg = 0
                If dummykurikubun.maehyoujunkenpo <> dummykurikubun.hyoujunkenpo Then flg = 1
                If flg = 1 Or dummykurikubun.maehyoujunkousei <> dummykurikubun.hyoujunkousei Then flg = 1
                Select Case flg
                    Case 1
                        ss = Str(henkoutuki) & "  月より変更します"
                    Case Else
                        ss = "変更ありません"
                End Select
                .hyoujitext(245, 23 + row * 15 + tyousei, ss, gh, lm, tm, sfont, sdrawformat, 0, g)

            Else
                .hyoujinum(110, 23 + row * 15 + tyousei, dummykurikubun.nisuu1, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                .hyoujinum(110, 27 + row * 15 + tyousei, dummykurikubun.nisuu2, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                .hyoujinum(110, 31 + row * 15 + tyousei, dummykurikubun.nisuu3, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                tiduu = dummykurikubun.sikyuu1
                .hyoujinum(140, 23 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                tiduu = dummykurikubun.sikyuu2
                .hyoujinum(140, 27 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                tiduu = dummykurikubun.sikyuu3
                .hyoujinum(140, 31 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                tiduu = dummykurikubun.sikyuu4
                .hyoujinum(170, 23 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                tiduu = dummykurikubun.sikyuu5
                .hyoujinum(170, 27 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)

                If dummykurikubun.maehyoujunkenpo >= 1000 Then
                    tiduu = dummykurikubun.maehyoujunkenpo / 1000

                Else
                    tiduu = 0

                End If
                .hyoujinum(205, 30 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                .setfont(sfont, 8, 0, 0, 0)
                ' The old grade label is printed only when the old standard shown is at least one
                ' thousand.
                If tiduu >= 1 Then
                    ss = Str(dummykurikubun.maetoukyukenpo) & " 等級"
                    .hyoujitext(180, 30 + row * 15 + tyousei, ss, gh, lm, tm, sfont, sdrawformat, 0, g)
                End If
                .setfont(sfont, 9, 0, 0, 0)
                If dummykurikubun.maehyoujunkousei >= 1000 Then
                    tiduu = dummykurikubun.maehyoujunkousei / 1000

                Else
                    tiduu = 0

                End If
                .hyoujinum(230, 30 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                .setfont(sfont, 8, 0, 0, 0)
                If tiduu >= 1 Then
                    ss = Str(dummykurikubun.maetoukyukousei) & " 等級"
                    .hyoujitext(210, 30 + row * 15 + tyousei, ss, gh, lm, tm, sfont, sdrawformat, 0, g)
                End If
                .setfont(sfont, 9, 0, 0, 0)
                If dummykurikubun.hyoujunkenpo >= 1000 Then
                    tiduu = dummykurikubun.hyoujunkenpo / 1000

                Else
                    tiduu = 0

                End If
                .hyoujinum(205, 25 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                If dummykurikubun.toukyukenpo >= 1 Then
                    .setfont(sfont, 8, 0, 0, 0)

                    ss = Str(dummykurikubun.toukyukenpo) & " 等級"

                    .hyoujitext(180, 25 + row * 15 + tyousei, ss, gh, lm, tm, sfont, sdrawformat, 0, g)
                    .setfont(sfont, 9, 0, 0, 0)
                End If
                If dummykurikubun.hyoujunkousei >= 1000 Then
                    tiduu = dummykurikubun.hyoujunkousei / 1000

                Else
                    tiduu = 0

                End If
                .hyoujinum(230, 25 + row * 15 + tyousei, tiduu, gh, 7, lm, tm, sfont, sdrawformat, 0.0, g)
                If dummykurikubun.toukyukousei >= 1 Then
                    .setfont(sfont, 8, 0, 0, 0)

                    ss = Str(dummykurikubun.toukyukousei) & " 等級"

                    .hyoujitext(210, 25 + row * 15 + tyousei, ss, gh, lm, tm, sfont, sdrawformat, 0, g)
                    .setfont(sfont, 9, 0, 0, 0)
                End If
                ' For CheckBox2, a change needs a difference of two grades or more in health or
                ' pension; old 20 and new 22 qualifies, while 20 and 21 prints the one-grade note.
                ' For CheckBox1 any grade difference counts. A new grade of 0 skips that
                ' comparison, and flg starts at 0.
                If CheckBox2.Checked = True Then
                    If dummykurikubun.toukyukenpo >= 1 Then

                        If dummykurikubun.toukyukenpo - dummykurikubun.maetoukyukenpo >= 2 Or dummykurikubun.toukyukenpo - dummykurikubun.maetoukyukenpo <= -2 Then
                            flg = 1
                        Else
                            flg = 0
                        End If

                    End If
                    If dummykurikubun.toukyukousei >= 1 Then

                        If flg = 1 Or dummykurikubun.toukyukousei - dummykurikubun.maetoukyukousei >= 2 Or dummykurikubun.toukyukousei - dummykurikubun.maetoukyukousei <= -2 Then
                            flg = 1
                        Else
                            flg = 0
                        End If

                    End If

                    Select Case flg
                        Case 1
                            ss = Str(santeituki(0)) & " 月より変更します"
                        Case Else
                            ' The 7-point font is set only for the no-change text; the next
                            ' hyoujidata call sets the font again at its start.
                            .setfont(sfont, 7, 0, 0, 0)

                            ss = "１等級以内の為、変更ありません"
                    End Select
                Else
                    If dummykurikubun.toukyukenpo >= 1 Then

                        If dummykurikubun.toukyukenpo <> dummykurikubun.maetoukyukenpo Then
                            flg = 1
                        Else
                            flg = 0
                        End If
                    End If
                    If dummykurikubun.toukyukousei >= 1 Then

                        If flg = 1 Or dummykurikubun.toukyukousei <> dummykurikubun.maetoukyukousei Then
                            flg = 1
                        Else
                            flg = 0
                        End If
                    End If

                    Select Case flg
                        Case 1
                            ss = Str(santeituki(0)) & " 月より変更します"
                        Case Else
                            .setfont(sfont, 7, 0, 0, 0)

                            ss = "変更ありません"
                    End Select
                End If
                .hyoujitext(245, 23 + row * 15 + tyousei, ss, gh, lm, tm, sfont, sdrawformat, 0, g)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Closes this form and shows the form named frmhyouname again. The lookup in
    ''' Application.OpenForms is by name, so that form must still be open.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()

        Application.OpenForms("frmhyouname").Visible = True

    End Sub

    ''' <summary>
    ''' Shared handler for the ten ○/× buttons. The slot index is the digit left after removing
    ''' "kubun" from the button's name, so kubun7 maps to kurikubun(7); renaming a button breaks
    ''' this. sentakushano is reset first, so the next print starts from the first employee. Empty
    ''' slots (datano below 1) are ignored.
    ''' </summary>
    Private Sub kubun0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kubun0.Click, kubun1.Click, kubun2.Click, kubun3.Click, kubun4.Click, kubun5.Click, kubun6.Click, kubun7.Click, kubun8.Click, kubun9.Click
        Dim kubunmei, pp As String

        Dim ii As Integer

        ii = 0
        sentakushano = 0
        Dim btn As Button = CType(sender, Button)

        pp = Trim(btn.Name.Replace("kubun", ""))
        ii = Val(pp)
        If kurikubun(ii).datano < 1 Then Exit Sub
        kubunmei = ""

        If kurikubun(ii).prnflag = 0 Then
            kurikubun(ii).prnflag = 1
            kubunmei = "○"
        Else
            kurikubun(ii).prnflag = 0
            kubunmei = "×"
        End If
        ' kubun stays the opposite of prnflag so kubunhyou shows the same mark after the list
        ' scrolls.
        kurikubun(ii).kubun = 1 - kurikubun(ii).prnflag

        Select Case ii
            Case 0
                kubun0.Text = kubunmei
            Case 1
                kubun1.Text = kubunmei
            Case 2
                kubun2.Text = kubunmei
            Case 3
                kubun3.Text = kubunmei
            Case 4
                kubun4.Text = kubunmei
            Case 5
                kubun5.Text = kubunmei
            Case 6
                kubun6.Text = kubunmei
            Case 7
                kubun7.Text = kubunmei
            Case 8
                kubun8.Text = kubunmei
            Case 9
                kubun9.Text = kubunmei
        End Select

        ' The change is written back to kurikubun.dum at record datano, because printing and
        ' scrolling reread that file rather than the array.
        dummykurikubun = kurikubun(ii)
        FileOpen(2, Fname & "\kurikubun.dum", OpenMode.Random, , , Len(dummykurikubun))
        FilePut(2, dummykurikubun, dummykurikubun.datano)
        FileClose(2)
    End Sub

    ''' <summary>
    ''' Scrolls the list up by one. If slot 0 is not record 1, the record before it is read, slots
    ''' 0-8 move to 1-9 (copied from the bottom up so none is overwritten before it moves), and the
    ''' new record goes into slot 0. At record 1 nothing moves.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim ii As Integer
        FileOpen(2, Fname & "\kurikubun.dum", OpenMode.Random, , , Len(dummykurikubun))

        If kurikubun(0).datano >= 2 Then
            FileGet(2, dummykurikubun, kurikubun(0).datano - 1)

            For ii = 8 To 0 Step -1

                kurikubun(ii + 1) = kurikubun(ii)

            Next
            kurikubun(0) = dummykurikubun

        End If
        FileClose(2)
        Call kubunhyou()
    End Sub

    ''' <summary>
    ''' Scrolls down by one when slot 9 holds a record other than the last. With maxsha 25 and slots
    ''' showing 11-20, record 21 is read and the slots become 12-21. When the list ends inside the
    ''' ten slots, slot 9 is empty and the button does nothing.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim ii As Integer
        FileOpen(2, Fname & "\kurikubun.dum", OpenMode.Random, , , Len(dummykurikubun))

        If kurikubun(9).datano >= 1 And kurikubun(9).datano < kaidata.maxsha Then
            FileGet(2, dummykurikubun, kurikubun(9).datano + 1)

            For ii = 1 To 9

                kurikubun(ii - 1) = kurikubun(ii)

            Next
            kurikubun(9) = dummykurikubun

        End If
        FileClose(2)
        Call kubunhyou()

    End Sub

    ''' <summary>
    ''' Prints directly to the printer and copy count chosen in the dialog. santeituki and
    ''' hyoukeisantuki are set as in Button1_Click, but shikyuhi is not. The document settings
    ''' change only when the dialog returns OK; Print then raises CsmDocument1_PrintPage for each
    ''' page.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim choice As Windows.Forms.DialogResult


        ' A new PrinterSettings is given to the dialog each time, so it opens with default
        ' settings rather than the previous choice.
        PrintDialog1.PrinterSettings = New PrinterSettings
        sentakushano = 0
        choice = PrintDialog1.ShowDialog()
        tyousei = 60
        If choice = Windows.Forms.DialogResult.OK Then


            If CheckBox1.Checked = True Then

                hyoukeisantuki = 9
                santeituki(0) = 9
                santeituki(1) = 4
                santeituki(2) = 5
                santeituki(3) = 6

            End If
            If CheckBox2.Checked = True Then
                hyoukeisantuki = Val(dentukinyu.Value)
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

            CsmDocument1.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName

            CsmDocument1.PrinterSettings.Copies = _
                    PrintDialog1.PrinterSettings.Copies

            ' 印刷を開始する
            CsmDocument1.Print()

        End If
    End Sub
    ''' <summary>
    ''' Keeps keisantuki and the heading month in step with the entered month once the field loses
    ''' focus.
    ''' </summary>
    Private Sub dentukinyu_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dentukinyu.LostFocus
        keisantuki = Val(dentukinyu.Value)
        hyoukeisantuki = Val(dentukinyu.Value)
    End Sub
    ''' <summary>
    ''' CheckBox1 and CheckBox2 exclude each other: checking one clears the other. Leaving both
    ''' clear selects the change-notice mode.
    ''' </summary>
    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        If CheckBox2.Checked = True Then
            CheckBox2.Checked = False
        End If
    End Sub
    Private Sub CheckBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.Click
        If CheckBox1.Checked = True Then
            CheckBox1.Checked = False
        End If

    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged

    End Sub
End Class
