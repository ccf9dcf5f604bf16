' Edits the name, furigana, number and category kept in rows 1 to 15 of the shared mynumberdata
' array for the record chosen by sentakushano. Those rows move to and from two random-access files
' through the buffers dummymynumber1 (rows 1 to 9) and dummymynumber2 (rows 10 to 15). The first
' focus on datanumber1 reads both records, creating both files when the first is missing. okikae
' then copies the buffers into mynumberdata and mynumberdata into the text boxes. Each LostFocus
' handler writes its box back into mynumberdata by the row number in the control's name, and
' button 1 copies the rows into the buffers and writes both records before the form closes.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.IO

Partial Public Class frmNum
    Inherits System.Windows.Forms.Form

#Region "関数"
    '各社へのデータ表示　番号は0開始
    Private Sub okikae(ByVal a As Integer)
        ' The modes form a round trip: 1 copies the file buffers into mynumberdata, 0 shows
        ' mynumberdata in the boxes, and 2 copies mynumberdata back into the buffers for writing.
        ' Any other value matches no Case and leaves everything unchanged. Index 0 of mynumberdata
        ' is never used, so row numbers run 1 to 15 and match the control name suffixes.
        Select Case a
            Case 0

                ' Row n always goes to the four boxes whose names end in n, and the LostFocus
                ' handlers rely on that same suffix to send edits back to row n.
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

            Case 1

                '表示せず、変数へデータ読み込み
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

                ' The buffers split here: rows 1 to 9 come from dummymynumber1 and rows 10 to 15
                ' from dummymynumber2, the record types of the first and second file.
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


            Case 2
                '変数へデータ書き込み
                dummymynumber1.nyukakunin = 1
                ' Only dummymynumber1 carries the nyukakunin flag set just above. When a record is
                ' loaded again, a value other than 1 makes the loader reset both buffers, so this
                ' flag marks the pair as written.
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


                ' Rows 10 to 15 go into the second buffer, so both buffers must be written to
                ' their files for all rows to be kept.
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


    '項目ヘルプ
    Private Sub hyoujihelp(ByVal a As Integer)

        ' Maps item number a to a label and prompt: 1 is the name, 2 the furigana, 3 the number
        ' with a twelve-digit prompt, and 4 the category, where 0 means resident and 1
        ' non-resident. Any other value leaves all four strings empty.
        Dim msg As String
        Dim msg2 As String
        Dim msg3 As String
        Dim title As String

        '項目
        '1:氏名 2:フリガナ 3:マイナンバー 4:区分 ・・

        msg = ""
        msg2 = ""
        msg3 = ""
        title = ""

        Select Case a
            Case 1
                msg = "氏名"
                msg2 = "入力してください"
            Case 2
                msg = "フリガナ"
                msg2 = "入力してください"
            Case 3
                msg = "マイナンバー"
                msg2 = "１２桁を入力してください"
            Case 4
                msg = "区分"
                msg2 = "居住者＝0　非居住者＝1　"
                msg3 = "数値を入力してください"
        End Select


    End Sub

#End Region


    ''' <summary>
    ''' Stores a name box's text in mynumberdata by removing the datanamae prefix from the sender's
    ''' name, so datanamae12 yields "12" and updates row 12. datanamae1 is not in the Handles list,
    ''' so edits to row 1's name box are not stored by this handler.
    ''' </summary>
    Private Sub datanamae2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles datanamae2.LostFocus,
        datanamae3.LostFocus, datanamae4.LostFocus, datanamae5.LostFocus, datanamae6.LostFocus, datanamae7.LostFocus, datanamae8.LostFocus, datanamae9.LostFocus, datanamae10.LostFocus, datanamae11.LostFocus, datanamae12.LostFocus, datanamae13.LostFocus, datanamae14.LostFocus, datanamae15.LostFocus
        ' The sender is an Object converted to TextBox implicitly, which Option Strict Off allows.
        ' The text is stored untrimmed, unlike the numeric fields.
        Dim text1 As TextBox
        text1 = sender
        Dim numbers As String
        numbers = Trim(text1.Name.Replace("datanamae", ""))
        mynumberdata(Val(numbers)).shanamae = text1.Text
    End Sub

    ''' <summary>
    ''' Same suffix routing as the name handler, for furigana; datahuri1 is likewise absent, so row
    ''' 1's furigana comes from the loader.
    ''' </summary>
    Private Sub datahuri2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles datahuri2.LostFocus,
        datahuri3.LostFocus, datahuri4.LostFocus, datahuri5.LostFocus, datahuri6.LostFocus, datahuri7.LostFocus, datahuri8.LostFocus, datahuri9.LostFocus, datahuri10.LostFocus, datahuri11.LostFocus, datahuri12.LostFocus, datahuri13.LostFocus, datahuri14.LostFocus, datahuri15.LostFocus
        Dim text1 As TextBox
        text1 = sender
        Dim numbers As String
        numbers = Trim(text1.Name.Replace("datahuri", ""))
        mynumberdata(Val(numbers)).shahuri = text1.Text
    End Sub

    ''' <summary>
    ''' Set on the first load so later focus changes on datanumber1 do not reread the files and
    ''' overwrite edits already held in mynumberdata. It belongs to the form instance, so a new
    ''' instance loads again.
    ''' </summary>
    Private yomikomizumi As Boolean

    ''' <summary>
    ''' This loads only the first time datanumber1 gains focus. That run reads record
    ''' sentakushano from both files and replaces what mynumberdata and the boxes hold.
    ''' </summary>
    Private Sub datanumber1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datanumber1.GotFocus
        '社名選択後の最初の処理
        Dim Fnum As Integer
        Dim Filename1 As String
        Dim Filename2 As String
        Dim k As Integer

        If yomikomizumi Then Exit Sub
        yomikomizumi = True

        ' One file number serves every open below. Each FileOpen is closed before the next, so the
        ' number is free each time it is reused.
        Fnum = FreeFile()

        Filename1 = Fname & "\mynumdata1.kyu"
        Filename2 = Fname & "\mynumdata2.kyu"

        ' Both files are created together, but only the first file's existence is checked. Each is
        ' filled with records 1 to kaidata.maxsha from a buffer reset by datashoki. Every open
        ' uses Len of the matching buffer as the record length, so record k always sits at the
        ' same offset.
        If Not File.Exists(Filename1) Then
            FileOpen(Fnum, Filename1, OpenMode.Random, , , Len(dummymynumber1))
            For k = 1 To kaidata.maxsha
                datashoki(13)
                FilePut(Fnum, dummymynumber1, k)
            Next
            FileClose(Fnum)

            FileOpen(Fnum, Filename2, OpenMode.Random, , , Len(dummymynumber2))
            For k = 1 To kaidata.maxsha
                datashoki(14)
                FilePut(Fnum, dummymynumber2, k)
            Next
            FileClose(Fnum)

        End If

        ' Label21 shows the selected record number, which is also the record read below from each
        ' file.
        Label21.Text = sentakushano
        namaefile.namaenyusen(2)

        '他社表示用
        datashoki(13)
        FileOpen(Fnum, Filename1, OpenMode.Random, , , Len(dummymynumber1))
        ' Both files are read at the same record number, sentakushano, so the two halves of one
        ' entry share a position. Each buffer is reset by datashoki just before its read.
        FileGet(Fnum, dummymynumber1, sentakushano)
        FileClose(Fnum)

        datashoki(14)
        FileOpen(Fnum, Filename2, OpenMode.Random, , , Len(dummymynumber2))
        FileGet(Fnum, dummymynumber2, sentakushano)
        FileClose(Fnum)

        okikae(9)


        '判断
        If dummymynumber1.nyukakunin <> 1 Then
            datashoki(13)
            datashoki(14)
        End If

        ' The order matters. okikae(1) fills mynumberdata from the buffers and okikae(0) then
        ' shows it. Only after that are row 1's name and furigana replaced from kojindata, so
        ' those two boxes show kojindata rather than stored values.
        okikae(1) '判断フラグ1の場合がある

        okikae(0)
        mynumberdata(1).shanamae = kojindata.shanamae
        datanamae1.Text = mynumberdata(1).shanamae
        mynumberdata(1).shahuri = kojindata.shahuri
        datahuri1.Text = mynumberdata(1).shahuri

    End Sub

    ''' <summary>
    ''' Unlike the name and furigana handlers, this list includes box 1. Val ignores spaces and
    ''' stops at the first other non-digit, so " 1234 5678" gives 12345678, while "abc" or an empty
    ''' box gives 0. The numeric result is stored, not the text.
    ''' </summary>
    Private Sub datanumber1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles datanumber1.LostFocus,
        datanumber2.LostFocus, datanumber3.LostFocus, datanumber4.LostFocus, datanumber5.LostFocus, datanumber6.LostFocus, datanumber7.LostFocus, datanumber8.LostFocus, datanumber9.LostFocus, datanumber10.LostFocus, datanumber11.LostFocus, datanumber12.LostFocus, datanumber13.LostFocus, datanumber14.LostFocus, datanumber15.LostFocus
        Dim text1 As TextBox
        text1 = sender
        Dim numbers As String
        numbers = Trim(text1.Name.Replace("datanumber", ""))
        mynumberdata(Val(numbers)).shamynumber = Val(Trim(text1.Text))
    End Sub

    ''' <summary>
    ''' While a category box has focus, shows the category label, the meaning of 0 and 1, and a
    ''' numeric prompt in the three help controls. The LostFocus handler below clears them.
    ''' datakubun1 is in neither Handles list.
    ''' </summary>
    Private Sub datakubun2_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles datakubun2.GotFocus,
        datakubun3.GotFocus, datakubun4.GotFocus, datakubun5.GotFocus, datakubun6.GotFocus, datakubun7.GotFocus, datakubun8.GotFocus, datakubun9.GotFocus, datakubun10.GotFocus, datakubun11.GotFocus, datakubun12.GotFocus, datakubun13.GotFocus, datakubun14.GotFocus, datakubun15.GotFocus
        Dim msg1 As String
        Dim msg2 As String
        Dim msg3 As String
        msg1 = ""
        msg2 = ""
        msg3 = ""
        msg1 = "区分"
        msg2 = "居住者＝0　非居住者＝1　"
        msg3 = "数値を入力してください"

        '項目ヘルプ表示

        rangaikoumoku.Text = msg1
        RichTextBox2.Text = msg2
        RichTextBox1.Text = msg3
    End Sub

    ''' <summary>
    ''' Stores the category as a number, so "1" gives 1 and a blank or non-numeric box gives 0. It
    ''' then clears the help text shown on focus.
    ''' </summary>
    Private Sub datakubun2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles datakubun2.LostFocus,
        datakubun3.LostFocus, datakubun4.LostFocus, datakubun5.LostFocus, datakubun6.LostFocus, datakubun7.LostFocus, datakubun8.LostFocus, datakubun9.LostFocus, datakubun10.LostFocus, datakubun11.LostFocus, datakubun12.LostFocus, datakubun13.LostFocus, datakubun14.LostFocus, datakubun15.LostFocus
        Dim text1 As TextBox
        text1 = sender
        Dim numbers As String
        numbers = Trim(text1.Name.Replace("datakubun", ""))
        mynumberdata(Val(numbers)).shakubun = Val(Trim(text1.Text))
        '項目ヘルプ消去
        rangaikoumoku.Text = ""
        RichTextBox2.Text = ""
        RichTextBox1.Text = ""
    End Sub

    ''' <summary>
    ''' The button number comes from the name suffix, so xcmdbtn1 gives 1. Only button 1 writes.
    ''' okikae(2) runs first so the buffers hold the current mynumberdata with nyukakunin set to 1,
    ''' and then both records are written at position sentakushano.
    ''' </summary>
    Private Sub xcmdbtn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles xcmdbtn3.Click, xcmdbtn2.Click, xcmdbtn1.Click
        Dim cmdbtn As Button
        cmdbtn = sender

        Dim numbers As String
        numbers = Trim(cmdbtn.Name.Replace("xcmdbtn", ""))
        Dim Filename As String
        Dim Fnum As Integer
        Fnum = FreeFile()
        ' Buttons 2 and 3 match no Case and skip the writes, so the files keep their previous
        ' contents for this record.
        Select Case Val(numbers)
            Case 1
                okikae(2)
                Filename = Fname & "\mynumdata1.kyu"
                FileOpen(Fnum, Filename, OpenMode.Random, , , Len(dummymynumber1))
                FilePut(Fnum, dummymynumber1, sentakushano)
                FileClose(Fnum)

                Filename = Fname & "\mynumdata2.kyu"
                FileOpen(Fnum, Filename, OpenMode.Random, , , Len(dummymynumber2))
                FilePut(Fnum, dummymynumber2, sentakushano)
                FileClose(Fnum)

                Label22.Text = dummymynumber1.shamynumber1

        End Select
        ' Every button reaches these lines: the form is closed and disposed, and frmSentaku is
        ' made visible again.
        Me.Close()
        Me.Dispose()
        frmSentaku.Visible = True
    End Sub


End Class
