''' <summary>
''' A data-entry form for up to fifteen rows of name, huri, number and kubun, stored per selected
''' entry in two random-access files. Rows 1–9 live in one record of mynumdata1.kyu and rows 10–15
''' in the record with the same number in mynumdata2.kyu. Data moves from the files into
''' dummymynumber1/dummymynumber2, then into the shared mynumberdata(1..15) array, then into the
''' text boxes through Okikae. Edits flow back box by box through the LostFocus handlers, and only
''' the first command button writes the array back to disk before the form closes and frmSentaku is
''' shown again.
''' </summary>
Public Class FrmNum
    'メイン処理
    Private Sub FrmNum_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '二重起動防止
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            'アプリケーションの複数起動を防止する時に使用する関数
            Me.Close()
            ' Exit Sub is needed after disposing, otherwise the sizing code below would run
            ' against a form that has already been torn down.
            Me.Dispose()
            Exit Sub
        End If

        With Me
            'ウインドウの大きさを覚えておく
            datateigi.maeheight = .ClientSize.Height
            datateigi.maewidth = .ClientSize.Width

            'ウインドウの大きさを最大限にする
            WindowState = FormWindowState.Maximized

            'ウインドウの大きさを覚えておく
            datateigi.goheight = .ClientSize.Height
            datateigi.gowidth = .ClientSize.Width
            'Form1(フォーム)をディスプレイの大きさに設定する
            .Height = datateigi.goheight
            .Width = datateigi.gowidth

            'ディスプレイの大きさに合わせて、フォーム上のコントロールの大きさの割合を変える
            datateigi.Kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0)
        End With

    End Sub

    ''' <summary>
    ''' Copies the fifteen rows in one of three directions chosen by a: 0 pushes the array into the
    ''' text boxes, 1 fills the array from the two file structures, 2 fills the file structures from
    ''' the array; any other value matches no case and changes nothing.
    ''' </summary>
    Private Sub Okikae(ByVal a As Integer)
        Select Case a
            ' Each row index n maps to the controls whose names end in n, the same suffix the
            ' LostFocus handlers parse back into an index.
            Case 0
                datanamae1.Text = mynumberdata(1).shanamae
                datahuri1.Text = mynumberdata(1).shahuri
                datanumber1.Text = mynumberdata(1).shamynumber
                datakubun1.Text = mynumberdata(1).shakubun

                datanamae2.Text = mynumberdata(2).shanamae
                datahuri2.Text = mynumberdata(2).shahuri
                datanumber2.Text = mynumberdata(2).shamynumber
                datakubun2.Text = mynumberdata(2).shakubun

                datanamae3.Text = mynumberdata(3).shanamae
                datahuri3.Text = mynumberdata(3).shahuri
                datanumber3.Text = mynumberdata(3).shamynumber
                datakubun3.Text = mynumberdata(3).shakubun

                datanamae4.Text = mynumberdata(4).shanamae
                datahuri4.Text = mynumberdata(4).shahuri
                datanumber4.Text = mynumberdata(4).shamynumber
                datakubun4.Text = mynumberdata(4).shakubun

                datanamae5.Text = mynumberdata(5).shanamae
                datahuri5.Text = mynumberdata(5).shahuri
                datanumber5.Text = mynumberdata(5).shamynumber
                datakubun5.Text = mynumberdata(5).shakubun

                datanamae6.Text = mynumberdata(6).shanamae
                datahuri6.Text = mynumberdata(6).shahuri
                datanumber6.Text = mynumberdata(6).shamynumber
                datakubun6.Text = mynumberdata(6).shakubun

                datanamae7.Text = mynumberdata(7).shanamae
                datahuri7.Text = mynumberdata(7).shahuri
                datanumber7.Text = mynumberdata(7).shamynumber
                datakubun7.Text = mynumberdata(7).shakubun

                datanamae8.Text = mynumberdata(8).shanamae
                datahuri8.Text = mynumberdata(8).shahuri
                datanumber8.Text = mynumberdata(8).shamynumber
                datakubun8.Text = mynumberdata(8).shakubun

                datanamae9.Text = mynumberdata(9).shanamae
                datahuri9.Text = mynumberdata(9).shahuri
                datanumber9.Text = mynumberdata(9).shamynumber
                datakubun9.Text = mynumberdata(9).shakubun

                datanamae10.Text = mynumberdata(10).shanamae
                datahuri10.Text = mynumberdata(10).shahuri
                datanumber10.Text = mynumberdata(10).shamynumber
                datakubun10.Text = mynumberdata(10).shakubun

                datanamae11.Text = mynumberdata(11).shanamae
                datahuri11.Text = mynumberdata(11).shahuri
                datanumber11.Text = mynumberdata(11).shamynumber
                datakubun11.Text = mynumberdata(11).shakubun

                datanamae12.Text = mynumberdata(12).shanamae
                datahuri12.Text = mynumberdata(12).shahuri
                datanumber12.Text = mynumberdata(12).shamynumber
                datakubun12.Text = mynumberdata(12).shakubun

                datanamae13.Text = mynumberdata(13).shanamae
                datahuri13.Text = mynumberdata(13).shahuri
                datanumber13.Text = mynumberdata(13).shamynumber
                datakubun13.Text = mynumberdata(13).shakubun

                datanamae14.Text = mynumberdata(14).shanamae
                datahuri14.Text = mynumberdata(14).shahuri
                datanumber14.Text = mynumberdata(14).shamynumber
                datakubun14.Text = mynumberdata(14).shakubun

                datanamae15.Text = mynumberdata(15).shanamae
                datahuri15.Text = mynumberdata(15).shahuri
                datanumber15.Text = mynumberdata(15).shamynumber
                datakubun15.Text = mynumberdata(15).shakubun
            ' The split between the two structures is fixed: fields 1–9 come from dummymynumber1
            ' and fields 10–15 from dummymynumber2, matching the two files they are read from.
            Case 1
                mynumberdata(1).shanamae = dummymynumber1.shanamae1
                mynumberdata(1).shahuri = dummymynumber1.shahuri1
                mynumberdata(1).shamynumber = dummymynumber1.shamynumber1
                mynumberdata(1).shakubun = dummymynumber1.shakubun1

                mynumberdata(2).shanamae = dummymynumber1.shanamae2
                mynumberdata(2).shahuri = dummymynumber1.shahuri2
                mynumberdata(2).shamynumber = dummymynumber1.shamynumber2
                mynumberdata(2).shakubun = dummymynumber1.shakubun2

                mynumberdata(3).shanamae = dummymynumber1.shanamae3
                mynumberdata(3).shahuri = dummymynumber1.shahuri3
                mynumberdata(3).shamynumber = dummymynumber1.shamynumber3
                mynumberdata(3).shakubun = dummymynumber1.shakubun3

                mynumberdata(4).shanamae = dummymynumber1.shanamae4
                mynumberdata(4).shahuri = dummymynumber1.shahuri4
                mynumberdata(4).shamynumber = dummymynumber1.shamynumber4
                mynumberdata(4).shakubun = dummymynumber1.shakubun4

                mynumberdata(5).shanamae = dummymynumber1.shanamae5
                mynumberdata(5).shahuri = dummymynumber1.shahuri5
                mynumberdata(5).shamynumber = dummymynumber1.shamynumber5
                mynumberdata(5).shakubun = dummymynumber1.shakubun5

                mynumberdata(6).shanamae = dummymynumber1.shanamae6
                mynumberdata(6).shahuri = dummymynumber1.shahuri6
                mynumberdata(6).shamynumber = dummymynumber1.shamynumber6
                mynumberdata(6).shakubun = dummymynumber1.shakubun6

                mynumberdata(7).shanamae = dummymynumber1.shanamae7
                mynumberdata(7).shahuri = dummymynumber1.shahuri7
                mynumberdata(7).shamynumber = dummymynumber1.shamynumber7
                mynumberdata(7).shakubun = dummymynumber1.shakubun7

                mynumberdata(8).shanamae = dummymynumber1.shanamae8
                mynumberdata(8).shahuri = dummymynumber1.shahuri8
                mynumberdata(8).shamynumber = dummymynumber1.shamynumber8
                mynumberdata(8).shakubun = dummymynumber1.shakubun8

                mynumberdata(9).shanamae = dummymynumber1.shanamae9
                mynumberdata(9).shahuri = dummymynumber1.shahuri9
                mynumberdata(9).shamynumber = dummymynumber1.shamynumber9
                mynumberdata(9).shakubun = dummymynumber1.shakubun9

                mynumberdata(10).shanamae = dummymynumber2.shanamae10
                mynumberdata(10).shahuri = dummymynumber2.shahuri10
                mynumberdata(10).shamynumber = dummymynumber2.shamynumber10
                mynumberdata(10).shakubun = dummymynumber2.shakubun10

                mynumberdata(11).shanamae = dummymynumber2.shanamae11
                mynumberdata(11).shahuri = dummymynumber2.shahuri11
                mynumberdata(11).shamynumber = dummymynumber2.shamynumber11
                mynumberdata(11).shakubun = dummymynumber2.shakubun11

                mynumberdata(12).shanamae = dummymynumber2.shanamae12
                mynumberdata(12).shahuri = dummymynumber2.shahuri12
                mynumberdata(12).shamynumber = dummymynumber2.shamynumber12
                mynumberdata(12).shakubun = dummymynumber2.shakubun12

                mynumberdata(13).shanamae = dummymynumber2.shanamae13
                mynumberdata(13).shahuri = dummymynumber2.shahuri13
                mynumberdata(13).shamynumber = dummymynumber2.shamynumber13
                mynumberdata(13).shakubun = dummymynumber2.shakubun13

                mynumberdata(14).shanamae = dummymynumber2.shanamae14
                mynumberdata(14).shahuri = dummymynumber2.shahuri14
                mynumberdata(14).shamynumber = dummymynumber2.shamynumber14
                mynumberdata(14).shakubun = dummymynumber2.shakubun14

                mynumberdata(15).shanamae = dummymynumber2.shanamae15
                mynumberdata(15).shahuri = dummymynumber2.shahuri15
                mynumberdata(15).shamynumber = dummymynumber2.shamynumber15
                mynumberdata(15).shakubun = dummymynumber2.shakubun15
            ' Only this direction sets nyukakunin, so a record that has passed through it can be
            ' told apart from one that was only initialized.
            Case 2
                ' The value 1 is what Datanumber1_GotFocus checks after reading; a record without
                ' it is reset to defaults instead of being shown.
                dummymynumber1.nyukakunin = 1
                dummymynumber1.shanamae1 = mynumberdata(1).shanamae
                dummymynumber1.shahuri1 = mynumberdata(1).shahuri
                dummymynumber1.shamynumber1 = mynumberdata(1).shamynumber
                dummymynumber1.shakubun1 = mynumberdata(1).shakubun

                dummymynumber1.shanamae2 = mynumberdata(2).shanamae
                dummymynumber1.shahuri2 = mynumberdata(2).shahuri
                dummymynumber1.shamynumber2 = mynumberdata(2).shamynumber
                dummymynumber1.shakubun2 = mynumberdata(2).shakubun

                dummymynumber1.shanamae3 = mynumberdata(3).shanamae
                dummymynumber1.shahuri3 = mynumberdata(3).shahuri
                dummymynumber1.shamynumber3 = mynumberdata(3).shamynumber
                dummymynumber1.shakubun3 = mynumberdata(3).shakubun

                dummymynumber1.shanamae4 = mynumberdata(4).shanamae
                dummymynumber1.shahuri4 = mynumberdata(4).shahuri
                dummymynumber1.shamynumber4 = mynumberdata(4).shamynumber
                dummymynumber1.shakubun4 = mynumberdata(4).shakubun

                dummymynumber1.shanamae5 = mynumberdata(5).shanamae
                dummymynumber1.shahuri5 = mynumberdata(5).shahuri
                dummymynumber1.shamynumber5 = mynumberdata(5).shamynumber
                dummymynumber1.shakubun5 = mynumberdata(5).shakubun

                dummymynumber1.shanamae6 = mynumberdata(6).shanamae
                dummymynumber1.shahuri6 = mynumberdata(6).shahuri
                dummymynumber1.shamynumber6 = mynumberdata(6).shamynumber
                dummymynumber1.shakubun6 = mynumberdata(6).shakubun

                dummymynumber1.shanamae7 = mynumberdata(7).shanamae
                dummymynumber1.shahuri7 = mynumberdata(7).shahuri
                dummymynumber1.shamynumber7 = mynumberdata(7).shamynumber
                dummymynumber1.shakubun7 = mynumberdata(7).shakubun

                dummymynumber1.shanamae8 = mynumberdata(8).shanamae
                dummymynumber1.shahuri8 = mynumberdata(8).shahuri
                dummymynumber1.shamynumber8 = mynumberdata(8).shamynumber
                dummymynumber1.shakubun8 = mynumberdata(8).shakubun

                dummymynumber1.shanamae9 = mynumberdata(9).shanamae
                dummymynumber1.shahuri9 = mynumberdata(9).shahuri
                dummymynumber1.shamynumber9 = mynumberdata(9).shamynumber
                dummymynumber1.shakubun9 = mynumberdata(9).shakubun

                dummymynumber2.shanamae10 = mynumberdata(10).shanamae
                dummymynumber2.shahuri10 = mynumberdata(10).shahuri
                dummymynumber2.shamynumber10 = mynumberdata(10).shamynumber
                dummymynumber2.shakubun10 = mynumberdata(10).shakubun

                dummymynumber2.shanamae11 = mynumberdata(11).shanamae
                dummymynumber2.shahuri11 = mynumberdata(11).shahuri
                dummymynumber2.shamynumber11 = mynumberdata(11).shamynumber
                dummymynumber2.shakubun11 = mynumberdata(11).shakubun

                dummymynumber2.shanamae12 = mynumberdata(12).shanamae
                dummymynumber2.shahuri12 = mynumberdata(12).shahuri
                dummymynumber2.shamynumber12 = mynumberdata(12).shamynumber
                dummymynumber2.shakubun12 = mynumberdata(12).shakubun

                dummymynumber2.shanamae13 = mynumberdata(13).shanamae
                dummymynumber2.shahuri13 = mynumberdata(13).shahuri
                dummymynumber2.shamynumber13 = mynumberdata(13).shamynumber
                dummymynumber2.shakubun13 = mynumberdata(13).shakubun

                dummymynumber2.shanamae14 = mynumberdata(14).shanamae
                dummymynumber2.shahuri14 = mynumberdata(14).shahuri
                dummymynumber2.shamynumber14 = mynumberdata(14).shamynumber
                dummymynumber2.shakubun14 = mynumberdata(14).shakubun

                dummymynumber2.shanamae15 = mynumberdata(15).shanamae
                dummymynumber2.shahuri15 = mynumberdata(15).shahuri
                dummymynumber2.shamynumber15 = mynumberdata(15).shamynumber
                dummymynumber2.shakubun15 = mynumberdata(15).shakubun

        End Select
    End Sub

    Private Sub Hyoujihelp(ByVal a As Integer)
        Select Case a
            Case Is = 1
                '入力の説明
            Case Is = 2
                '数値変換の説明
            Case Is = 3
                '英文字の説明
            Case Is = 4
                '修正や削除の説明
        End Select
    End Sub


    ''' <summary>
    ''' The row index comes from the sender's control name: datanamae12 becomes "12" after the
    ''' prefix is removed, and Val turns that into 12. Row 1 is not in the Handles list; its name is
    ''' filled from kojindata when the rows are loaded.
    ''' </summary>
    Private Sub Datanamae2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles datanamae2.LostFocus, datanamae3.LostFocus, datanamae4.LostFocus, datanamae5.LostFocus, datanamae6.LostFocus, datanamae7.LostFocus, datanamae8.LostFocus, datanamae9.LostFocus, datanamae10.LostFocus, datanamae11.LostFocus, datanamae12.LostFocus, datanamae13.LostFocus, datanamae14.LostFocus, datanamae15.LostFocus

        Dim bnamae As TextBox = sender
        Dim bhyouji As String = Trim(bnamae.Name.Replace("datanamae", ""))
        ' Val reads leading digits only, so the index stays within 2–15 for the listed controls;
        ' renaming a control would change which array slot it writes.
        mynumberdata(CInt(Val(bhyouji))).shanamae = bnamae.Text

    End Sub

    ''' <summary>
    ''' Same name-to-index scheme as the name handler, writing the huri field; row 1 is again
    ''' excluded and set from kojindata on load.
    ''' </summary>
    Private Sub Datahuri2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles datahuri2.LostFocus, datahuri3.LostFocus, datahuri4.LostFocus, datahuri5.LostFocus, datahuri6.LostFocus, datahuri7.LostFocus, datahuri8.LostFocus, datahuri9.LostFocus, datahuri10.LostFocus, datahuri11.LostFocus, datahuri12.LostFocus, datahuri13.LostFocus, datahuri14.LostFocus, datahuri15.LostFocus

        Dim bhuri As TextBox = sender
        Dim bhyouji As String = Trim(bhuri.Name.Replace("datahuri", ""))
        mynumberdata(CInt(Val(bhyouji))).shahuri = bhuri.Text


    End Sub



    ''' <summary>
    ''' Set on the first load so that later focus returns to datanumber1 do not reload the files
    ''' over the user's unsaved edits.
    ''' </summary>
    Private yomikomizumi As Boolean

    ''' <summary>
    ''' Runs the first time datanumber1 gains focus. Its TabIndex is 0, so it runs as the form opens;
    ''' a return to the box keeps the rows as edited.
    ''' </summary>
    Private Sub Datanumber1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles datanumber1.GotFocus

        Dim i, ente1 As Integer
        If yomikomizumi Then Exit Sub
        yomikomizumi = True
        ' One free file number is taken and reused for each open/close pair below, which works
        ' because every FileOpen is closed before the next one.
        i = FreeFile()
        Dim Outfile1, outfile2 As String
        Dim lenndata As Integer
        Outfile1 = (Fname & "\mynumdata1.kyu")
        outfile2 = (Fname & "\mynumdata2.kyu")
        ' Only the first file's existence is checked; when it is missing, both files are created
        ' together so their record numbers stay paired.
        If System.IO.File.Exists(Outfile1) = False Then
            ' Random mode with the structure's Len as record length means record k sits at a fixed
            ' offset, so FileGet/FilePut can address an entry directly by number.
            FileOpen(i, Outfile1, OpenMode.Random, , , Len(dummymynumber1))
            lenndata = kaidata.maxsha
            ' Each file is pre-filled with kaidata.maxsha records, every one reset by Datashoki
            ' before writing, so any entry number from 1 to maxsha can be read later.
            For ente1 = 1 To lenndata
                Call Datashoki(13)
                FilePut(i, dummymynumber1, ente1)
            Next
            FileClose(i)
            FileOpen(i, outfile2, OpenMode.Random, , , Len(dummymynumber2))
            lenndata = kaidata.maxsha
            For ente1 = 1 To lenndata
                Call Datashoki(14)
                FilePut(i, dummymynumber2, ente1)
            Next
            FileClose(i)
        End If
        Me.Label21.Text = sentakushano
        Call Namaenyusen(2)
        ' The structure is reset before each FileGet so that fields not overwritten by the read do
        ' not carry values from a previous entry.
        Call Datashoki(13)
        FileOpen(i, Outfile1, OpenMode.Random, , , Len(dummymynumber1))
        ' sentakushano is the record number of the selected entry; the same number is used for
        ' both files and again when saving.
        FileGet(i, dummymynumber1, sentakushano)
        FileClose(i)
        Call Datashoki(14)
        FileOpen(i, outfile2, OpenMode.Random, , , Len(dummymynumber2))
        FileGet(i, dummymynumber2, sentakushano)
        FileClose(i)
        Call Okikae(9)
        ' A record that was never saved through Okikae(2) lacks the marker, so both structures are
        ' reset and the form starts from the Datashoki defaults rather than whatever the freshly
        ' created record holds.
        If dummymynumber1.nyukakunin <> 1 Then
            Call Datashoki(13)
            Call Datashoki(14)
        End If
        ' The order matters: the array must be filled from the structures before it is copied into
        ' the text boxes.
        Call Okikae(1)
        Call Okikae(0)
        ' Row 1's name and huri always come from kojindata, overriding what was stored in the
        ' file, and are written to both the array and the boxes so the two stay in agreement.
        mynumberdata(1).shanamae = kojindata.shanamae
        datanamae1.Text = mynumberdata(1).shanamae
        mynumberdata(1).shahuri = kojindata.shahuri
        datahuri1.Text = mynumberdata(1).shahuri

    End Sub

    ''' <summary>
    ''' Unlike the name and huri handlers, this one includes row 1, so every number box writes back
    ''' to its own array slot.
    ''' </summary>
    Private Sub Datanumber1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles datanumber1.LostFocus, datanumber2.LostFocus, datanumber3.LostFocus, datanumber4.LostFocus, datanumber5.LostFocus, datanumber6.LostFocus, datanumber7.LostFocus, datanumber8.LostFocus, datanumber9.LostFocus, datanumber10.LostFocus, datanumber11.LostFocus, datanumber12.LostFocus, datanumber13.LostFocus, datanumber14.LostFocus, datanumber15.LostFocus

        Dim bnumbe As TextBox = sender
        Dim bhyouji As String = Trim(bnumbe.Name.Replace("datanumber", ""))
        ' Val stops at the first character that is not part of a number, so "1234abc" stores 1234
        ' and an empty or non-numeric box stores 0.
        mynumberdata(CInt(Val(bhyouji))).shamynumber = CLng(Val(Trim(bnumbe.Text)))
    End Sub

    ''' <summary>
    ''' Shows input guidance for the kubun boxes of rows 2–15 in the three help areas while the box
    ''' has focus; Datakubun2_LostFocus clears them again.
    ''' </summary>
    Private Sub Datakubun2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles datakubun2.GotFocus, datakubun3.GotFocus, datakubun4.GotFocus, datakubun5.GotFocus, datakubun6.GotFocus, datakubun7.GotFocus, datakubun8.GotFocus, datakubun9.GotFocus, datakubun10.GotFocus, datakubun11.GotFocus, datakubun12.GotFocus, datakubun13.GotFocus, datakubun14.GotFocus, datakubun15.GotFocus

        Dim raikou As String = ""
        Dim raikounaiyo As String = ""
        Dim setumei As String = ""
        raikou = "区分"
        raikounaiyo = "居住者＝0　非居住者＝1　"
        setumei = "数値を入力してください"
        ' The guidance reads: item "kubun", resident = 0 and non-resident = 1, and "please enter a
        ' number".
        rangaikoumoku.Text = raikou
        RichTextBox2.Text = raikounaiyo
        RichTextBox1.Text = setumei
    End Sub

    Private Sub Datakubun2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles datakubun2.LostFocus, datakubun3.LostFocus, datakubun4.LostFocus, datakubun5.LostFocus, datakubun6.LostFocus, datakubun7.LostFocus, datakubun8.LostFocus, datakubun9.LostFocus, datakubun10.LostFocus, datakubun11.LostFocus, datakubun12.LostFocus, datakubun13.LostFocus, datakubun14.LostFocus, datakubun15.LostFocus

        Dim Bzyouhou As TextBox = sender
        Dim bhyouji As String = Trim(Bzyouhou.Name.Replace("datakubun", ""))
        ' Text is converted with Val then CInt, so blank input becomes 0, and the help areas are
        ' cleared so the guidance shows only while a kubun box is focused.
        mynumberdata(CInt(Val(bhyouji))).shakubun = CInt(Val(Trim(Bzyouhou.Text)))
        rangaikoumoku.Text = ""
        RichTextBox2.Text = ""
        RichTextBox1.Text = ""
    End Sub


    ''' <summary>
    ''' Shared by three buttons; the number after the xcmdbtn prefix selects the action, and every
    ''' button ends by closing this form.
    ''' </summary>
    Private Sub Xcmdbtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xcmdbtn1.Click, xcmdbtn2.Click, xcmdbtn3.Click


        Dim intI As Integer
        Dim strw As String
        strw = Trim(CType(sender, Button).Name.Replace("xcmdbtn", ""))
        intI = FreeFile()
        ' Only button 1 saves; buttons 2 and 3 close without writing, so unsaved edits are
        ' dropped.
        If Val(strw) = 1 Then

            ' The array is current here because each text box writes back on LostFocus, which
            ' fires when focus moves to the clicked button.
            Call Okikae(2)
            Dim Outfile As String
            Outfile = (Fname & "\mynumdata1.kyu")
            FileOpen(intI, Outfile, OpenMode.Random, , , Len(dummymynumber1))
            ' Written to the same record number that was read on load, so the entry overwrites its
            ' own slot in both files.
            FilePut(intI, dummymynumber1, sentakushano)
            FileClose(intI)
            Outfile = (Fname & "\mynumdata2.kyu")
            FileOpen(intI, Outfile, OpenMode.Random, , , Len(dummymynumber2))
            FilePut(intI, dummymynumber2, sentakushano)
            FileClose(intI)
            ' Displays the stored number of row 1 just before the form closes.
            Label22.Text = dummymynumber1.shamynumber1
        End If


        ' Whatever button was pressed, the form is closed and disposed and the selection form is
        ' made visible again.
        Me.Close()
        Me.Dispose()
        frmSentaku.Visible = True

    End Sub
End Class
