Imports NorraNex
Public Class frmshahoritu
    ''' <summary>
    ''' Holds the 13 months of rates as one flat list in slots 1 to 65, and slot 0 is not used.
    ''' Month m (1 to 13) uses slots 5(m-1)+1 to 5m, in the order kenporitu, kaigoritu, kouseiritu,
    ''' koyourituA, koyourituB. Slot n matches the nth TextBox found in FlowLayoutPanel1.
    ''' </summary>
    Public shahoren(65) As Double
    Public kaiyuu As Integer
    ''' <summary>
    ''' These three change-month values are compared with tuki, which runs 0 to 12 in Button4_Click.
    ''' A value outside that range means the new rate is never applied.
    ''' </summary>
    Public kenpohentuki As Integer
    Public koyouhentuki As Integer
    Public kouseihentuki As Integer
    Public mae_kenporitu As Double
    Public mae_kaigoritu As Double
    Public mae_kouseiritu As Double
    Public mae_koyourituA As Double
    Public mae_koyourituB As Double
    Public ato_kenporitu As Double
    Public ato_kaigoritu As Double
    Public ato_kouseiritu As Double
    Public ato_koyourituA As Double
    Public ato_koyourituB As Double


    ''' <summary>
    ''' When Enter is pressed, the box's number is taken from its name after "Textex". The value
    ''' from the TextBox at that position in the panel is stored, then copied down the same rate
    ''' column for every later month. For example, Textex7 is month 2's kaigoritu, so it fills slots
    ''' 12, 17 and so on up to 62. Finally every box is rewritten from the array, so edits in other
    ''' boxes that were not confirmed with Enter are lost.
    ''' </summary>
    Private Sub Textex1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textex1.KeyDown, Textex11.KeyDown, Textex21.KeyDown, Textex31.KeyDown, Textex41.KeyDown, Textex51.KeyDown, Textex61.KeyDown, Textex2.KeyDown, Textex12.KeyDown, Textex22.KeyDown, Textex32.KeyDown, Textex42.KeyDown, Textex52.KeyDown, Textex62.KeyDown, Textex3.KeyDown, Textex13.KeyDown, Textex23.KeyDown, Textex33.KeyDown, Textex43.KeyDown, Textex53.KeyDown, Textex63.KeyDown, Textex4.KeyDown, Textex14.KeyDown, Textex24.KeyDown, Textex34.KeyDown, Textex44.KeyDown, Textex54.KeyDown, Textex64.KeyDown, Textex5.KeyDown, Textex15.KeyDown, Textex25.KeyDown, Textex35.KeyDown, Textex45.KeyDown, Textex55.KeyDown, Textex65.KeyDown, Textex6.KeyDown, Textex16.KeyDown, Textex26.KeyDown, Textex36.KeyDown, Textex46.KeyDown, Textex56.KeyDown, Textex7.KeyDown, Textex17.KeyDown, Textex27.KeyDown, Textex37.KeyDown, Textex47.KeyDown, Textex57.KeyDown, Textex8.KeyDown, Textex18.KeyDown, Textex28.KeyDown, Textex38.KeyDown, Textex48.KeyDown, Textex58.KeyDown, Textex9.KeyDown, Textex19.KeyDown, Textex29.KeyDown, Textex39.KeyDown, Textex49.KeyDown, Textex59.KeyDown, Textex10.KeyDown, Textex20.KeyDown, Textex30.KeyDown, Textex40.KeyDown, Textex50.KeyDown, Textex60.KeyDown
        Dim i As Integer
        Dim tb As TextBox = DirectCast(sender, TextBox)
        Dim tbname As String = Trim(tb.Name.Replace("Textex", ""))
        With e
            i = 0
            If .KeyCode = Keys.Enter Then
                For Each ctl As Control In FlowLayoutPanel1.Controls
                    If TypeOf ctl Is TextBox Then
                        i = i + 1
                        ' The match is by position in the panel, not by name, so the panel order
                        ' must follow the name numbers.
                        If i = Val(tbname) Then
                            shahoren(i) = Val(ctl.Text)
                            Exit For
                        End If
                    End If
                Next
                ' Stepping by 5 stays in the same rate column. For boxes 61 to 65 the start is
                ' above 65, so the loop does not run.
                For k As Integer = (Val(tbname) + 5) To 65 Step 5
                    shahoren(k) = shahoren(Val(tbname))
                Next
                i = 0
                For Each ctl As Control In FlowLayoutPanel1.Controls
                    If TypeOf ctl Is TextBox Then
                        i = i + 1
                        ' Str leaves a leading space before non-negative numbers. Val ignores that
                        ' space when the text is read back.
                        ctl.Text = Str(shahoren(i))
                    End If
                Next

            End If
        End With
    End Sub

    Private Sub frmshahoritu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim k As Integer

        '二重起動チェック 
        Dim pGM As String = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        Dim pRunningList As System.Diagnostics.Process()
        pRunningList = System.Diagnostics.Process.GetProcessesByName(pGM) '同じプロセス名のものを取得
        ' GetProcessesByName includes this process itself, so an upper bound above 0 means another
        ' copy is already running and the application ends.
        If UBound(pRunningList) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If
        '二重起動チェック終了

        With ClientSize
            ' The client size is recorded before maximizing, so the pre-maximize and post-maximize
            ' sizes can both be passed to kakudai below.
            datateigi.maeheight = .Height
            datateigi.maewidth = .Width
        End With

        Me.WindowState = FormWindowState.Maximized
        With Me.ClientSize
            datateigi.goheight = .Height
            datateigi.gowidth = .Width
        End With
        Me.Height = datateigi.goheight
        Me.Width = datateigi.gowidth
        datateigi.kakudai(Me, datateigi.maewidth, datateigi.maeheight, datateigi.gowidth, datateigi.goheight, 0.0!)
        'drvの確認
        datateigi.drvkakunin()
        datateigi.ansyounyusen(1)
        'kaidatより基本データ入力
        datateigi.kaidatanyusen(1)
        nenhyouji.Text = "令和" & kaidata.nen & "年"
        'kintekidataより年度抽出
        Call nyusen.datanyusen(10)

        ' Flattens the 13 shahodata records into shahoren. For example, i = 3 starts at k = 11,
        ' and slots 11 to 15 receive that record's five rates.
        k = 1
        For i = 1 To 13
            shahoren(k) = datateigi.shahodata(i - 1).kenporitu
            k = k + 1
            shahoren(k) = datateigi.shahodata(i - 1).kaigoritu
            k = k + 1
            shahoren(k) = datateigi.shahodata(i - 1).kouseiritu
            k = k + 1
            shahoren(k) = datateigi.shahodata(i - 1).koyourituA
            k = k + 1
            shahoren(k) = datateigi.shahodata(i - 1).koyourituB
            k = k + 1
        Next i
        i = 0
        For Each ctl As Control In FlowLayoutPanel1.Controls
            If TypeOf ctl Is TextBox Then
                i = i + 1
                ctl.Text = Str(shahoren(i))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Reads every box again, so values typed without pressing Enter are saved too. Val turns
    ''' non-numeric text into 0.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim index As Integer = 0
        For Each ctl As Control In FlowLayoutPanel1.Controls
            If TypeOf ctl Is TextBox Then
                index = index + 1
                shahoren(index) = Val(ctl.Text)
            End If
        Next
        Dim i As Integer
        Dim k As Integer
        k = 1
        ' Reverses the flattening done in Load, with the same slot layout. shahodata must be fully
        ' updated before datanyusen(11) is called.
        For i = 1 To 13
            datateigi.shahodata(i - 1).kenporitu = shahoren(k)
            k = k + 1
            datateigi.shahodata(i - 1).kaigoritu = shahoren(k)
            k = k + 1
            datateigi.shahodata(i - 1).kouseiritu = shahoren(k)
            k = k + 1
            datateigi.shahodata(i - 1).koyourituA = shahoren(k)
            k = k + 1
            datateigi.shahodata(i - 1).koyourituB = shahoren(k)
            k = k + 1
        Next i
        Call nyusen.datanyusen(11)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Textex1.Focus()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim wc As New System.Net.WebClient()
        Dim strURL As String = ""
        ' The source CSV depends only on whether yuu1 evaluates to 223.
        If Val(Trim(datateigi.kaidata.yuu1)) = 223 Then
            strURL = "http://kyuyo-data.example/7kyuufile/7shahoritu-kanagawa.csv"
        Else
            strURL = "http://kyuyo-data.example/7kyuufile/7shahoritu-toukyou.csv"

        End If

        ' The Finally block disposes the WebClient even when Exit Sub runs inside Try. The
        ' confirmation appears only after the download succeeds. Answering No leaves the
        ' downloaded file in place but changes nothing.
        Try
            wc.DownloadFile(strURL, "c:\Veldario\6kyuyo\6shahoritu.csv")
            If MessageBox.Show("料率一括変更します。よろしいですか？", Me.Text, MessageBoxButtons.YesNo) <> DialogResult.Yes Then Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        Finally
            wc.Dispose()
        End Try

        strURL = "c:\Veldario\6kyuyo\6shahoritu.csv"
        Dim i As Integer
        ' The 14 Input calls must match the field order of the CSV. A read error shows a message
        ' and stops before any rate file is written. FileClose still runs in Finally.
        FileOpen(5, strURL, OpenMode.Input)
        Try
        Input(5, kaiyuu)
        Input(5, kenpohentuki)
        Input(5, koyouhentuki)
        Input(5, kouseihentuki)
        Input(5, mae_kenporitu)
        Input(5, mae_kaigoritu)
        Input(5, mae_kouseiritu)
        Input(5, mae_koyourituA)
        Input(5, mae_koyourituB)
        Input(5, ato_kenporitu)
        Input(5, ato_kaigoritu)
        Input(5, ato_kouseiritu)
        Input(5, ato_koyourituA)
        Input(5, ato_koyourituB)

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        Finally
            FileClose(5)
        End Try
        'shahodataの読み込み
        datashoki(8)
        ' Every month starts from the old rates. Because dummyshahodata is not reset inside the
        ' loop, a new rate stays in effect from its change month through month 12. For example,
        ' with kenpohentuki = 3, tuki 0 to 2 keep mae_kenporitu and tuki 3 to 12 get
        ' ato_kenporitu.
        dummyshahodata.kenporitu = mae_kenporitu
        dummyshahodata.kaigoritu = mae_kaigoritu
        dummyshahodata.kouseiritu = mae_kouseiritu
        dummyshahodata.koyourituA = mae_koyourituA
        dummyshahodata.koyourituB = mae_koyourituB

        strURL = Fname & "\shaho.kyu"
        ' The file is opened as a random-access file. Its record length equals the size of
        ' dummyshahodata, so each FilePut below writes one fixed-size record.
        FileOpen(1, strURL, OpenMode.Random, , , Len(dummyshahodata))
        For i = 1 To 13
            dummyshahodata.tuki = i - 1
            If dummyshahodata.tuki = kenpohentuki Then
                dummyshahodata.kenporitu = ato_kenporitu
                dummyshahodata.kaigoritu = ato_kaigoritu
            End If
            If dummyshahodata.tuki = koyouhentuki Then
                dummyshahodata.koyourituA = ato_koyourituA
                dummyshahodata.koyourituB = ato_koyourituB
            End If
            If dummyshahodata.tuki = kouseihentuki Then
                dummyshahodata.kouseiritu = ato_kouseiritu
            End If
            ' tuki 0 to 12 go into records 1 to 13. This writes the shaho.kyu file directly rather
            ' than updating datateigi.shahodata in memory.
            FilePut(1, dummyshahodata, i)
        Next i
        FileClose(1)
        Me.Close()
        Me.Dispose()

    End Sub
End Class
