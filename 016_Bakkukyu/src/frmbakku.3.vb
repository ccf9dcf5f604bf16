Partial Public Class frmbakku
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Copies every record file under datateigi.Fname into comma-separated files in a "kyucsv"
    ''' folder under the folder shown in Label2. Each Write emits one field, so a reader must Input
    ''' the fields back in exactly this order. File numbers 1 and 2 are reused throughout, so each
    ''' must be closed before the same number is opened again.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' kubunstr and buf hold only the path for the next FileOpen. Every section assigns them
        ' afresh, so no path carries over from one section to the next, and a section can be moved
        ' without depending on their earlier value.
        Dim kubunstr As String

        ' These counters serve only as For variables. The letters j, k and m are reused by several
        ' loops, which works because each For resets its counter and no loop that reuses a letter
        ' is nested inside another loop with the same letter.
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim l As Integer
        Dim m As Integer
        Dim n As Integer
        Dim o As Integer
        Dim p As Integer
        Dim q As Integer
        Dim r As Integer
        Dim s As Integer
        Dim t As Integer
        Dim u As Integer
        Dim v As Integer
        Dim w As Integer
        Dim x As Integer
        Dim y As Integer
        Dim z As Integer
        Dim aa As Integer
        Dim ab As Integer
        Dim ac As Integer
        Dim buf As String

        ' There is no Catch. The first open, read or write that fails stops the copy at that
        ' point, and the exception leaves this handler after Finally runs. Files already written
        ' to the backup folder stay, and the sections after the failure are not reached.
        Try
        ' Bakkudrv lives in the shared datateigi, so after this handler it keeps the full kyucsv
        ' path rather than the raw label text.
        datateigi.Bakkudrv = Label2.Text
        ' Trim drops stray spaces around the label text before the subfolder is appended. For
        ' example, " D:\bak " becomes "D:\bak\kyucsv". CreateDirectory also creates any missing
        ' parent folders.
        datateigi.Bakkudrv = Trim$(datateigi.Bakkudrv) + "\kyucsv"
        ' An existing folder is reused as it is. Files named below are replaced, while any other
        ' files already in it are left alone.
        If Not System.IO.Directory.Exists(datateigi.Bakkudrv) Then
            System.IO.Directory.CreateDirectory(datateigi.Bakkudrv)
        End If

        ' The .zen header is read first because its maxsha sets the record count for the
        ' tukikyuyo.z, shouyo.z and kojinkiso.zen copies that follow.
        kubunstr = datateigi.Fname + "\kyushogo.zen"
        ' Random mode reads fixed-length records of Len(kaidata) bytes, numbered from 1. The
        ' company header is record 1 only.
        FileOpen(1, kubunstr, OpenMode.Random, , , Len(datateigi.kaidata))
        ' A company in its first year has no kyushogo.zen yet: its header is then blank (no employees).
        If LOF(1) = 0 Then datateigi.datashoki(0) Else FileGet(1, datateigi.kaidata, 1)
        ' File 1 must be closed here because the same number is opened again for output on the
        ' next lines.
        FileClose(1)

        ' The .zen header goes to shogo.zen and the .kyu header later goes to shogo.txt. The
        ' different names keep the second copy from overwriting the first.
        kubunstr = datateigi.Bakkudrv + "\shogo.zen"
        ' Output mode replaces any existing file, so each run overwrites the previous backup in
        ' this folder.
        FileOpen(1, kubunstr, OpenMode.Output)

        ' The header goes out as 21 fields, with maxsha second. shogo.txt further down uses the
        ' same list in the same order, so a change to one list belongs in the other. Write quotes
        ' string values and separates items with commas, the form that Input reads back.
        Write(1, datateigi.kaidata.kfile)
        Write(1, datateigi.kaidata.maxsha)
        Write(1, datateigi.kaidata.nen)
        Write(1, datateigi.kaidata.kcode)
        Write(1, datateigi.kaidata.shogo)
        Write(1, datateigi.kaidata.yuu1)
        Write(1, datateigi.kaidata.yuu2)
        Write(1, datateigi.kaidata.tokoro1)
        Write(1, datateigi.kaidata.tokoro2)
        Write(1, datateigi.kaidata.shahoku)
        Write(1, datateigi.kaidata.koyouku)
        Write(1, datateigi.kaidata.rituku)
        Write(1, datateigi.kaidata.shouyokai)
        Write(1, datateigi.kaidata.tokoujomax)
        Write(1, datateigi.kaidata.zeimushomei)
        Write(1, datateigi.kaidata.zeimushoban)
        Write(1, datateigi.kaidata.zeimushoseiriban)
        Write(1, datateigi.kaidata.denwa)
        Write(1, datateigi.kaidata.maxhojo)
        Write(1, datateigi.kaidata.maxhoudata)
        Write(1, datateigi.kaidata.maxhoumei)
        FileClose(1)

        ' The twelve month files tukikyuyo.z1 to tukikyuyo.z12 are copied using the employee count
        ' from the kyushogo.zen header. Within this loop, file 2 is always the output and file 1
        ' the source.
        For i = 1 To 12
            ' Str gives a leading space for positive numbers, which LTrim removes. For example, i
            ' = 3 gives " 3", then "3", so the name is "tukikyuyozen3.txt".
            kubunstr = datateigi.Bakkudrv + "\tukikyuyozen" + LTrim(Str(i)) + ".txt"
            ' The output is opened before the source, and Output mode replaces any tukikyuyozen
            ' file of the same name from an earlier run.
            FileOpen(2, kubunstr, OpenMode.Output)
            ' Here datashoki(1) runs once per month, before the source is opened, and each record
            ' in the loop is then read with an unconditional FileGet. The .t month loop below
            ' instead calls it for every employee and checks LOF before reading.
            datateigi.datashoki(1)

            kubunstr = datateigi.Fname + "\tukikyuyo.z" + LTrim(Str(i))
            ' Len(datateigi.kyuyo) fixes the record size, so FileGet with record number m reads
            ' the m-th fixed-length block of the month file.
            FileOpen(1, kubunstr, OpenMode.Random, , , Len(datateigi.kyuyo))
            ' One record per employee slot, from 1 to maxsha. If maxsha is 0, the loop body never
            ' runs and the month file is left empty.
            For m = 1 To datateigi.kaidata.maxsha
                ' Each read replaces the contents of the shared datateigi.kyuyo, so after the loop
                ' it holds the last record copied.
                FileGet(1, datateigi.kyuyo, m)
                ' These 56 fields match, name for name and in order, those written for the .t
                ' month files further down. Both sets of month files therefore share one column
                ' layout, and a field added to one list belongs in the other too.
                Write(2, datateigi.kyuyo.nyukakunin)
                Write(2, datateigi.kyuyo.kihongaku)
                Write(2, datateigi.kyuyo.kihonkyu)
                Write(2, datateigi.kyuyo.ketukoujo)
                Write(2, datateigi.kyuyo.zangyou)
                Write(2, datateigi.kyuyo.kyugitu)
                Write(2, datateigi.kyuyo.kaikin)
                Write(2, datateigi.kyuyo.juutaku)
                Write(2, datateigi.kyuyo.kazoku)
                Write(2, datateigi.kyuyo.sonota1)
                Write(2, datateigi.kyuyo.sonota2)
                Write(2, datateigi.kyuyo.tuukintuki)
                Write(2, datateigi.kyuyo.tuukingaku)
                Write(2, datateigi.kyuyo.tuukinku)
                Write(2, datateigi.kyuyo.sougaku)
                Write(2, datateigi.kyuyo.hikazei0)
                Write(2, datateigi.kyuyo.hikazei1)
                Write(2, datateigi.kyuyo.hikazei2)
                Write(2, datateigi.kyuyo.kazei)
                Write(2, datateigi.kyuyo.kenpo)
                Write(2, datateigi.kyuyo.kaigo)
                Write(2, datateigi.kyuyo.kousei)
                Write(2, datateigi.kyuyo.koyou)
                Write(2, datateigi.kyuyo.shakei)
                Write(2, datateigi.kyuyo.genkazei)
                Write(2, datateigi.kyuyo.huyou)
                Write(2, datateigi.kyuyo.gensen)
                Write(2, datateigi.kyuyo.juumin)
                Write(2, datateigi.kyuyo.koujo1)
                Write(2, datateigi.kyuyo.koujo2)
                Write(2, datateigi.kyuyo.koujo3)
                Write(2, datateigi.kyuyo.koujokei)
                Write(2, datateigi.kyuyo.shikyugaku)
                Write(2, datateigi.kyuyo.genkinshiharai)
                Write(2, datateigi.kyuyo.ginkouhurikomi)
                Write(2, datateigi.kyuyo.shikyuhi)
                Write(2, datateigi.kyuyo.hyoujunkenpo)
                Write(2, datateigi.kyuyo.hyoujunkousei)
                Write(2, datateigi.kyuyo.kinmuhi)
                Write(2, datateigi.kyuyo.yukyuhi)
                Write(2, datateigi.kyuyo.yukyuzan)
                Write(2, datateigi.kyuyo.tikoku)
                Write(2, datateigi.kyuyo.jikesuu)
                Write(2, datateigi.kyuyo.jikehun)
                Write(2, datateigi.kyuyo.jikehitanka)
                Write(2, datateigi.kyuyo.zanji)
                Write(2, datateigi.kyuyo.zanhun)
                Write(2, datateigi.kyuyo.zantanka)
                Write(2, datateigi.kyuyo.kyuhi)
                Write(2, datateigi.kyuyo.kyutanka)
                Write(2, datateigi.kyuyo.tyoukakunin)
                Write(2, datateigi.kyuyo.tyoutuki)
                Write(2, datateigi.kyuyo.tyouhi)
                Write(2, datateigi.kyuyo.tyougensen)
                Write(2, datateigi.kyuyo.dummyhikazei1)
                Write(2, datateigi.kyuyo.dummykoyou)

            Next m
            ' Both numbers are closed inside the loop because the next month opens 1 and 2 again.
            FileClose(1)
            FileClose(2)
        Next i

        ' The eight bonus files shouyo.z1 to shouyo.z8 are copied, again sized by the kyushogo.zen
        ' header's maxsha.
        For i = 1 To 8
            kubunstr = datateigi.Bakkudrv + "\shouyoz" + LTrim(Str(i)) + ".txt"
            buf = datateigi.Fname + "\shouyo.z" + LTrim(Str(i))
            ' A missing bonus file is skipped before the output is opened, so no empty
            ' shouyoz<n>.txt is created for it. Numbering can therefore have gaps, e.g.
            ' shouyoz1.txt and shouyoz3.txt with no shouyoz2.txt.
            If System.IO.File.Exists(buf) = False Then
                Continue For
            End If
            ' For a source that exists, the output shouyoz<n>.txt is opened first as number 2,
            ' then the source as number 1.
            FileOpen(2, kubunstr, OpenMode.Output)
            ' Len(datateigi.shouyo) sets the record size used by every FileGet on this file.
            FileOpen(1, buf, OpenMode.Random, , , Len(datateigi.shouyo))
            ' Each slot from 1 to maxsha is read directly. There is no LOF check here of the kind
            ' the .k bonus loop below makes before each read.
            For j = 1 To datateigi.kaidata.maxsha
                FileGet(1, datateigi.shouyo, j)
                ' Each employee gets 33 fields, in the same order as the shouyok<n>.txt files
                ' written later, so both bonus file sets share a layout.
                Write(2, datateigi.shouyo.nyukakunin)
                Write(2, datateigi.shouyo.kihongaku)
                Write(2, datateigi.shouyo.shikyuritu)
                Write(2, datateigi.shouyo.kihonkyu)
                Write(2, datateigi.shouyo.teate1)
                Write(2, datateigi.shouyo.teate2)
                Write(2, datateigi.shouyo.teate3)
                Write(2, datateigi.shouyo.teate4)
                Write(2, datateigi.shouyo.kintaikihon)
                Write(2, datateigi.shouyo.kintairitu)
                Write(2, datateigi.shouyo.kintaigaku)
                Write(2, datateigi.shouyo.sougaku)
                Write(2, datateigi.shouyo.kazei)
                Write(2, datateigi.shouyo.kenpo)
                Write(2, datateigi.shouyo.kousei)
                Write(2, datateigi.shouyo.koyou)
                Write(2, datateigi.shouyo.shakei)
                Write(2, datateigi.shouyo.genkazei)
                Write(2, datateigi.shouyo.huyou)
                Write(2, datateigi.shouyo.gensenritu)
                Write(2, datateigi.shouyo.gensen)
                Write(2, datateigi.shouyo.koujo1)
                Write(2, datateigi.shouyo.koujo2)
                Write(2, datateigi.shouyo.koujokei)
                Write(2, datateigi.shouyo.shikyukingaku)
                Write(2, datateigi.shouyo.genkinshikyugaku)
                Write(2, datateigi.shouyo.ginkouhurikomigaku)
                Write(2, datateigi.shouyo.shikyuhi)
                Write(2, datateigi.shouyo.tyoukakunin)
                Write(2, datateigi.shouyo.tyoutuki)
                Write(2, datateigi.shouyo.tyouhi)
                Write(2, datateigi.shouyo.tyougensen)
                Write(2, datateigi.shouyo.dummykoyou)

            Next j
            FileClose(1)
            FileClose(2)
        Next i

        ' File numbers are swapped here compared with the month loops: file 2 is the kojinkiso.zen
        ' source and file 1 the output.
        kubunstr = datateigi.Fname + "\kojinkiso.zen"
        FileOpen(2, kubunstr, OpenMode.Random, , , Len(datateigi.kojindata))
        ' The .zen employee records go to kojinkiso.zen, kept apart from kojinkiso.txt written
        ' from kojinkiso.kyu below.
        kubunstr = datateigi.Bakkudrv + "\kojinkiso.zen"
        FileOpen(1, kubunstr, OpenMode.Output)
        For k = 1 To datateigi.kaidata.maxsha
            ' datashoki(5) runs once per employee before every read, and the same call precedes
            ' each read in the .kyu employee copy below.
            datateigi.datashoki(5)
            FileGet(2, datateigi.kojindata, k)
            ' Each employee gets 35 fields, the same list and order used for kojinkiso.txt below.
            Write(1, datateigi.kojindata.nyukakunin)
            Write(1, datateigi.kojindata.shano)
            Write(1, datateigi.kojindata.shacode)
            Write(1, datateigi.kojindata.shakubun)
            Write(1, datateigi.kojindata.shanamae)
            Write(1, datateigi.kojindata.shahuri)
            Write(1, datateigi.kojindata.shaseigen)
            Write(1, datateigi.kojindata.shaseinen)
            Write(1, datateigi.kojindata.shaseibetu)
            Write(1, datateigi.kojindata.shayuu)
            Write(1, datateigi.kojindata.shatokoro1)
            Write(1, datateigi.kojindata.shatokoro2)
            Write(1, datateigi.kojindata.shayaku)
            Write(1, datateigi.kojindata.shakyuku)
            Write(1, datateigi.kojindata.shazeiku)
            Write(1, datateigi.kojindata.shatuukinku)
            Write(1, datateigi.kojindata.shashahoku)
            Write(1, datateigi.kojindata.shakoyouku)
            Write(1, datateigi.kojindata.shanyugen)
            Write(1, datateigi.kojindata.shanyusha)
            Write(1, datateigi.kojindata.shataigen)
            Write(1, datateigi.kojindata.shataisha)
            Write(1, datateigi.kojindata.kkamokuno)
            Write(1, datateigi.kojindata.kkamokucode)
            Write(1, datateigi.kojindata.kkamokumei)
            Write(1, datateigi.kojindata.skamokuno)
            Write(1, datateigi.kojindata.skamokucode)
            Write(1, datateigi.kojindata.skamokumei)
            Write(1, datateigi.kojindata.shadenwa)
            Write(1, datateigi.kojindata.ginkoukubun)
            Write(1, datateigi.kojindata.ginkoumei)
            Write(1, datateigi.kojindata.ginkousiten)
            Write(1, datateigi.kojindata.ginkoushurui)
            Write(1, datateigi.kojindata.ginkoukouzano)
            Write(1, datateigi.kojindata.ginkoukouzamei)
        Next k
        FileClose(1)
        FileClose(2)

        ' Unlike the kyushogo.zen read at the top, no LOF check guards this read, so record 1 is
        ' fetched directly.
        kubunstr = datateigi.Fname + "\kyushogo.kyu"
        FileOpen(1, kubunstr, OpenMode.Random, , , Len(datateigi.kaidata))
        ' This overwrites the header read from kyushogo.zen. From here on, maxsha and maxhojo come
        ' from kyushogo.kyu, while the month, bonus and kojinkiso.zen loops above used the .zen
        ' header's counts. Moving this block earlier would change how many records those loops
        ' copy.
        FileGet(1, datateigi.kaidata, 1)
        FileClose(1)
        ' shogo.txt takes the .kyu header while shogo.zen holds the .zen one, so the backup keeps
        ' both headers side by side.
        kubunstr = datateigi.Bakkudrv + "\shogo.txt"
        FileOpen(1, kubunstr, OpenMode.Output)

        ' These are the same 21 fields, in the same order, as were written to shogo.zen.
        Write(1, datateigi.kaidata.kfile)
        Write(1, datateigi.kaidata.maxsha)
        Write(1, datateigi.kaidata.nen)
        Write(1, datateigi.kaidata.kcode)
        Write(1, datateigi.kaidata.shogo)
        Write(1, datateigi.kaidata.yuu1)
        Write(1, datateigi.kaidata.yuu2)
        Write(1, datateigi.kaidata.tokoro1)
        Write(1, datateigi.kaidata.tokoro2)
        Write(1, datateigi.kaidata.shahoku)
        Write(1, datateigi.kaidata.koyouku)
        Write(1, datateigi.kaidata.rituku)
        Write(1, datateigi.kaidata.shouyokai)
        Write(1, datateigi.kaidata.tokoujomax)
        Write(1, datateigi.kaidata.zeimushomei)
        Write(1, datateigi.kaidata.zeimushoban)
        Write(1, datateigi.kaidata.zeimushoseiriban)
        Write(1, datateigi.kaidata.denwa)
        Write(1, datateigi.kaidata.maxhojo)
        Write(1, datateigi.kaidata.maxhoudata)
        Write(1, datateigi.kaidata.maxhoumei)
        FileClose(1)

        ' namaemax is set to 0 before the .kyu employee copy; nothing later in this handler reads
        ' it.
        datateigi.namaemax = 0
        kubunstr = datateigi.Fname + "\kojinkiso.kyu"
        ' As in the .zen employee copy, file 2 is the source and file 1 the output.
        FileOpen(2, kubunstr, OpenMode.Random, , , Len(datateigi.kojindata))
        kubunstr = datateigi.Bakkudrv + "\kojinkiso.txt"
        FileOpen(1, kubunstr, OpenMode.Output)
        ' maxsha here is the .kyu header's value from the read at the top of this section. It may
        ' differ from the count used for kojinkiso.zen.
        For k = 1 To datateigi.kaidata.maxsha
            ' Called before each FileGet, matching the .zen employee loop above.
            datateigi.datashoki(5)
            FileGet(2, datateigi.kojindata, k)
            Write(1, datateigi.kojindata.nyukakunin)
            Write(1, datateigi.kojindata.shano)
            Write(1, datateigi.kojindata.shacode)
            Write(1, datateigi.kojindata.shakubun)
            Write(1, datateigi.kojindata.shanamae)
            Write(1, datateigi.kojindata.shahuri)
            Write(1, datateigi.kojindata.shaseigen)
            Write(1, datateigi.kojindata.shaseinen)
            Write(1, datateigi.kojindata.shaseibetu)
            Write(1, datateigi.kojindata.shayuu)
            Write(1, datateigi.kojindata.shatokoro1)
            Write(1, datateigi.kojindata.shatokoro2)
            Write(1, datateigi.kojindata.shayaku)
            Write(1, datateigi.kojindata.shakyuku)
            Write(1, datateigi.kojindata.shazeiku)
            Write(1, datateigi.kojindata.shatuukinku)
            Write(1, datateigi.kojindata.shashahoku)
            Write(1, datateigi.kojindata.shakoyouku)
            Write(1, datateigi.kojindata.shanyugen)
            Write(1, datateigi.kojindata.shanyusha)
            Write(1, datateigi.kojindata.shataigen)
            Write(1, datateigi.kojindata.shataisha)
            Write(1, datateigi.kojindata.kkamokuno)
            Write(1, datateigi.kojindata.kkamokucode)
            Write(1, datateigi.kojindata.kkamokumei)
            Write(1, datateigi.kojindata.skamokuno)
            Write(1, datateigi.kojindata.skamokucode)
            Write(1, datateigi.kojindata.skamokumei)
            Write(1, datateigi.kojindata.shadenwa)
            Write(1, datateigi.kojindata.ginkoukubun)
            Write(1, datateigi.kojindata.ginkoumei)
            Write(1, datateigi.kojindata.ginkousiten)
            Write(1, datateigi.kojindata.ginkoushurui)
            Write(1, datateigi.kojindata.ginkoukouzano)
            Write(1, datateigi.kojindata.ginkoukouzamei)
        Next k
        FileClose(1)
        FileClose(2)

        ' siwake.kam is loaded into the shared kamoku array, slots 1 to 197, before anything is
        ' written, so the write loop below works from memory rather than from the file.
        kubunstr = datateigi.Fname + "\siwake.kam"
        FileOpen(1, kubunstr, OpenMode.Random, , , Len(datateigi.filekamoku))

        ' The account file has a fixed 197 slots, read regardless of maxhojo or maxsha.
        For j = 1 To 197
            FileGet(1, datateigi.filekamoku, j)
            ' Slot j of the shared kamoku array receives the record just read; the write loop
            ' reads these slots back.
            datateigi.kamoku(j) = datateigi.filekamoku
        Next j
        FileClose(1)

        ' Each of the 197 slots goes out as 7 fields, kakunin first.
        kubunstr = datateigi.Bakkudrv + "\siwake.ckm"
        FileOpen(1, kubunstr, OpenMode.Output)

        For k = 1 To 197
            ' Each slot's kamokuno is overwritten with its position before writing, so the output
            ' number always equals the slot index whatever the file held. This also changes
            ' datateigi.kamoku in memory, not just the copy written out.
            datateigi.kamoku(k).kamokuno = k
            ' filekamoku serves as a staging record that receives the renumbered slot, so the
            ' Writes below all read one variable. After the loop it holds slot 197.
            datateigi.filekamoku = datateigi.kamoku(k)

            Write(1, datateigi.filekamoku.kakunin)
            Write(1, datateigi.filekamoku.kamokuno)
            Write(1, datateigi.filekamoku.kamokucode)
            Write(1, datateigi.filekamoku.kamokumei)
            Write(1, datateigi.filekamoku.hojono)
            Write(1, datateigi.filekamoku.hojo)
            Write(1, datateigi.filekamoku.hojomei)
        Next k
        FileClose(1)

        ' Input mode needs kyuyo.tea to exist. If it is missing, the open fails and, with no
        ' Catch, every section after this one is skipped.
        kubunstr = datateigi.Fname + "\kyuyo.tea"
        FileOpen(1, kubunstr, OpenMode.Input)

        ' Input reads sequential comma-separated items, so kyuyo.tea must hold at least 25 of
        ' them. Reading past the end of the file fails.
        For l = 1 To 25
            ' The loop starts at 1, so kyuyoteate(1) to kyuyoteate(25) are filled and index 0 is
            ' neither read nor written here.
            Input(1, datateigi.kyuyoteate(l))
        Next l
        FileClose(1)

        ' Writing the items back with Write leaves kyuyo.cta readable item by item with Input.
        kubunstr = datateigi.Bakkudrv + "\kyuyo.cta"
        FileOpen(1, kubunstr, OpenMode.Output)
        For m = 1 To 25
            Write(1, datateigi.kyuyoteate(m))
        Next m
        FileClose(1)

        ' This follows the kyuyo.tea pattern: all 20 items are read into shouyoteate first, then
        ' written to shouyo.cta.
        kubunstr = datateigi.Fname + "\shouyo.tea"
        FileOpen(1, kubunstr, OpenMode.Input)

        ' shouyo.tea must hold at least 20 items for this loop.
        For n = 1 To 20
            Input(1, datateigi.shouyoteate(n))
        Next n
        FileClose(1)

        kubunstr = datateigi.Bakkudrv + "\shouyo.cta"
        FileOpen(1, kubunstr, OpenMode.Output)
        For o = 1 To 20
            Write(1, datateigi.shouyoteate(o))
        Next o
        FileClose(1)

        ' shouyo.mei is opened for Input, so it must exist; a missing file stops the backup here,
        ' as with the .tea files.
        kubunstr = datateigi.Fname + "\shouyo.mei"
        FileOpen(1, kubunstr, OpenMode.Input)

        ' shouyo.mei must hold at least 4 items. The copy keeps the same name, shouyo.mei, in the
        ' backup folder.
        For p = 1 To 4
            Input(1, datateigi.shomeishou(p))
        Next p
        FileClose(1)

        kubunstr = datateigi.Bakkudrv + "\shouyo.mei"
        FileOpen(1, kubunstr, OpenMode.Output)
        For q = 1 To 4
            Write(1, datateigi.shomeishou(q))
        Next q
        FileClose(1)

        ' This range starts at 0, so thirteen files are copied: tukikyuyo.t0 to tukikyuyo.t12
        ' become tukikyuyo0.txt to tukikyuyo12.txt. The .z month loop above covers only 1 to 12.
        For r = 0 To 12
            ' The .t files go to tukikyuyo<r>.txt, while the .z files went to tukikyuyozen<r>.txt,
            ' so the two sets never overwrite each other. maxsha here comes from the kyushogo.kyu
            ' header.
            kubunstr = datateigi.Bakkudrv + "\tukikyuyo" + LTrim(Str(r)) + ".txt"
            FileOpen(2, kubunstr, OpenMode.Output)
            kubunstr = datateigi.Fname + "\tukikyuyo.t" + LTrim(Str(r))
            ' If a .t source does not exist, Random mode creates it empty. LOF is then 0 and no
            ' record is read for any slot.
            FileOpen(1, kubunstr, OpenMode.Random, , , Len(datateigi.kyuyo))
            For s = 1 To datateigi.kaidata.maxsha
                ' Called for every slot before the guarded read, so a slot the read skips is
                ' written with whatever datashoki(1) leaves in datateigi.kyuyo. The guard reads
                ' slot s only if the file is at least s records long. For example, with 200-byte
                ' records and a 600-byte file, slots 1 to 3 are read (600 >= 600 for slot 3), but
                ' slot 4 is not (800 > 600).
                datateigi.datashoki(1)
                ' A month not yet entered has no record for this employee: it stays blank.
                If LOF(1) >= s * Len(datateigi.kyuyo) Then FileGet(1, datateigi.kyuyo, s)
                ' This is the same 56-field order used for the tukikyuyozen files above.
                Write(2, datateigi.kyuyo.nyukakunin)
                Write(2, datateigi.kyuyo.kihongaku)
                Write(2, datateigi.kyuyo.kihonkyu)
                Write(2, datateigi.kyuyo.ketukoujo)
                Write(2, datateigi.kyuyo.zangyou)
                Write(2, datateigi.kyuyo.kyugitu)
                Write(2, datateigi.kyuyo.kaikin)
                Write(2, datateigi.kyuyo.juutaku)
                Write(2, datateigi.kyuyo.kazoku)
                Write(2, datateigi.kyuyo.sonota1)
                Write(2, datateigi.kyuyo.sonota2)
                Write(2, datateigi.kyuyo.tuukintuki)
                Write(2, datateigi.kyuyo.tuukingaku)
                Write(2, datateigi.kyuyo.tuukinku)
                Write(2, datateigi.kyuyo.sougaku)
                Write(2, datateigi.kyuyo.hikazei0)
                Write(2, datateigi.kyuyo.hikazei1)
                Write(2, datateigi.kyuyo.hikazei2)
                Write(2, datateigi.kyuyo.kazei)
                Write(2, datateigi.kyuyo.kenpo)
                Write(2, datateigi.kyuyo.kaigo)
                Write(2, datateigi.kyuyo.kousei)
                Write(2, datateigi.kyuyo.koyou)
                Write(2, datateigi.kyuyo.shakei)
                Write(2, datateigi.kyuyo.genkazei)
                Write(2, datateigi.kyuyo.huyou)
                Write(2, datateigi.kyuyo.gensen)
                Write(2, datateigi.kyuyo.juumin)
                Write(2, datateigi.kyuyo.koujo1)
                Write(2, datateigi.kyuyo.koujo2)
                Write(2, datateigi.kyuyo.koujo3)
                Write(2, datateigi.kyuyo.koujokei)
                Write(2, datateigi.kyuyo.shikyugaku)
                Write(2, datateigi.kyuyo.genkinshiharai)
                Write(2, datateigi.kyuyo.ginkouhurikomi)
                Write(2, datateigi.kyuyo.shikyuhi)
                Write(2, datateigi.kyuyo.hyoujunkenpo)
                Write(2, datateigi.kyuyo.hyoujunkousei)
                Write(2, datateigi.kyuyo.kinmuhi)
                Write(2, datateigi.kyuyo.yukyuhi)
                Write(2, datateigi.kyuyo.yukyuzan)
                Write(2, datateigi.kyuyo.tikoku)
                Write(2, datateigi.kyuyo.jikesuu)
                Write(2, datateigi.kyuyo.jikehun)
                Write(2, datateigi.kyuyo.jikehitanka)
                Write(2, datateigi.kyuyo.zanji)
                Write(2, datateigi.kyuyo.zanhun)
                Write(2, datateigi.kyuyo.zantanka)
                Write(2, datateigi.kyuyo.kyuhi)
                Write(2, datateigi.kyuyo.kyutanka)
                Write(2, datateigi.kyuyo.tyoukakunin)
                Write(2, datateigi.kyuyo.tyoutuki)
                Write(2, datateigi.kyuyo.tyouhi)
                Write(2, datateigi.kyuyo.tyougensen)
                Write(2, datateigi.kyuyo.dummyhikazei1)
                Write(2, datateigi.kyuyo.dummykoyou)
            Next s
            FileClose(1)
            FileClose(2)
        Next r

        ' shaho.kyu is read in Random mode on file 1, and each record's 6 fields go to shaho.txt
        ' on file 2.
        kubunstr = datateigi.Bakkudrv + "\shaho.txt"
        buf = datateigi.Fname + "\shaho.kyu"
        FileOpen(1, buf, OpenMode.Random, , , Len(datateigi.dummyshahodata))
        FileOpen(2, kubunstr, OpenMode.Output)

        ' The rate file is read as a fixed 13 records, independent of the employee count.
        For t = 1 To 13
            FileGet(1, datateigi.dummyshahodata, t)
            Write(2, datateigi.dummyshahodata.tuki)
            Write(2, datateigi.dummyshahodata.kouseiritu)
            Write(2, datateigi.dummyshahodata.kenporitu)
            Write(2, datateigi.dummyshahodata.kaigoritu)
            Write(2, datateigi.dummyshahodata.koyourituA)
            Write(2, datateigi.dummyshahodata.koyourituB)
        Next t
        FileClose(1)
        FileClose(2)

        ' Here file 2 is opened for output before file 1 is opened for the source.
        kubunstr = datateigi.Bakkudrv + "\siwake.cho"
        FileOpen(2, kubunstr, OpenMode.Output)
        buf = datateigi.Fname + "\siwake.hoj"
        FileOpen(1, buf, OpenMode.Random, , , Len(datateigi.filehojo))

        ' maxhojo comes from the kyushogo.kyu header. If it is 0, siwake.cho is still created but
        ' holds no fields.
        For u = 1 To datateigi.kaidata.maxhojo
            FileGet(1, datateigi.filehojo, u)
            ' Subaccount records start with hojono, while the .ckm account files start with
            ' kakunin, so siwake.cho uses a different 7-field layout from the .ckm files.
            Write(2, datateigi.filehojo.hojono)
            Write(2, datateigi.filehojo.kakunin)
            Write(2, datateigi.filehojo.hojo)
            Write(2, datateigi.filehojo.kamokuno)
            Write(2, datateigi.filehojo.kamokucode)
            Write(2, datateigi.filehojo.senkana)
            Write(2, datateigi.filehojo.hojomei)
        Next u
        FileClose(2)
        FileClose(1)

        ' kyuden.kam is staged into kyudenkamoku(1) to kyudenkamoku(12) first, then written from
        ' that array to kyuden.ckm, as was done for siwake.kam.
        buf = datateigi.Fname + "\kyuden.kam"
        FileOpen(1, buf, OpenMode.Random, , , Len(datateigi.filekamoku))

        ' Twelve fixed slots are copied as stored. Unlike siwake.kam, kamokuno is not renumbered
        ' here.
        For v = 1 To 12
            FileGet(1, datateigi.filekamoku, v)
            datateigi.kyudenkamoku(v) = datateigi.filekamoku
        Next v
        FileClose(1)

        kubunstr = datateigi.Bakkudrv + "\kyuden.ckm"
        FileOpen(1, kubunstr, OpenMode.Output)
        For w = 1 To 12
            ' filekamoku again serves as the staging record. It holds slot 12 after this loop, and
            ' the shoden.kam section overwrites it.
            datateigi.filekamoku = datateigi.kyudenkamoku(w)

            Write(1, datateigi.filekamoku.kakunin)
            Write(1, datateigi.filekamoku.kamokuno)
            Write(1, datateigi.filekamoku.kamokucode)
            Write(1, datateigi.filekamoku.kamokumei)
            Write(1, datateigi.filekamoku.hojono)
            Write(1, datateigi.filekamoku.hojo)
            Write(1, datateigi.filekamoku.hojomei)
        Next w
        FileClose(1)

        ' Bonus files shouyo.k1 to shouyo.k8 become shouyok1.txt to shouyok8.txt, one record per
        ' employee slot up to the .kyu header's maxsha.
        For x = 1 To 8
            ' There is no Exists check here, unlike the .z bonus loop, so all eight shouyok<n>.txt
            ' files are created whenever this loop completes. A missing shouyo.k<n> is created
            ' empty by Random mode, and every slot then takes the default branch below.
            kubunstr = datateigi.Bakkudrv + "\shouyok" + LTrim(Str(x)) + ".txt"
            FileOpen(2, kubunstr, OpenMode.Output)
            buf = datateigi.Fname + "\shouyo.k" + LTrim(Str(x))
            FileOpen(1, buf, OpenMode.Random, , , Len(datateigi.shouyo))
            For y = 1 To datateigi.kaidata.maxsha
                ' For example, with maxsha = 5 and a source holding 3 records, slots 1 to 3 are
                ' read. Slots 4 and 5 are written from datateigi.shouyo reset by Nothing to its
                ' default, rather than repeating slot 3's values.
                If LOF(1) >= y * Len(datateigi.shouyo) Then FileGet(1, datateigi.shouyo, y) Else datateigi.shouyo = Nothing
                Write(2, datateigi.shouyo.nyukakunin)
                Write(2, datateigi.shouyo.kihongaku)
                Write(2, datateigi.shouyo.shikyuritu)
                Write(2, datateigi.shouyo.kihonkyu)
                Write(2, datateigi.shouyo.teate1)
                Write(2, datateigi.shouyo.teate2)
                Write(2, datateigi.shouyo.teate3)
                Write(2, datateigi.shouyo.teate4)
                Write(2, datateigi.shouyo.kintaikihon)
                Write(2, datateigi.shouyo.kintairitu)
                Write(2, datateigi.shouyo.kintaigaku)
                Write(2, datateigi.shouyo.sougaku)
                Write(2, datateigi.shouyo.kazei)
                Write(2, datateigi.shouyo.kenpo)
                Write(2, datateigi.shouyo.kousei)
                Write(2, datateigi.shouyo.koyou)
                Write(2, datateigi.shouyo.shakei)
                Write(2, datateigi.shouyo.genkazei)
                Write(2, datateigi.shouyo.huyou)
                Write(2, datateigi.shouyo.gensenritu)
                Write(2, datateigi.shouyo.gensen)
                Write(2, datateigi.shouyo.koujo1)
                Write(2, datateigi.shouyo.koujo2)
                Write(2, datateigi.shouyo.koujokei)
                Write(2, datateigi.shouyo.shikyukingaku)
                Write(2, datateigi.shouyo.genkinshikyugaku)
                Write(2, datateigi.shouyo.ginkouhurikomigaku)
                Write(2, datateigi.shouyo.shikyuhi)
                Write(2, datateigi.shouyo.tyoukakunin)
                Write(2, datateigi.shouyo.tyoutuki)
                Write(2, datateigi.shouyo.tyouhi)
                Write(2, datateigi.shouyo.tyougensen)
                Write(2, datateigi.shouyo.dummykoyou)

            Next y
            FileClose(1)
            FileClose(2)
        Next x

        ' shoden.kam is staged into shodenkamoku(1) to shodenkamoku(9), then written to shoden.ckm
        ' in the same 7-field layout as the other .ckm files.
        buf = datateigi.Fname + "\shoden.kam"
        FileOpen(1, buf, OpenMode.Random, , , Len(datateigi.filekamoku))

        ' Nine fixed slots are copied as stored, without renumbering.
        For z = 1 To 9
            FileGet(1, datateigi.filekamoku, z)
            datateigi.shodenkamoku(z) = datateigi.filekamoku
        Next z
        FileClose(1)

        kubunstr = datateigi.Bakkudrv + "\shoden.ckm"
        FileOpen(1, kubunstr, OpenMode.Output)
        For aa = 1 To 9
            datateigi.filekamoku = datateigi.shodenkamoku(aa)

            Write(1, datateigi.filekamoku.kakunin)
            Write(1, datateigi.filekamoku.kamokuno)
            Write(1, datateigi.filekamoku.kamokucode)
            Write(1, datateigi.filekamoku.kamokumei)
            Write(1, datateigi.filekamoku.hojono)
            Write(1, datateigi.filekamoku.hojo)
            Write(1, datateigi.filekamoku.hojomei)
        Next aa
        FileClose(1)

        buf = datateigi.Fname + "\nentyousei.kyu"
        ' The year-end file is optional. Without it, no nentyousei.txt is written and any earlier
        ' copy in the backup folder is left as it was.
        If System.IO.File.Exists(buf) Then
            ' File 2 is the year-end source and file 1 the output.
            FileOpen(2, buf, OpenMode.Random, , , Len(datateigi.nentyoudata))
            kubunstr = datateigi.Bakkudrv + "\nentyousei.txt"
            FileOpen(1, kubunstr, OpenMode.Output)

            ' One year-end record per employee slot, up to the .kyu header's maxsha.
            For ab = 1 To datateigi.kaidata.maxsha
                ' Each slot is read directly, with no LOF check and no datashoki call before it,
                ' unlike the .t and .k loops.
                FileGet(2, datateigi.nentyoudata, ab)
                ' Each employee gets 60 fields, written in this fixed order.
                Write(1, datateigi.nentyoudata.nentyouku)
                Write(1, datateigi.nentyoudata.kyuyo)
                Write(1, datateigi.nentyoudata.shouyo)
                Write(1, datateigi.nentyoudata.kyukei)
                Write(1, datateigi.nentyoudata.kyugen)
                Write(1, datateigi.nentyoudata.shougen)
                Write(1, datateigi.nentyoudata.genkei)
                Write(1, datateigi.nentyoudata.kyukoujogo)
                Write(1, datateigi.nentyoudata.kyushaho)
                Write(1, datateigi.nentyoudata.sinkokushaho)
                Write(1, datateigi.nentyoudata.shoukibo)
                Write(1, datateigi.nentyoudata.sin_seiitupansisyutu)
                Write(1, datateigi.nentyoudata.sin_seiitupankoujo)
                Write(1, datateigi.nentyoudata.kyu_seiitupansisyutu)
                Write(1, datateigi.nentyoudata.kyu_seiitupankoujo)
                Write(1, datateigi.nentyoudata.seiitupankoujo)
                Write(1, datateigi.nentyoudata.seikaigosisyutu)
                Write(1, datateigi.nentyoudata.seikaigokoujo)
                Write(1, datateigi.nentyoudata.sin_seinenkinsisyutu)
                Write(1, datateigi.nentyoudata.sin_seinenkinkoujo)
                Write(1, datateigi.nentyoudata.kyu_seinenkinsisyutu)
                Write(1, datateigi.nentyoudata.kyu_seinenkinkoujo)
                Write(1, datateigi.nentyoudata.seinenkinkoujo)
                Write(1, datateigi.nentyoudata.seimeikoujo)
                Write(1, datateigi.nentyoudata.sontankisisyutu)
                Write(1, datateigi.nentyoudata.sontankikoujo)
                Write(1, datateigi.nentyoudata.sontyoukisisyutu)
                Write(1, datateigi.nentyoudata.sontyoukikoujo)
                Write(1, datateigi.nentyoudata.honrounen)
                Write(1, datateigi.nentyoudata.honsyougai)
                Write(1, datateigi.nentyoudata.honkahu)
                Write(1, datateigi.nentyoudata.honkinrou)
                Write(1, datateigi.nentyoudata.haiguu)
                Write(1, datateigi.nentyoudata.haitokuku)
                Write(1, datateigi.nentyoudata.haisyotoku)
                Write(1, datateigi.nentyoudata.haitokugaku)
                Write(1, datateigi.nentyoudata.tokutei)
                Write(1, datateigi.nentyoudata.tokuitushougai)
                Write(1, datateigi.nentyoudata.tokutokushougai)
                Write(1, datateigi.nentyoudata.tokudoutokushougai)
                Write(1, datateigi.nentyoudata.roujin)
                Write(1, datateigi.nentyoudata.douroujin)
                Write(1, datateigi.nentyoudata.rouitushougai)
                Write(1, datateigi.nentyoudata.routokushougai)
                Write(1, datateigi.nentyoudata.roudoutokushougai)
                Write(1, datateigi.nentyoudata.tahuyou)
                Write(1, datateigi.nentyoudata.sonotahuyou)
                Write(1, datateigi.nentyoudata.taitushougai)
                Write(1, datateigi.nentyoudata.tatokushougai)
                Write(1, datateigi.nentyoudata.tadoutokushougai)
                Write(1, datateigi.nentyoudata.sonotakoujo)
                Write(1, datateigi.nentyoudata.koujokei)
                Write(1, datateigi.nentyoudata.nenzei)
                Write(1, datateigi.nentyoudata.zyuutaku)
                Write(1, datateigi.nentyoudata.sasihikinenzei)
                Write(1, datateigi.nentyoudata.utishoukibo)
                Write(1, datateigi.nentyoudata.utikokunenkin)
                Write(1, datateigi.nentyoudata.tekiyou1)
                Write(1, datateigi.nentyoudata.tekiyou2)
                Write(1, datateigi.nentyoudata.tekiyou3)
            Next ab
            FileClose(1)
            FileClose(2)
        End If

        buf = datateigi.Fname + "\housyu.kyu"
        ' Both conditions must hold. When housyu.kyu is absent or the .kyu header's maxhoudata is
        ' below 1, no housyu.txt is written and a copy from an earlier run stays in the folder.
        If System.IO.File.Exists(buf) And datateigi.kaidata.maxhoudata >= 1 Then
            FileOpen(2, buf, OpenMode.Random, , , Len(datateigi.dummyhoudata))
            kubunstr = datateigi.Bakkudrv + "\housyu.txt"
            FileOpen(1, kubunstr, OpenMode.Output)

            For ac = 1 To datateigi.kaidata.maxhoudata
                ' Records 1 to maxhoudata are read with no LOF check, and each record goes out as
                ' 8 fields.
                FileGet(2, datateigi.dummyhoudata, ac)
                Write(1, datateigi.dummyhoudata.flag)
                Write(1, datateigi.dummyhoudata.houdatano)
                Write(1, datateigi.dummyhoudata.siharaihi)
                Write(1, datateigi.dummyhoudata.nin)
                Write(1, datateigi.dummyhoudata.kingaku)
                Write(1, datateigi.dummyhoudata.gensen)
                Write(1, datateigi.dummyhoudata.husoku)
                Write(1, datateigi.dummyhoudata.tyouka)
            Next ac
            FileClose(1)
            FileClose(2)
        End If
        ' This runs whether or not housyu was copied, and only after shogo.txt was written, so
        ' that file keeps the original count. Only the in-memory header, which kakikomi() sees
        ' next, carries 0.
        datateigi.kaidata.maxhoudata = 0

        ' databasho.txt is written on file 2 while file 1 is already closed.
        kubunstr = datateigi.Bakkudrv + "\databasho.txt"
        FileOpen(2, kubunstr, OpenMode.Output)
        ' This file holds a single field, the current value of datateigi.datadrv.
        Write(2, datateigi.datadrv)
        FileClose(2)

        ' kakikomi() is called only after every file opened above has been closed. At that point
        ' datateigi holds the kyushogo.kyu header with maxhoudata set to 0, the last records read
        ' and the staged account arrays.
        kakikomi()

        ' Focus returns to Button3 once every file number has been closed.
        Button3.Focus()
        Finally
            ' Passing both numbers covers the early-exit path: whichever of 1 and 2 is still open
            ' when an exception leaves the Try is closed, so both numbers are free for the next
            ' click.
            FileClose(1, 2)
        End Try
    End Sub

End Class
