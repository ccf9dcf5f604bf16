Imports System.IO


Partial Public Class frmbakku
    Inherits Form

    ''' <summary>
    ''' Copies every payroll file from the drive in Label2 into
    ''' c:\Ginkyuyo\&lt;nen&gt;kyuyo\&lt;name&gt;, turning sequential text records into fixed-length
    ''' random records. File numbers 1 and 2 are reused throughout, so each must be closed before it
    ''' is opened again. A missing required file or a short source stops the copy partway, and files
    ''' written before that point stay as written.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' The Finally block closes file numbers 1, 2 and 3 on every exit, including an error
        ' partway through a loop. With no Catch, the error still leaves the handler after the
        ' files are closed.
        Try
        ' Every source path is built by appending a backslash and a file name to this value. With
        ' Label2 showing "A:", the first source becomes "A:\shogo.txt".
        datateigi.Bakkudrv = Label2.Text


        Dim fwname, tkckmname, shockmname, shokmname As String
        Dim shogo As String
        ' i indexes the month, bonus round, employee or table entry, depending on the loop. j is
        ' always the employee slot, which doubles as the record number in the random target files.
        Dim i, j As Integer
        Dim mei As String = Nothing

        'kaisya id
        fwname = datateigi.Bakkudrv + "\shogo.txt"
        ' Only nen and shogo from this first read are used: they name the target folder, and
        ' shogo.zen below overwrites every field before anything is saved.
        FileOpen(1, fwname, OpenMode.Input)
        ' Input reads values by position, not by name. shogo.txt must therefore start with these
        ' five values in this order, and a shorter file raises an error before any target folder
        ' exists.
        Input(1, datateigi.kaidata.kfile)
        Input(1, datateigi.kaidata.maxsha)
        Input(1, datateigi.kaidata.nen)
        Input(1, datateigi.kaidata.kcode)
        Input(1, datateigi.kaidata.shogo)

        FileClose(1)

        ' Trim strips padding around nen, so the year folder name has no spaces. Every target path
        ' later in the handler starts from this folder.
        datateigi.Fname = "C:\Ginkyuyo\" + Trim(datateigi.kaidata.nen) + "kyuyo"

        shogo = datateigi.kaidata.shogo
        ' Replace removes every occurrence of the word anywhere in the name, not only a leading or
        ' trailing one.
        shogo = Replace(shogo, "株式会社", "")
        shogo = Replace(shogo, "有限会社", "")
        ' Trim runs after both removals, so a space that separated the removed word from the rest
        ' of the name does not count toward the four characters.
        shogo = Trim(shogo)
        ' The folder name is the first four characters of the trade name, after the two
        ' company-form words are removed and spaces trimmed. A six-character remainder gives its
        ' first four; a three-character one is used whole. Two companies whose names share those
        ' four characters in the same year write into the same folder.
        If Len(shogo) > 4 Then
            ' Mid is 1-based, so this takes characters one through four.
            mei = Mid(shogo, 1, 4)
        Else
            mei = shogo
        End If


        ' From here Fname is the complete target folder. Every target file below is built by
        ' appending a backslash and a file name to it.
        datateigi.Fname = datateigi.Fname + "\" + mei
        ' CreateDirectory also creates C:\Ginkyuyo and the year folder if they are absent, which
        ' the databasho.txt write below depends on.
        If Directory.Exists(datateigi.Fname) = False Then
            Directory.CreateDirectory(datateigi.Fname)
        End If


        ' Output mode replaces the file on each run, so it holds only the last folder imported.
        ' Write wraps the path in quotes, so it has to be read back with Input.
        shockmname = "C:\Ginkyuyo\" + Trim(datateigi.kaidata.nen) + "kyuyo\databasho.txt"
        FileOpen(1, shockmname, OpenMode.Output)
        Write(1, datateigi.Fname)
        FileClose(1)

        '会社所在データ
        fwname = datateigi.Bakkudrv + "\shogo.zen"
        ' shogo.zen is sequential text read with Input, like shogo.txt. It carries the fuller
        ' company record of 21 values.
        FileOpen(1, fwname, OpenMode.Input)

        ' The first five values repeat the layout of shogo.txt. The maxsha read here sets how many
        ' employee records the tukikyuyo.z, shouyo.z and kojinkiso.zen copies process, until
        ' shogo.txt is read again further down.
        Input(1, datateigi.kaidata.kfile)
        Input(1, datateigi.kaidata.maxsha)
        Input(1, datateigi.kaidata.nen)
        Input(1, datateigi.kaidata.kcode)
        Input(1, datateigi.kaidata.shogo)
        Input(1, datateigi.kaidata.yuu1)
        Input(1, datateigi.kaidata.yuu2)
        Input(1, datateigi.kaidata.tokoro1)
        Input(1, datateigi.kaidata.tokoro2)
        Input(1, datateigi.kaidata.shahoku)
        Input(1, datateigi.kaidata.koyouku)
        Input(1, datateigi.kaidata.rituku)
        Input(1, datateigi.kaidata.shouyokai)
        Input(1, datateigi.kaidata.tokoujomax)
        Input(1, datateigi.kaidata.zeimushomei)
        Input(1, datateigi.kaidata.zeimushoban)
        Input(1, datateigi.kaidata.zeimushoseiriban)
        Input(1, datateigi.kaidata.denwa)
        Input(1, datateigi.kaidata.maxhojo)
        Input(1, datateigi.kaidata.maxhoudata)
        Input(1, datateigi.kaidata.maxhoumei)

        FileClose(1)

        ' This target sits inside the new company folder, not on the source drive.
        tkckmname = datateigi.Fname + "\kyushogo.zen"

        ' Random files take the structure size as the record length, so the structure layout has
        ' to match whatever reads these files later. The company record is always record 1.
        FileOpen(1, tkckmname, OpenMode.Random, , , Len(datateigi.kaidata))
        ' Random mode creates kyushogo.zen if it is absent. Putting record 1 replaces only the
        ' first record, so a file that already exists keeps any later records.
        FilePut(1, datateigi.kaidata, 1)
        FileClose(1)

        '基本給与データ
        For i = 1 To 12
            ' Str$ puts a leading space before a positive number, and LTrim removes it. For i = 3
            ' this opens tukikyuyozen3.txt and writes tukikyuyo.z3.
            fwname = datateigi.Bakkudrv + "\tukikyuyozen" & LTrim(Str$(i)) & ".txt"
            'データファイルを開く
            FileOpen(2, fwname, OpenMode.Input)

            ' datashoki(1) runs once per month, before the target opens, not before each employee.
            datateigi.datashoki(1)

            tkckmname = datateigi.Fname + "\tukikyuyo.z" & LTrim(Str$(i))
            ' Random mode does not truncate the file. If an earlier import wrote more employees
            ' than the current maxsha, those extra records stay at the end.
            FileOpen(1, tkckmname, OpenMode.Random, , , Len(datateigi.kyuyo))

            ' The source must hold at least maxsha records, with fields in exactly this order. A
            ' short file raises an end-of-file error, and records past maxsha are ignored.
            For j = 1 To datateigi.kaidata.maxsha
                ' Each employee record is 56 values in this fixed order. A value missing from the
                ' middle shifts every later field into the wrong member, and every following
                ' employee is read out of step.
                Input(2, datateigi.kyuyo.nyukakunin)
                Input(2, datateigi.kyuyo.kihongaku)
                Input(2, datateigi.kyuyo.kihonkyu)
                Input(2, datateigi.kyuyo.ketukoujo)
                Input(2, datateigi.kyuyo.zangyou)
                Input(2, datateigi.kyuyo.kyugitu)
                Input(2, datateigi.kyuyo.kaikin)
                Input(2, datateigi.kyuyo.juutaku)
                Input(2, datateigi.kyuyo.kazoku)
                Input(2, datateigi.kyuyo.sonota1)
                Input(2, datateigi.kyuyo.sonota2)
                Input(2, datateigi.kyuyo.tuukintuki)
                Input(2, datateigi.kyuyo.tuukingaku)
                Input(2, datateigi.kyuyo.tuukinku)
                Input(2, datateigi.kyuyo.sougaku)
                Input(2, datateigi.kyuyo.hikazei0)
                Input(2, datateigi.kyuyo.hikazei1)
                Input(2, datateigi.kyuyo.hikazei2)
                Input(2, datateigi.kyuyo.kazei)
                Input(2, datateigi.kyuyo.kenpo)
                Input(2, datateigi.kyuyo.kaigo)
                Input(2, datateigi.kyuyo.kousei)
                Input(2, datateigi.kyuyo.koyou)
                Input(2, datateigi.kyuyo.shakei)
                Input(2, datateigi.kyuyo.genkazei)
                Input(2, datateigi.kyuyo.huyou)
                Input(2, datateigi.kyuyo.gensen)
                Input(2, datateigi.kyuyo.juumin)
                Input(2, datateigi.kyuyo.koujo1)
                Input(2, datateigi.kyuyo.koujo2)
                Input(2, datateigi.kyuyo.koujo3)
                Input(2, datateigi.kyuyo.koujokei)
                Input(2, datateigi.kyuyo.shikyugaku)
                Input(2, datateigi.kyuyo.genkinshiharai)
                Input(2, datateigi.kyuyo.ginkouhurikomi)
                Input(2, datateigi.kyuyo.shikyuhi)
                Input(2, datateigi.kyuyo.hyoujunkenpo)
                Input(2, datateigi.kyuyo.hyoujunkousei)
                Input(2, datateigi.kyuyo.kinmuhi)
                Input(2, datateigi.kyuyo.yukyuhi)
                Input(2, datateigi.kyuyo.yukyuzan)
                Input(2, datateigi.kyuyo.tikoku)
                Input(2, datateigi.kyuyo.jikesuu)
                Input(2, datateigi.kyuyo.jikehun)
                Input(2, datateigi.kyuyo.jikehitanka)
                Input(2, datateigi.kyuyo.zanji)
                Input(2, datateigi.kyuyo.zanhun)
                Input(2, datateigi.kyuyo.zantanka)
                Input(2, datateigi.kyuyo.kyuhi)
                Input(2, datateigi.kyuyo.kyutanka)
                Input(2, datateigi.kyuyo.tyoukakunin)
                Input(2, datateigi.kyuyo.tyoutuki)
                Input(2, datateigi.kyuyo.tyouhi)
                Input(2, datateigi.kyuyo.tyougensen)
                Input(2, datateigi.kyuyo.dummyhikazei1)
                Input(2, datateigi.kyuyo.dummykoyou)
                ' kojindata has not been read yet in this handler at this point, so this copies
                ' whatever kojindata already held. The pass after kojinkiso.zen is written
                ' replaces shakyuku in every one of these records.
                datateigi.kyuyo.shakyuku = datateigi.kojindata.shakyuku
                ' The record number is the employee's position in the source. With maxsha 10,
                ' records 1 to 10 are written in each month's file.
                FilePut(1, datateigi.kyuyo, j)
            Next j
            FileClose(1)
            FileClose(2)
        Next i

        '賞与データ
        For i = 1 To 8
            ' The bonus sources are numbered 1 to 8. For i = 5 the name is shouyoz5.txt.
            fwname = datateigi.Bakkudrv + "\shouyoz" & LTrim(Str$(i)) & ".txt"

            'データファイルを開く
            If File.Exists(fwname) = True Then
                FileOpen(2, fwname, OpenMode.Input)

                ' Str here and Str$ elsewhere give the same digits once LTrim removes the leading
                ' space. For i = 5 this writes shouyo.z5.
                tkckmname = datateigi.Fname + "\shouyo.z" & LTrim(Str(i))

                ' As with the monthly files, Random mode keeps any records beyond maxsha that an
                ' earlier, larger import left behind.
                FileOpen(1, tkckmname, OpenMode.Random, , , Len(datateigi.shouyo))

                For j = 1 To datateigi.kaidata.maxsha
                    ' Each bonus record is 33 values in this fixed order. Unlike the monthly loop,
                    ' nothing resets the structure before these reads, and shakyuku is not copied.
                    Input(2, datateigi.shouyo.nyukakunin)
                    Input(2, datateigi.shouyo.kihongaku)
                    Input(2, datateigi.shouyo.shikyuritu)
                    Input(2, datateigi.shouyo.kihonkyu)
                    Input(2, datateigi.shouyo.teate1)
                    Input(2, datateigi.shouyo.teate2)
                    Input(2, datateigi.shouyo.teate3)
                    Input(2, datateigi.shouyo.teate4)
                    Input(2, datateigi.shouyo.kintaikihon)
                    Input(2, datateigi.shouyo.kintairitu)
                    Input(2, datateigi.shouyo.kintaigaku)
                    Input(2, datateigi.shouyo.sougaku)
                    Input(2, datateigi.shouyo.kazei)
                    Input(2, datateigi.shouyo.kenpo)
                    Input(2, datateigi.shouyo.kousei)
                    Input(2, datateigi.shouyo.koyou)
                    Input(2, datateigi.shouyo.shakei)
                    Input(2, datateigi.shouyo.genkazei)
                    Input(2, datateigi.shouyo.huyou)
                    Input(2, datateigi.shouyo.gensenritu)
                    Input(2, datateigi.shouyo.gensen)
                    Input(2, datateigi.shouyo.koujo1)
                    Input(2, datateigi.shouyo.koujo2)
                    Input(2, datateigi.shouyo.koujokei)
                    Input(2, datateigi.shouyo.shikyukingaku)
                    Input(2, datateigi.shouyo.genkinshikyugaku)
                    Input(2, datateigi.shouyo.ginkouhurikomigaku)
                    Input(2, datateigi.shouyo.shikyuhi)
                    Input(2, datateigi.shouyo.tyoukakunin)
                    Input(2, datateigi.shouyo.tyoutuki)
                    Input(2, datateigi.shouyo.tyouhi)
                    Input(2, datateigi.shouyo.tyougensen)
                    Input(2, datateigi.shouyo.dummykoyou)
                    FilePut(1, datateigi.shouyo, j)
                Next j
                FileClose(1)
                FileClose(2)
            End If
        Next i


        ' 個人基本乗換え

        tkckmname = datateigi.Fname + "\kojinkiso.zen"
        ' Here the target uses file number 2 and the source uses number 1, the reverse of the
        ' monthly and bonus loops.
        FileOpen(2, tkckmname, OpenMode.Random, , , Len(datateigi.kojindata))

        ' Although it has a .zen extension, this source file is sequential text read with Input.
        ' Only the target is a random file.
        shockmname = datateigi.Bakkudrv + "\kojinkiso.zen"
        FileOpen(1, shockmname, OpenMode.Input)

        For i = 1 To datateigi.kaidata.maxsha
            ' datashoki(5) runs before every employee read, not once for the whole loop.
            datateigi.datashoki(5)

            ' Each employee record is 35 values. The same layout is read again from kojinkiso.txt
            ' further down.
            Input(1, datateigi.kojindata.nyukakunin)
            Input(1, datateigi.kojindata.shano)
            Input(1, datateigi.kojindata.shacode)
            Input(1, datateigi.kojindata.shakubun)
            Input(1, datateigi.kojindata.shanamae)
            Input(1, datateigi.kojindata.shahuri)
            Input(1, datateigi.kojindata.shaseigen)
            Input(1, datateigi.kojindata.shaseinen)
            Input(1, datateigi.kojindata.shaseibetu)
            Input(1, datateigi.kojindata.shayuu)
            Input(1, datateigi.kojindata.shatokoro1)
            Input(1, datateigi.kojindata.shatokoro2)
            Input(1, datateigi.kojindata.shayaku)
            ' The shakyuku value read here is what the following pass copies into each monthly
            ' record in the same slot.
            Input(1, datateigi.kojindata.shakyuku)
            Input(1, datateigi.kojindata.shazeiku)
            Input(1, datateigi.kojindata.shatuukinku)
            Input(1, datateigi.kojindata.shashahoku)
            Input(1, datateigi.kojindata.shakoyouku)
            Input(1, datateigi.kojindata.shanyugen)
            Input(1, datateigi.kojindata.shanyusha)
            Input(1, datateigi.kojindata.shataigen)
            Input(1, datateigi.kojindata.shataisha)
            Input(1, datateigi.kojindata.kkamokuno)
            Input(1, datateigi.kojindata.kkamokucode)
            Input(1, datateigi.kojindata.kkamokumei)
            Input(1, datateigi.kojindata.skamokuno)
            Input(1, datateigi.kojindata.skamokucode)
            Input(1, datateigi.kojindata.skamokumei)
            Input(1, datateigi.kojindata.shadenwa)
            Input(1, datateigi.kojindata.ginkoukubun)
            Input(1, datateigi.kojindata.ginkoumei)
            Input(1, datateigi.kojindata.ginkousiten)
            Input(1, datateigi.kojindata.ginkoushurui)
            Input(1, datateigi.kojindata.ginkoukouzano)
            Input(1, datateigi.kojindata.ginkoukouzamei)

            ' The record number is the position in the source file, so the i-th employee read
            ' lands in slot i.
            FilePut(2, datateigi.kojindata, i)
        Next

        FileClose(1)
        ' Both numbers must be closed before kojinkiso.zen is reopened as number 3 just below.
        ' Otherwise the file would still be open under number 2.
        FileClose(2)

        ' Each monthly record takes its pay class from the employee record in the same slot.
        FileOpen(3, datateigi.Fname + "\kojinkiso.zen", OpenMode.Random, , , Len(datateigi.kojindata))
        ' Number 3 stays open across all twelve months, while number 1 is reopened for each month
        ' in turn.
        For i = 1 To 12
            tkckmname = datateigi.Fname + "\tukikyuyo.z" & LTrim(Str$(i))
            FileOpen(1, tkckmname, OpenMode.Random, , , Len(datateigi.kyuyo))
            For j = 1 To datateigi.kaidata.maxsha
                ' Each record is read, patched and written back in place. Slot j in tukikyuyo.z
                ' and slot j in kojinkiso.zen must therefore refer to the same employee, which
                ' holds because both were written by position.
                FileGet(1, datateigi.kyuyo, j)
                FileGet(3, datateigi.kojindata, j)
                datateigi.kyuyo.shakyuku = datateigi.kojindata.shakyuku
                ' Only shakyuku changes. Every other field keeps the value the first monthly loop
                ' wrote.
                FilePut(1, datateigi.kyuyo, j)
            Next j
            FileClose(1)
        Next i
        ' The tukikyuyo.z files are final from here on. Nothing later in the handler touches them.
        FileClose(3)

        '会社所在データ
        shockmname = datateigi.Bakkudrv + "\shogo.txt"
        ' Reading shogo.txt again replaces the company fields loaded from shogo.zen. From here on,
        ' maxsha, maxhojo and maxhoudata come from shogo.txt.
        FileOpen(1, shockmname, OpenMode.Input)

        Input(1, datateigi.kaidata.kfile)
        ' This maxsha now sets the count for kojinkiso.kyu, tukikyuyo.t, shouyo.k and
        ' nentyousei.kyu. It can differ from the count used for the .z files above.
        Input(1, datateigi.kaidata.maxsha)
        Input(1, datateigi.kaidata.nen)
        Input(1, datateigi.kaidata.kcode)
        Input(1, datateigi.kaidata.shogo)
        Input(1, datateigi.kaidata.yuu1)
        Input(1, datateigi.kaidata.yuu2)
        Input(1, datateigi.kaidata.tokoro1)
        Input(1, datateigi.kaidata.tokoro2)
        Input(1, datateigi.kaidata.shahoku)
        Input(1, datateigi.kaidata.koyouku)
        Input(1, datateigi.kaidata.rituku)
        Input(1, datateigi.kaidata.shouyokai)
        Input(1, datateigi.kaidata.tokoujomax)
        Input(1, datateigi.kaidata.zeimushomei)
        Input(1, datateigi.kaidata.zeimushoban)
        Input(1, datateigi.kaidata.zeimushoseiriban)
        Input(1, datateigi.kaidata.denwa)
        Input(1, datateigi.kaidata.maxhojo)
        Input(1, datateigi.kaidata.maxhoudata)
        Input(1, datateigi.kaidata.maxhoumei)

        FileClose(1)

        ' kyushogo.kyu is built from shogo.txt and kyushogo.zen from shogo.zen, so the two can
        ' differ when those sources differ.
        tkckmname = datateigi.Fname + "\kyushogo.kyu"

        FileOpen(1, tkckmname, OpenMode.Random, , , Len(datateigi.kaidata))
        FilePut(1, datateigi.kaidata, 1)
        FileClose(1)

        ' namaemax is not changed again in this handler, so it stays 0 after the import.
        datateigi.namaemax = 0

        '名前ファイルを作る。
        tkckmname = datateigi.Fname + "\kojinkiso.kyu"

        ' kojinkiso.kyu gets the same 35-value layout as kojinkiso.zen, but it is read from
        ' kojinkiso.txt and counted with the maxsha from shogo.txt.
        FileOpen(2, tkckmname, OpenMode.Random, , , Len(datateigi.kojindata))

        shockmname = datateigi.Bakkudrv + "\kojinkiso.txt"
        FileOpen(1, shockmname, OpenMode.Input)


        For i = 1 To datateigi.kaidata.maxsha
            ' The reset runs before each employee here as well, in the same way as the
            ' kojinkiso.zen copy.
            datateigi.datashoki(5)

            Input(1, datateigi.kojindata.nyukakunin)
            Input(1, datateigi.kojindata.shano)
            Input(1, datateigi.kojindata.shacode)
            Input(1, datateigi.kojindata.shakubun)
            Input(1, datateigi.kojindata.shanamae)
            Input(1, datateigi.kojindata.shahuri)
            Input(1, datateigi.kojindata.shaseigen)
            Input(1, datateigi.kojindata.shaseinen)
            Input(1, datateigi.kojindata.shaseibetu)
            Input(1, datateigi.kojindata.shayuu)
            Input(1, datateigi.kojindata.shatokoro1)
            Input(1, datateigi.kojindata.shatokoro2)
            Input(1, datateigi.kojindata.shayaku)
            Input(1, datateigi.kojindata.shakyuku)
            Input(1, datateigi.kojindata.shazeiku)
            Input(1, datateigi.kojindata.shatuukinku)
            Input(1, datateigi.kojindata.shashahoku)
            Input(1, datateigi.kojindata.shakoyouku)
            Input(1, datateigi.kojindata.shanyugen)
            Input(1, datateigi.kojindata.shanyusha)
            Input(1, datateigi.kojindata.shataigen)
            Input(1, datateigi.kojindata.shataisha)
            Input(1, datateigi.kojindata.kkamokuno)
            Input(1, datateigi.kojindata.kkamokucode)
            Input(1, datateigi.kojindata.kkamokumei)
            Input(1, datateigi.kojindata.skamokuno)
            Input(1, datateigi.kojindata.skamokucode)
            Input(1, datateigi.kojindata.skamokumei)
            Input(1, datateigi.kojindata.shadenwa)
            Input(1, datateigi.kojindata.ginkoukubun)
            Input(1, datateigi.kojindata.ginkoumei)
            Input(1, datateigi.kojindata.ginkousiten)
            Input(1, datateigi.kojindata.ginkoushurui)
            Input(1, datateigi.kojindata.ginkoukouzano)
            Input(1, datateigi.kojindata.ginkoukouzamei)

            FilePut(2, datateigi.kojindata, i)
        Next

        FileClose(1)
        FileClose(2)

        shokmname = datateigi.Bakkudrv + "\siwake.ckm"


        ' siwake.ckm is sequential text read with Input, whatever its extension.
        FileOpen(1, shokmname, OpenMode.Input)
        ' The account table always has exactly 197 entries. kamoku must accept index 197, and the
        ' source must hold at least 197 records.
        For i = 1 To 197
            ' Each account entry is seven values. A source with fewer than 197 entries raises an
            ' error inside this loop.
            Input(1, datateigi.filekamoku.kakunin)
            Input(1, datateigi.filekamoku.kamokuno)
            Input(1, datateigi.filekamoku.kamokucode)
            Input(1, datateigi.filekamoku.kamokumei)
            Input(1, datateigi.filekamoku.hojono)
            Input(1, datateigi.filekamoku.hojo)
            Input(1, datateigi.filekamoku.hojomei)

            datateigi.kamoku(i).kamokuno = i
            datateigi.kamoku(i) = datateigi.filekamoku

        Next i

        FileClose(1)


        ' The file is written from kamoku rather than straight from the input, so kamoku still
        ' holds the whole table after the import.
        tkckmname = datateigi.Fname + "\siwake.kam"
        ' The record number is the entry's position in the table, so account i lands in record i
        ' of siwake.kam.
        FileOpen(1, tkckmname, OpenMode.Random, , , Len(datateigi.filekamoku))

        For i = 1 To 197
            datateigi.filekamoku = datateigi.kamoku(i)
            FilePut(1, datateigi.filekamoku, i)
        Next i
        FileClose(1)

        ' 給与手当種類取得
        shokmname = datateigi.Bakkudrv + "\kyuyo.cta"
        ' kyuyo.cta is read as quoted or comma-separated text values, one allowance name per
        ' value.
        FileOpen(1, shokmname, OpenMode.Input)
        ' There are exactly 25 allowance names. Write quotes each one on its own line, which
        ' matches the Input format used on the source.
        For i = 1 To 25
            ' kyuyoteate must accept indices 1 to 25.
            Input(1, datateigi.kyuyoteate(i))
        Next i
        FileClose(1)

        shokmname = datateigi.Fname + "\kyuyo.tea"
        ' Output mode truncates, so kyuyo.tea holds exactly the 25 names from this run. This
        ' differs from the random targets, which keep extra records.
        FileOpen(1, shokmname, OpenMode.Output)
        For i = 1 To 25
            Write(1, datateigi.kyuyoteate(i))
        Next i
        FileClose(1)


        '賞与手当種類取得
        shokmname = datateigi.Bakkudrv + "\shouyo.cta"
        ' The bonus allowance names come from shouyo.cta and follow the same read-then-write
        ' pattern.
        FileOpen(1, shokmname, OpenMode.Input)
        ' There are exactly 20 bonus allowance names, copied the same way.
        For i = 1 To 20
            ' shouyoteate must accept indices 1 to 20.
            Input(1, datateigi.shouyoteate(i))
        Next i
        FileClose(1)

        shokmname = datateigi.Fname + "\shouyo.tea"
        ' As with kyuyo.tea, this target is rewritten from scratch on each run.
        FileOpen(1, shokmname, OpenMode.Output)
        For i = 1 To 20
            Write(1, datateigi.shouyoteate(i))
        Next i
        FileClose(1)

        '明細書勤怠項目改名
        shokmname = datateigi.Bakkudrv + "\shouyo.mei"
        ' The source and target share the name shouyo.mei. Only the folder differs, the source
        ' drive on one side and Fname on the other.
        FileOpen(1, shokmname, OpenMode.Input)
        ' There are exactly four statement labels, copied the same way.
        For i = 1 To 4
            ' shomeishou must accept indices 1 to 4.
            Input(1, datateigi.shomeishou(i))
        Next i
        FileClose(1)

        shokmname = datateigi.Fname + "\shouyo.mei"
        FileOpen(1, shokmname, OpenMode.Output)
        For i = 1 To 4
            Write(1, datateigi.shomeishou(i))
        Next i
        FileClose(1)

        '基本給与データ
        FileOpen(3, datateigi.Fname + "\kojinkiso.kyu", OpenMode.Random, , , Len(datateigi.kojindata))
        ' This loop starts at 0, so it covers thirteen required files. For i = 0, Str$ gives " 0",
        ' LTrim makes it "0", and the names become tukikyuyo0.txt and tukikyuyo.t0.
        For i = 0 To 12
            shokmname = datateigi.Bakkudrv + "\tukikyuyo" & LTrim(Str$(i)) & ".txt"
            'データファイルを開く
            FileOpen(2, shokmname, OpenMode.Input)


            tkckmname = datateigi.Fname + "\tukikyuyo.t" & LTrim(Str$(i))
            ' Like the other random targets, tukikyuyo.t files keep any records past maxsha from
            ' an earlier import.
            FileOpen(1, tkckmname, OpenMode.Random, , , Len(datateigi.kyuyo))

            For j = 1 To datateigi.kaidata.maxsha
                ' Here datashoki(1) runs before every employee, while the first monthly loop runs
                ' it once per month.
                datateigi.datashoki(1)

                ' The 56 values follow the same order as the tukikyuyozen sources. Both kinds of
                ' file must keep this layout in step with the kyuyo structure.
                Input(2, datateigi.kyuyo.nyukakunin)
                Input(2, datateigi.kyuyo.kihongaku)
                Input(2, datateigi.kyuyo.kihonkyu)
                Input(2, datateigi.kyuyo.ketukoujo)
                Input(2, datateigi.kyuyo.zangyou)
                Input(2, datateigi.kyuyo.kyugitu)
                Input(2, datateigi.kyuyo.kaikin)
                Input(2, datateigi.kyuyo.juutaku)
                Input(2, datateigi.kyuyo.kazoku)
                Input(2, datateigi.kyuyo.sonota1)
                Input(2, datateigi.kyuyo.sonota2)
                Input(2, datateigi.kyuyo.tuukintuki)
                Input(2, datateigi.kyuyo.tuukingaku)
                Input(2, datateigi.kyuyo.tuukinku)
                Input(2, datateigi.kyuyo.sougaku)
                Input(2, datateigi.kyuyo.hikazei0)
                Input(2, datateigi.kyuyo.hikazei1)
                Input(2, datateigi.kyuyo.hikazei2)
                Input(2, datateigi.kyuyo.kazei)
                Input(2, datateigi.kyuyo.kenpo)
                Input(2, datateigi.kyuyo.kaigo)
                Input(2, datateigi.kyuyo.kousei)
                Input(2, datateigi.kyuyo.koyou)
                Input(2, datateigi.kyuyo.shakei)
                Input(2, datateigi.kyuyo.genkazei)
                Input(2, datateigi.kyuyo.huyou)
                Input(2, datateigi.kyuyo.gensen)
                Input(2, datateigi.kyuyo.juumin)
                Input(2, datateigi.kyuyo.koujo1)
                Input(2, datateigi.kyuyo.koujo2)
                Input(2, datateigi.kyuyo.koujo3)
                Input(2, datateigi.kyuyo.koujokei)
                Input(2, datateigi.kyuyo.shikyugaku)
                Input(2, datateigi.kyuyo.genkinshiharai)
                Input(2, datateigi.kyuyo.ginkouhurikomi)
                Input(2, datateigi.kyuyo.shikyuhi)
                Input(2, datateigi.kyuyo.hyoujunkenpo)
                Input(2, datateigi.kyuyo.hyoujunkousei)
                Input(2, datateigi.kyuyo.kinmuhi)
                Input(2, datateigi.kyuyo.yukyuhi)
                Input(2, datateigi.kyuyo.yukyuzan)
                Input(2, datateigi.kyuyo.tikoku)
                Input(2, datateigi.kyuyo.jikesuu)
                Input(2, datateigi.kyuyo.jikehun)
                Input(2, datateigi.kyuyo.jikehitanka)
                Input(2, datateigi.kyuyo.zanji)
                Input(2, datateigi.kyuyo.zanhun)
                Input(2, datateigi.kyuyo.zantanka)
                Input(2, datateigi.kyuyo.kyuhi)
                Input(2, datateigi.kyuyo.kyutanka)
                Input(2, datateigi.kyuyo.tyoukakunin)
                Input(2, datateigi.kyuyo.tyoutuki)
                Input(2, datateigi.kyuyo.tyouhi)
                Input(2, datateigi.kyuyo.tyougensen)
                Input(2, datateigi.kyuyo.dummyhikazei1)
                Input(2, datateigi.kyuyo.dummykoyou)
                ' Slot j of kojinkiso.kyu is the employee read in position j of kojinkiso.txt, so
                ' the pay class matches only while both sources list employees in the same order.
                FileGet(3, datateigi.kojindata, j)
                datateigi.kyuyo.shakyuku = datateigi.kojindata.shakyuku
                FilePut(1, datateigi.kyuyo, j)
            Next j
            FileClose(1)
            FileClose(2)
        Next i
        FileClose(3)

        '社保データ
        shokmname = datateigi.Bakkudrv + "\shaho.txt"
        tkckmname = datateigi.Fname + "\shaho.kyu"

        ' The record length comes from dummyshahodata, so shaho.kyu has one fixed-size record for
        ' each of the 13 rate rows.
        FileOpen(1, tkckmname, OpenMode.Random, , , Len(datateigi.dummyshahodata))
        FileOpen(2, shokmname, OpenMode.Input)

        ' Exactly 13 rate records are copied, so the source needs at least 13.
        For i = 1 To 13

            ' Each rate row is six values, and the row number becomes its record number.
            Input(2, datateigi.dummyshahodata.tuki)
            Input(2, datateigi.dummyshahodata.kouseiritu)
            Input(2, datateigi.dummyshahodata.kenporitu)
            Input(2, datateigi.dummyshahodata.kaigoritu)
            Input(2, datateigi.dummyshahodata.koyourituA)
            Input(2, datateigi.dummyshahodata.koyourituB)
            FilePut(1, datateigi.dummyshahodata, i)
        Next i
        FileClose(1)
        FileClose(2)

        ' siwake.cho is sequential text read with Input.
        shokmname = datateigi.Bakkudrv + "\siwake.cho"
        'データファイルを開く
        FileOpen(2, shokmname, OpenMode.Input)

        tkckmname = datateigi.Fname + "\siwake.hoj"
        ' Random mode does not truncate. If maxhojo is smaller than in an earlier import, the
        ' older records past it remain in siwake.hoj.
        FileOpen(1, tkckmname, OpenMode.Random, , , Len(datateigi.filehojo))

        ' The count comes from maxhojo. With zero the loop copies nothing, but FileOpen has
        ' already created siwake.hoj if it did not exist.
        For i = 1 To datateigi.kaidata.maxhojo
            ' In this source, hojono comes before kakunin, a different order from the account
            ' files.
            Input(2, datateigi.filehojo.hojono)
            ' Each record is seven values. The filehojo structure stores them under its own member
            ' order, whatever the text order is.
            Input(2, datateigi.filehojo.kakunin)
            Input(2, datateigi.filehojo.hojo)
            Input(2, datateigi.filehojo.kamokuno)
            Input(2, datateigi.filehojo.kamokucode)
            Input(2, datateigi.filehojo.senkana)
            Input(2, datateigi.filehojo.hojomei)
            FilePut(1, datateigi.filehojo, i)
        Next
        FileClose(2)
        FileClose(1)

        '給与項目
        shokmname = datateigi.Bakkudrv + "\kyuden.ckm"

        ' kyuden.ckm uses the same seven-value account layout as siwake.ckm.
        FileOpen(1, shokmname, OpenMode.Input)
        ' There are exactly 12 salary journal accounts, and kyudenkamoku must accept index 12.
        For i = 1 To 12
            Input(1, datateigi.filekamoku.kakunin)
            Input(1, datateigi.filekamoku.kamokuno)
            Input(1, datateigi.filekamoku.kamokucode)
            Input(1, datateigi.filekamoku.kamokumei)
            Input(1, datateigi.filekamoku.hojono)
            Input(1, datateigi.filekamoku.hojo)
            Input(1, datateigi.filekamoku.hojomei)

            ' Each entry is kept in kyudenkamoku and then written to kyuden.kam below, so the
            ' table stays available in memory after the import.
            datateigi.kyudenkamoku(i) = datateigi.filekamoku

        Next i

        FileClose(1)


        tkckmname = datateigi.Fname + "\kyuden.kam"
        ' The record number is the entry's position, 1 to 12.
        FileOpen(1, tkckmname, OpenMode.Random, , , Len(datateigi.filekamoku))

        For i = 1 To 12
            datateigi.filekamoku = datateigi.kyudenkamoku(i)
            FilePut(1, datateigi.filekamoku, i)
        Next i
        FileClose(1)


        '賞与項目
        For i = 1 To 8
            ' Unlike the shouyoz loop above, all eight shouyok files are required, and a missing
            ' one raises an error.
            shokmname = datateigi.Bakkudrv + "\shouyok" & LTrim(Str$(i)) & ".txt"
            'データファイルを開く
            FileOpen(2, shokmname, OpenMode.Input)

            ' For i = 4 this writes shouyo.k4, alongside the optional shouyo.z4 written earlier.
            tkckmname = datateigi.Fname + "\shouyo.k" & LTrim(Str$(i))
            FileOpen(1, tkckmname, OpenMode.Random, , , Len(datateigi.shouyo))

            ' This count is the maxsha from shogo.txt, while the shouyo.z loop used the one from
            ' shogo.zen.
            For j = 1 To datateigi.kaidata.maxsha

                ' The record uses the same 33-value bonus layout as the shouyoz sources, and
                ' nothing resets it between employees.
                Input(2, datateigi.shouyo.nyukakunin)
                Input(2, datateigi.shouyo.kihongaku)
                Input(2, datateigi.shouyo.shikyuritu)
                Input(2, datateigi.shouyo.kihonkyu)
                Input(2, datateigi.shouyo.teate1)
                Input(2, datateigi.shouyo.teate2)
                Input(2, datateigi.shouyo.teate3)
                Input(2, datateigi.shouyo.teate4)
                Input(2, datateigi.shouyo.kintaikihon)
                Input(2, datateigi.shouyo.kintairitu)
                Input(2, datateigi.shouyo.kintaigaku)
                Input(2, datateigi.shouyo.sougaku)
                Input(2, datateigi.shouyo.kazei)
                Input(2, datateigi.shouyo.kenpo)
                Input(2, datateigi.shouyo.kousei)
                Input(2, datateigi.shouyo.koyou)
                Input(2, datateigi.shouyo.shakei)
                Input(2, datateigi.shouyo.genkazei)
                Input(2, datateigi.shouyo.huyou)
                Input(2, datateigi.shouyo.gensenritu)
                Input(2, datateigi.shouyo.gensen)
                Input(2, datateigi.shouyo.koujo1)
                Input(2, datateigi.shouyo.koujo2)
                Input(2, datateigi.shouyo.koujokei)
                Input(2, datateigi.shouyo.shikyukingaku)
                Input(2, datateigi.shouyo.genkinshikyugaku)
                Input(2, datateigi.shouyo.ginkouhurikomigaku)
                Input(2, datateigi.shouyo.shikyuhi)
                Input(2, datateigi.shouyo.tyoukakunin)
                Input(2, datateigi.shouyo.tyoutuki)
                Input(2, datateigi.shouyo.tyouhi)
                Input(2, datateigi.shouyo.tyougensen)
                Input(2, datateigi.shouyo.dummykoyou)

                FilePut(1, datateigi.shouyo, j)
            Next j
            FileClose(1)
            FileClose(2)

        Next i

        '賞与項目

        shokmname = datateigi.Bakkudrv + "\shoden.ckm"

        ' shoden.ckm uses the same seven-value account layout as siwake.ckm and kyuden.ckm.
        FileOpen(1, shokmname, OpenMode.Input)
        ' There are exactly 9 bonus journal accounts, and shodenkamoku must accept index 9.
        For i = 1 To 9
            Input(1, datateigi.filekamoku.kakunin)
            Input(1, datateigi.filekamoku.kamokuno)
            Input(1, datateigi.filekamoku.kamokucode)
            Input(1, datateigi.filekamoku.kamokumei)
            Input(1, datateigi.filekamoku.hojono)
            Input(1, datateigi.filekamoku.hojo)
            Input(1, datateigi.filekamoku.hojomei)


            ' shodenkamoku keeps the nine entries in memory, and shoden.kam is then written from
            ' it.
            datateigi.shodenkamoku(i) = datateigi.filekamoku

        Next i

        FileClose(1)

        tkckmname = datateigi.Fname + "\shoden.kam"
        ' The record number is the entry's position, 1 to 9.
        FileOpen(1, tkckmname, OpenMode.Random, , , Len(datateigi.filekamoku))

        For i = 1 To 9
            datateigi.filekamoku = datateigi.shodenkamoku(i)
            FilePut(1, datateigi.filekamoku, i)
        Next i
        FileClose(1)

        '年調資料があるかどうか
        shokmname = datateigi.Bakkudrv + "\nentyousei.txt"
        tkckmname = datateigi.Fname + "\nentyousei.kyu"
        ' Year-end data is optional. Without the source file, nentyousei.kyu is neither created
        ' nor changed.
        If File.Exists(shokmname) = True Then

            ' The target opens before the source, so when the source is present but fails to open,
            ' nentyousei.kyu has already been created.
            FileOpen(2, tkckmname, OpenMode.Random, , , Len(datateigi.nentyoudata))
            FileOpen(1, shokmname, OpenMode.Input)
            ' One year-end record per employee, counted with the maxsha from shogo.txt.
            For i = 1 To datateigi.kaidata.maxsha

                ' Each year-end record is 60 values in this fixed order, written to the slot
                ' matching the employee's position.
                Input(1, datateigi.nentyoudata.nentyouku)
                Input(1, datateigi.nentyoudata.kyuyo)
                Input(1, datateigi.nentyoudata.shouyo)
                Input(1, datateigi.nentyoudata.kyukei)
                Input(1, datateigi.nentyoudata.kyugen)
                Input(1, datateigi.nentyoudata.shougen)
                Input(1, datateigi.nentyoudata.genkei)
                Input(1, datateigi.nentyoudata.kyukoujogo)
                Input(1, datateigi.nentyoudata.kyushaho)
                Input(1, datateigi.nentyoudata.sinkokushaho)
                Input(1, datateigi.nentyoudata.shoukibo)
                Input(1, datateigi.nentyoudata.sin_seiitupansisyutu)
                Input(1, datateigi.nentyoudata.sin_seiitupankoujo)
                Input(1, datateigi.nentyoudata.kyu_seiitupansisyutu)
                Input(1, datateigi.nentyoudata.kyu_seiitupankoujo)
                Input(1, datateigi.nentyoudata.seiitupankoujo)
                Input(1, datateigi.nentyoudata.seikaigosisyutu)
                Input(1, datateigi.nentyoudata.seikaigokoujo)
                Input(1, datateigi.nentyoudata.sin_seinenkinsisyutu)
                Input(1, datateigi.nentyoudata.sin_seinenkinkoujo)
                Input(1, datateigi.nentyoudata.kyu_seinenkinsisyutu)
                Input(1, datateigi.nentyoudata.kyu_seinenkinkoujo)
                Input(1, datateigi.nentyoudata.seinenkinkoujo)
                Input(1, datateigi.nentyoudata.seimeikoujo)
                Input(1, datateigi.nentyoudata.sontankisisyutu)
                Input(1, datateigi.nentyoudata.sontankikoujo)
                Input(1, datateigi.nentyoudata.sontyoukisisyutu)
                Input(1, datateigi.nentyoudata.sontyoukikoujo)
                Input(1, datateigi.nentyoudata.honrounen)
                Input(1, datateigi.nentyoudata.honsyougai)
                Input(1, datateigi.nentyoudata.honkahu)
                Input(1, datateigi.nentyoudata.honkinrou)
                Input(1, datateigi.nentyoudata.haiguu)
                Input(1, datateigi.nentyoudata.haitokuku)
                Input(1, datateigi.nentyoudata.haisyotoku)
                Input(1, datateigi.nentyoudata.haitokugaku)
                Input(1, datateigi.nentyoudata.tokutei)
                Input(1, datateigi.nentyoudata.tokuitushougai)
                Input(1, datateigi.nentyoudata.tokutokushougai)
                Input(1, datateigi.nentyoudata.tokudoutokushougai)
                Input(1, datateigi.nentyoudata.roujin)
                Input(1, datateigi.nentyoudata.douroujin)
                Input(1, datateigi.nentyoudata.rouitushougai)
                Input(1, datateigi.nentyoudata.routokushougai)
                Input(1, datateigi.nentyoudata.roudoutokushougai)
                Input(1, datateigi.nentyoudata.tahuyou)
                Input(1, datateigi.nentyoudata.sonotahuyou)
                Input(1, datateigi.nentyoudata.taitushougai)
                Input(1, datateigi.nentyoudata.tatokushougai)
                Input(1, datateigi.nentyoudata.tadoutokushougai)
                Input(1, datateigi.nentyoudata.sonotakoujo)
                Input(1, datateigi.nentyoudata.koujokei)
                Input(1, datateigi.nentyoudata.nenzei)
                Input(1, datateigi.nentyoudata.zyuutaku)
                Input(1, datateigi.nentyoudata.sasihikinenzei)
                Input(1, datateigi.nentyoudata.utishoukibo)
                Input(1, datateigi.nentyoudata.utikokunenkin)
                Input(1, datateigi.nentyoudata.tekiyou1)
                Input(1, datateigi.nentyoudata.tekiyou2)
                Input(1, datateigi.nentyoudata.tekiyou3)

                ' Slot i lines up with slot i of kojinkiso.kyu only while both sources list
                ' employees in the same order.
                FilePut(2, datateigi.nentyoudata, i)
            Next i
            FileClose(1)
            FileClose(2)
        End If

        '邦中データ
        shokmname = datateigi.Bakkudrv + "\housyu.txt"
        ' Fee payment data is optional. The record count comes from maxhoudata, not from maxsha.
        If File.Exists(shokmname) = True Then

            tkckmname = datateigi.Fname + "\housyu.kyu"

            ' As with the other random targets, housyu.kyu keeps any earlier records past
            ' maxhoudata.
            FileOpen(2, tkckmname, OpenMode.Random, , , Len(datateigi.dummyhoudata))
            FileOpen(1, shokmname, OpenMode.Input)

            ' With maxhoudata at 0 nothing is copied, but housyu.kyu has already been opened and
            ' so exists.
            For i = 1 To datateigi.kaidata.maxhoudata
                ' Each fee record is eight values.
                Input(1, datateigi.dummyhoudata.flag)
                Input(1, datateigi.dummyhoudata.houdatano)
                Input(1, datateigi.dummyhoudata.siharaihi)
                Input(1, datateigi.dummyhoudata.nin)
                Input(1, datateigi.dummyhoudata.kingaku)
                Input(1, datateigi.dummyhoudata.gensen)
                Input(1, datateigi.dummyhoudata.husoku)
                Input(1, datateigi.dummyhoudata.tyouka)
                FilePut(2, datateigi.dummyhoudata, i)
            Next i

            FileClose(1)
            FileClose(2)
        End If

        ' Nothing earlier in this handler writes kyusettei.kyu, so this check depends only on what
        ' the folder held before the import.
        tkckmname = datateigi.Fname + "\kyusettei.kyu"

        ' Defaults are set up only when the folder has no kyusettei.kyu, so importing again into
        ' an existing folder keeps its settings.
        If File.Exists(tkckmname) = False Then
            ' datashoki(50) and ansyounyusen(2) run only in this branch, after every copy above
            ' has succeeded.
            datateigi.datashoki(50)
            datateigi.ansyounyusen(2)
        End If

        ' Focus moves to Button3 only when every step has finished. An error anywhere above skips
        ' this line and goes straight to Finally.
        Button3.Focus()
        Finally
            ' Listing all three numbers releases whatever is still open when an error leaves a
            ' loop partway, such as a source on 2 and a target on 1 in the middle of a month.
            FileClose(1, 2, 3)
        End Try

    End Sub


End Class
