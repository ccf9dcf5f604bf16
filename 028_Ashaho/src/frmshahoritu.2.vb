''' <summary>
''' A form for editing 65 rate values, held as 13 records of five fields each (kenporitu, kaigoritu,
''' kouseiritu, koyourituA, koyourituB). On load, the records in DATATEIGI.shahodata are flattened
''' into shahoren, and shahoren is shown in the TextBoxes of FlowLayoutPanel1 in control order.
''' Pressing Enter in a box copies its value down the same column to every later row. Button1 writes
''' the boxes back into shahodata and saves them through Nyusen.Datanyusen(11). Button4 downloads a
''' CSV of before and after rates and writes all 13 records straight into shaho.kyu, switching each
''' rate group at its own record index.
''' </summary>
Public Class Frmshahoritu
    ''' <summary>
    ''' Slot 0 is unused; record r (1 to 13) and field f (1 to 5) sit at index (r-1)*5+f. For
    ''' example, the kouseiritu of record 3 is at 2*5+3 = 13.
    ''' </summary>
    Public shahoren(65) As Double
    Public kaiyuu As Integer
    ''' <summary>
    ''' The three hentuki fields are filled only from the CSV in Button4. Each is compared against
    ''' the record index tuki, which runs from 0 to 12.
    ''' </summary>
    Public kenpohentuki As Integer
    Public koyouhentuki As Integer
    Public kouseihentuki As Integer
    ''' <summary>
    ''' The mae_ rates apply to records before their change index, and the ato_ rates apply from
    ''' that index onward.
    ''' </summary>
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
    Private Sub Textex1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Textex1.KeyDown, Textex65.KeyDown, Textex64.KeyDown, Textex63.KeyDown, Textex62.KeyDown, Textex61.KeyDown, Textex60.KeyDown, Textex59.KeyDown, Textex58.KeyDown, Textex57.KeyDown, Textex56.KeyDown, Textex55.KeyDown, Textex54.KeyDown, Textex53.KeyDown, Textex52.KeyDown, Textex51.KeyDown, Textex50.KeyDown, Textex49.KeyDown, Textex48.KeyDown, Textex47.KeyDown, Textex46.KeyDown, Textex45.KeyDown, Textex44.KeyDown, Textex43.KeyDown, Textex42.KeyDown, Textex41.KeyDown, Textex40.KeyDown, Textex39.KeyDown, Textex32.KeyDown, Textex31.KeyDown, Textex30.KeyDown, Textex29.KeyDown, Textex28.KeyDown, Textex27.KeyDown, Textex26.KeyDown, Textex25.KeyDown, Textex24.KeyDown, Textex23.KeyDown, Textex22.KeyDown, Textex21.KeyDown, Textex20.KeyDown, Textex19.KeyDown, Textex18.KeyDown, Textex17.KeyDown, Textex16.KeyDown, Textex9.KeyDown, Textex34.KeyDown, Textex33.KeyDown, Textex13.KeyDown, Textex12.KeyDown, Textex11.KeyDown, Textex10.KeyDown, Textex8.KeyDown, Textex7.KeyDown, Textex6.KeyDown, Textex38.KeyDown, Textex37.KeyDown, Textex36.KeyDown, Textex35.KeyDown, Textex5.KeyDown, Textex4.KeyDown, Textex3.KeyDown, Textex2.KeyDown, Textex15.KeyDown, Textex14.KeyDown
        Dim hantei As String
        ' The numeric suffix of the sender's name gives its slot, so "Textex12" yields "12".
        hantei = Trim(CType(sender, Windows.Forms.TextBox).Name.Replace("Textex", ""))
        Dim cnt As Integer = 0
        Dim i As Integer
        If e.KeyCode = Keys.Enter Then
            ' The value is taken from the nth TextBox in panel order, so this relies on panel
            ' order matching the name numbers.
            For Each x As Control In Me.FlowLayoutPanel1.Controls
                If TypeOf x Is TextBox Then
                    cnt = cnt + 1
                    If cnt = Val(hantei) Then
                        shahoren(cnt) = Val(x.Text)
                        Exit For
                    End If
                End If
            Next x
            ' A step of 5 keeps the same field in each later record. For example, Enter in slot 7
            ' copies its value to 12, 17, and so on up to 62.
            For i = Val(hantei) + 5 To 65 Step 5
                shahoren(i) = shahoren(Val(hantei))
            Next i
            cnt = 0
            ' Redraws every box, so the copied values appear at once.
            For Each x As Control In Me.FlowLayoutPanel1.Controls
                If TypeOf x Is TextBox Then
                    cnt = cnt + 1
                    ' Str puts a leading space before non-negative numbers; Val ignores it when
                    ' the text is read back.
                    x.Text = Str(shahoren(cnt))
                End If
            Next x
        End If
    End Sub

    Private Sub Frmshahoritu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cnt As Integer
        Dim a As Integer
        ' More than one process with this name means another instance is already running, so the
        ' whole program ends.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            Me.Close()
            Me.Dispose()
            End
        End If
        ' The client size is captured before and after maximizing, and both sizes are handed to
        ' Kakudai.
        With Me.ClientSize
            DATATEIGI.maeheight = .Height
            DATATEIGI.maewidth = .Width
        End With
        Me.WindowState = Windows.Forms.FormWindowState.Maximized

        With Me.ClientSize
            DATATEIGI.goheight = .Height
            DATATEIGI.gowidth = .Width
        End With
        Me.Height = DATATEIGI.goheight
        Me.Width = DATATEIGI.gowidth

        DATATEIGI.Kakudai(Me, DATATEIGI.maewidth, DATATEIGI.maeheight, DATATEIGI.gowidth, DATATEIGI.goheight, 0)

        DATATEIGI.Drvkakunin()
        DATATEIGI.Ansyounyusen(1)
        DATATEIGI.Kaidatanyusen(1)


        Me.nenhyouji.Text = "令和" + DATATEIGI.kaidata.nen + "年"

        ' This runs before the loop below reads DATATEIGI.shahodata.
        Nyusen.Datanyusen(10)
        cnt = 1
        ' Record a-1 fills slots 5(a-1)+1 through 5a.
        For a = 1 To 13
            shahoren(cnt) = DATATEIGI.shahodata(a - 1).kenporitu
            cnt = cnt + 1
            shahoren(cnt) = DATATEIGI.shahodata(a - 1).kaigoritu
            cnt = cnt + 1
            shahoren(cnt) = DATATEIGI.shahodata(a - 1).kouseiritu
            cnt = cnt + 1
            shahoren(cnt) = DATATEIGI.shahodata(a - 1).koyourituA
            cnt = cnt + 1
            shahoren(cnt) = DATATEIGI.shahodata(a - 1).koyourituB
            cnt = cnt + 1
        Next a

        cnt = 0
        ' The panel must hold exactly 65 TextBoxes in slot order, because a 66th would index past
        ' the upper bound of shahoren.
        For Each x As Control In Me.FlowLayoutPanel1.Controls
            If TypeOf x Is TextBox Then
                cnt = cnt + 1
                x.Text = Str(shahoren(cnt))
            End If
        Next x
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim cnt As Integer = 0
        Dim a As Integer
        ' Val turns empty or non-numeric text into 0, and that 0 is stored as the rate.
        For Each x As Control In Me.FlowLayoutPanel1.Controls
            If TypeOf x Is TextBox Then
                cnt = cnt + 1
                shahoren(cnt) = Val(x.Text)
            End If
        Next x
        ' This loop reverses the flattening done on load, using the same slot formula.
        cnt = 1
        For a = 1 To 13
            DATATEIGI.shahodata(a - 1).kenporitu = shahoren(cnt)
            cnt = cnt + 1
            DATATEIGI.shahodata(a - 1).kaigoritu = shahoren(cnt)
            cnt = cnt + 1
            DATATEIGI.shahodata(a - 1).kouseiritu = shahoren(cnt)
            cnt = cnt + 1
            DATATEIGI.shahodata(a - 1).koyourituA = shahoren(cnt)
            cnt = cnt + 1
            DATATEIGI.shahodata(a - 1).koyourituB = shahoren(cnt)
            cnt = cnt + 1
        Next
        Nyusen.Datanyusen(11)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Textex1.Focus()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim web = New System.Net.WebClient
        Dim sfile As String = ""
        ' A yuu1 value of 223 selects the first CSV, and any other value selects the second.
        If Val(Trim(DATATEIGI.kaidata.yuu1)) = 223 Then
            sfile = "http://rates.example/7kyuufileW11/shahoritu-kanagawa.csv"
        Else
            sfile = "http://rates.example/7kyuufileW11/shahoritu-toukyou.csv"
        End If

        Try
            web.DownloadFile(sfile, "c:\Veldario\7kyuyo\shahoritu.csv")
            ' The confirmation comes after the download, so answering No leaves the downloaded
            ' file on disk but changes no records.
            If MessageBox.Show("料率一括変更します。よろしいですか？", Me.Text, MessageBoxButtons.YesNo) <> DialogResult.Yes Then
                Exit Sub
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            Exit Sub
        End Try

        sfile = "c:\Veldario\7kyuyo\shahoritu.csv"
        FileOpen(5, sfile, OpenMode.Input)
        Try
        ' The 14 values are read in fixed order: kaiyuu, the three change indexes, the five mae_
        ' rates, then the five ato_ rates. The Finally block closes file 5 even when a read fails.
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


        DATATEIGI.Datashoki(8)

        ' Every record starts from the mae_ rates.
        DATATEIGI.dummyshahodata.kenporitu = mae_kenporitu
        DATATEIGI.dummyshahodata.kaigoritu = mae_kaigoritu
        DATATEIGI.dummyshahodata.kouseiritu = mae_kouseiritu
        DATATEIGI.dummyshahodata.koyourituA = mae_koyourituA
        DATATEIGI.dummyshahodata.koyourituB = mae_koyourituB



        sfile = DATATEIGI.Fname & "\shaho.kyu"
        ' The random-access record length equals the structure size, and record i holds tuki i-1.
        FileOpen(1, sfile, OpenMode.Random, , , Len(DATATEIGI.dummyshahodata))
        For i As Integer = 1 To 13
            DATATEIGI.dummyshahodata.tuki = i - 1
            ' The structure is not reset between records, so an ato_ value stays in place once it
            ' is set. For example, with kenpohentuki = 3, tuki 0 to 2 keep the mae_ rates and tuki
            ' 3 to 12 get the ato_ rates. An index outside 0 to 12 leaves the mae_ rates in every
            ' record.
            If DATATEIGI.dummyshahodata.tuki = kenpohentuki Then
                DATATEIGI.dummyshahodata.kenporitu = ato_kenporitu
                DATATEIGI.dummyshahodata.kaigoritu = ato_kaigoritu
            End If
            If DATATEIGI.dummyshahodata.tuki = koyouhentuki Then
                DATATEIGI.dummyshahodata.koyourituA = ato_koyourituA
                DATATEIGI.dummyshahodata.koyourituB = ato_koyourituB
            End If
            If DATATEIGI.dummyshahodata.tuki = kouseihentuki Then
                DATATEIGI.dummyshahodata.kouseiritu = ato_kouseiritu
            End If

            FilePut(1, DATATEIGI.dummyshahodata, i)


        Next i

        FileClose(1)

        ' The form closes without refreshing shahoren or the boxes from the new file.
        Me.Close()
        Me.Dispose()
    End Sub
End Class
