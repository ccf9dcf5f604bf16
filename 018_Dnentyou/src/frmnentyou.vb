' Runs a single form whose load handler closes it at once when another process with the same name
' is already running. Otherwise the handler resizes the form to fill the screen, sets the title
' from kaidata.nen and focuses the first input box. Focusing Textex1 calls dataokikae, which
' creates the two random-access files when the first is missing and reads a record. Unless kyukei
' exceeds 20,000,000, it then computes and displays the derived amounts. The shared focus and key
' handlers take each box's number from its name to choose a help index and the next box to focus.
Partial Public Class frmnentyou
    Inherits System.Windows.Forms.Form

    Private Sub frmnentyou_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim pstr As String
        Dim p() As System.Diagnostics.Process

        ' Any other running copy of this executable appears as a second array element, so an upper
        ' bound above 0 means a duplicate and the form shuts down before any setup.
        pstr = System.Diagnostics.Process.GetCurrentProcess.ProcessName
        p = System.Diagnostics.Process.GetProcessesByName(pstr)
        If UBound(p) > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If

        ' The size before maximising and the size after are both kept so kakudai receives the old
        ' and new dimensions together.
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

        kakudai(Me, maewidth, maeheight, gowidth, goheight, 0.0F)

        keisannen = kaidata.nen
        Me.Text = "令和 " & keisannen & "年　年末調整"
        Label1.Text = "令和 " & keisannen & "年　年末調整"

        Panel4.Visible = True
        genzaidatano = 1
        Textex1.Focus()
    End Sub

    Private Sub dataokikae(ByVal sender As Integer)
        Dim myfname As String
        Dim i As Integer
        Dim kazeisyotoku As Int64
        Dim suu1 As Int64

        myfname = Fname & "\nentyousei.kyu"
        If System.IO.File.Exists(myfname) = False Then
            ' The record length comes from Len of the structure, so every record slot matches
            ' nentyoudata's layout. Slots 1 to maxsha are then written from the state
            ' datashoki(10) leaves behind.
            FileOpen(1, myfname, OpenMode.Random, , , Len(nentyoudata))
            For i = 1 To kaidata.maxsha
                datashoki(10)
                FilePut(1, nentyoudata, i)
            Next
            FileClose(1)

            ' The companion file is created only together with the first one, so an existing first
            ' file leaves the second untouched.
            myfname = Fname & "\nentyougenzeisei.kyu"
            FileOpen(2, myfname, OpenMode.Random, , , Len(nenteigendata))
            gzdatashoki(5)
            For i = 1 To kaidata.maxsha
                FilePut(2, nenteigendata, i)
            Next
            FileClose(2)
        End If

        Call nentyounyusen(0)

        ' When kyukei exceeds 20,000,000, only the code and name are shown, with a beep, and every
        ' calculation below is skipped.
        If nentyoudata.kyukei > 20000000 Then
            Beep()
            Label2.Text = "社員コード：" & Str(kojindata.shacode)
            Label3.Text = "氏名：" & kojindata.shanamae
        Else
            Label2.Text = "社員コード：" & Str(kojindata.shacode)
            Label3.Text = "氏名：" & kojindata.shanamae
            Call datanyusen(26)
            If "6" = 6 Then
                Call gzdatanyusen(31)
            End If

            Label63.Text = nentyoudata.nentyouku
            If nentyoudata.nentyouku = 1 Then
                Call nentyounyusen(0)
                Call nentyounyusen(1)
            Else
                Call datashoki(10)
                Call nentyounyusen(0)
            End If

            nentyoudata.sonotakoujo = nentyoukeisan(6, 0)
            nentyoudata.koujokei = nentyoukeisan(61, 0)
            suukin10.Text = nentyoudata.sonotakoujo
            suukin12.Text = nentyoudata.koujokei

            ' Rounds the taxable amount down to a whole thousand. For example, 3,456,789 minus
            ' 1,000,000 is 2,456,789, and subtracting 789 gives 2,456,000. A negative difference
            ' such as -1,500 becomes -1,000 here and is then clamped to 0 by the next line.
            kazeisyotoku = (nentyoudata.kyukoujogo - nentyoudata.koujokei) - ((nentyoudata.kyukoujogo - nentyoudata.koujokei) Mod 1000)
            If kazeisyotoku <= 0 Then kazeisyotoku = 0
            suukin13.Text = kazeisyotoku
            nentyoudata.nenzei = nentyoukeisan(7, kazeisyotoku)

            suuzei3.Text = nentyoudata.nenzei
            suuzei4.Text = nentyoudata.zyuutaku
            nentyoudata.nenshotokuzei = nentyoudata.nenzei - nentyoudata.zyuutaku

            If nentyoudata.nenshotokuzei < 0 Then nentyoudata.nenshotokuzei = 0
            suuzei5.Text = nentyoudata.nenshotokuzei

            ' The 1.021 factor is applied before the cut to a multiple of 100 below. For example,
            ' 50,000 gives 51,050, which becomes 51,000. When cdnen is 6, the base is
            ' nenteigendata's figure instead.
            nentyoudata.sasihikinenzei = nentyoudata.nenshotokuzei * 1.021
            If cdnen = 6 Then
                Textex36.Text = nenteigendata.genzeigaku
                Textex37.Text = nenteigendata.nenshotokuzei
                Textex38.Text = nenteigendata.zangaku
                nentyoudata.sasihikinenzei = nenteigendata.nenshotokuzei * 1.021
            End If
            nentyoudata.sasihikinenzei = nentyoudata.sasihikinenzei - (nentyoudata.sasihikinenzei Mod 100)
            suuzei6.Text = nentyoudata.sasihikinenzei
            ' This difference, which can be negative, is shown as it is, with no clamping.
            suu1 = nentyoudata.sasihikinenzei - nentyoudata.genkei
            suuzei9.Text = suu1
            If nentyoudata.honsyotoku >= 1 Then
                Textex31.Text = nentyoudata.honsyotoku
            Else
                Textex31.Text = nentyoudata.kyukoujogo
            End If
        End If

    End Sub

    Private Sub Textex1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        Textex28.GotFocus, Textex27.GotFocus, Textex26.GotFocus, Textex25.GotFocus, Textex24.GotFocus, _
        Textex23.GotFocus, Textex22.GotFocus, Textex21.GotFocus, Textex20.GotFocus, Textex19.GotFocus, _
        Textex18.GotFocus, Textex17.GotFocus, Textex16.GotFocus, Textex15.GotFocus, Textex14.GotFocus, _
        Textex13.GotFocus, Textex12.GotFocus, Textex11.GotFocus, Textex10.GotFocus, Textex8.GotFocus, _
        Textex6.GotFocus, Textex7.GotFocus, Textex5.GotFocus, Textex4.GotFocus, Textex3.GotFocus, _
        Textex2.GotFocus, Textex1.GotFocus, Textex30.GotFocus, Textex29.GotFocus, Textex31.GotFocus, _
        Textex34.GotFocus, Textex32.GotFocus, Textex35.GotFocus, Textex33.GotFocus
        Dim myname As String
        Dim myobj As TextBox

        myobj = sender
        ' Removing the "Textex" prefix leaves the box's number, and Val turns it into the index
        ' used for the panel, reload and help decisions.
        myname = Trim(myobj.Name.Replace("Textex", ""))
        If Val(myname) <> 30 Then
            Panel6.Visible = False
        End If

        ' Each time the first box gains focus, the record is reloaded and every displayed amount
        ' is recomputed.
        Select Case Val(myname)
            Case 1
                Call dataokikae(1)
        End Select

        Call helphyouji(Val(myname))
        If myname = "0" Then
            kakunin2.Focus()
        End If
    End Sub

    Private Sub Textex1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
        Textex25.KeyDown, Textex20.KeyDown, Textex16.KeyDown, Textex14.KeyDown, Textex13.KeyDown, _
        Textex1.KeyDown, Textex35.KeyDown, Textex36.KeyDown
        Dim myobj As TextBox
        Dim myname As String
        Dim mytext As String

        myobj = sender
        myname = Trim(myobj.Name.Replace("Textex", ""))
        mytext = myobj.Text

        ' Only Enter is handled. Val reads blank or non-numeric text as 0, so an empty box takes
        ' the zero branch and skips the boxes that follow it.
        Select Case e.KeyCode
            Case Windows.Forms.Keys.Enter
                Select Case Val(myname)
                    ' Zero in box 13 skips straight to 16. Any other value goes to 14 first.
                    Case 13
                        If Val(mytext) = 0 Then
                            Textex16.Focus()
                        Else
                            Textex14.Focus()
                        End If
                    Case 14
                        If Val(mytext) = 2 Then

                            Textex16.Focus()

                        Else
                            Textex16.Focus()
                        End If
                    Case 16
                        If Val(mytext) = 0 Then
                            Textex20.Focus()
                        Else
                            Textex17.Focus()
                        End If
                    Case 20
                        If Val(mytext) = 0 Then
                            Textex25.Focus()
                        Else
                            Textex21.Focus()
                        End If
                    Case 25
                        If Val(mytext) = 0 Then
                            Textex30.Focus()
                        Else
                            Textex26.Focus()
                        End If

                    ' Enter in box 36 leaves the text boxes and moves focus to kakunin1.
                    Case 36
                        kakunin1.Focus()
                End Select
        End Select
    End Sub


End Class
