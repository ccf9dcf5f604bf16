' Year-end adjustment screen. On load, it closes if another process with the same name is running,
' maximizes and rescales the form, and puts the calculation year in the title. When the first
' input box gains focus, Dataokikae makes sure the two random-access record files exist, then
' loads the current person's data, recomputes deductions, taxable income and tax, and shows the
' results. One handler serves focus events for many boxes and another serves Enter presses. All of
' them share module-level records such as nentyoudata, kojindata, nenteigendata and kaidata.
Option Strict Off
Option Explicit On

Partial Public Class Frmnentyou
    Inherits System.Windows.Forms.Form

    Private Sub Frmnentyou_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' UBound of the process array is its count minus one, so a value above 0 means at least
        ' two processes share this name and this copy shuts itself down.
        If UBound(System.Diagnostics.Process.GetProcessesByName(System.Diagnostics.Process.GetCurrentProcess.ProcessName)) > 0 Then
            Me.Close()
            Me.Dispose()
            Exit Sub
        End If

        maeheight = Me.ClientSize.Height '最大化してからの処理で 前回の大きさを取得・保存
        maewidth = Me.ClientSize.Width
        '最大化  はじめに考えて置かないと位置が変わるごとに再度処理をしなければならない
        Me.WindowState = FormWindowState.Maximized
        goheight = Me.ClientSize.Height
        gowidth = Me.ClientSize.Width

        Me.Height = goheight
        Me.Width = gowidth

        Call Kakudai(Me, maewidth, maeheight, gowidth, goheight, 0)

        keisannen = kaidata.nen
        Me.Text = "令和 " & keisannen & "年　年末調整"
        Label1.Text = "令和 " & keisannen & "年　年末調整"

        '最初画面
        Panel4.Visible = True
        genzaidatano = 1
        Textex1.Focus()

    End Sub

    Private Sub Dataokikae(a As Integer)
        Dim Fio As String

        ' Both files are created only when nentyousei.kyu is missing. Each gets kaidata.maxsha
        ' blank records whose length matches its record structure. File numbers 1 and 2 are fixed,
        ' so each must be closed before another open reuses it.
        Fio = Fname & "\nentyousei.kyu"
        If System.IO.File.Exists(Fio) = False Then
            FileOpen(1, Fio, OpenMode.Random, , , Len(nentyoudata))
            For i = 1 To kaidata.maxsha
                Call Datashoki(10)
                FilePut(1, nentyoudata, i)
            Next
            FileClose(1)

            Fio = Fname & "\nentyougenzeisei.kyu"
            FileOpen(2, Fio, OpenMode.Random, , , Len(nenteigendata))
            ' The blank record is built once, before the loop, and the same contents are written
            ' to every slot.
            Call Gzdatashoki(5)
            For i = 1 To kaidata.maxsha
                FilePut(2, nenteigendata, i)
            Next
            FileClose(2)
        End If

        '年調入力データ呼び出し

        Call Nentyounyusen(0)

        ' When kyukei is above 20,000,000, the code beeps, shows only the code and name, and skips
        ' the whole calculation.
        If nentyoudata.kyukei > 20000000 Then
            Beep()
            Label2.Text = "社員コード：" & Str(kojindata.shacode)
            Label3.Text = "氏名：" & kojindata.shanamae
        Else
            Label2.Text = "社員コード：" & Str(kojindata.shacode)
            Label3.Text = "氏名：" & kojindata.shanamae

            '源泉徴収セーブしてない場合は再計算
            Call Datanyusen(26)
            If Val("7") = 6 Then
                Call Gzdatanyusen(31)
            End If


            Label63.Text = nentyoudata.nentyouku

            ' When nentyouku is 1, Nentyounyusen is called with 0 and then 1. Otherwise the record
            ' is reset with Datashoki(10) before the single call with 0.
            If nentyoudata.nentyouku = 1 Then
                Call Nentyounyusen(0)
                Call Nentyounyusen(1)
            Else
                Call Datashoki(10)
                Call Nentyounyusen(0)
            End If

            nentyoudata.sonotakoujo = Nentyoukeisan(6, 0)
            nentyoudata.koujokei = Nentyoukeisan(61, 0)
            suukin10.Text = CStr(nentyoudata.sonotakoujo)
            suukin12.Text = CStr(nentyoudata.koujokei)
            Dim diKyukotoku As Long
            diKyukotoku = CLng(nentyoudata.kyukoujogo - nentyoudata.koujokei - ((nentyoudata.kyukoujogo - nentyoudata.koujokei) Mod 1000))
            If diKyukotoku <= 0 Then diKyukotoku = 0
            suukin13.Text = CStr(diKyukotoku)
            nentyoudata.nenzei = Nentyoukeisan(7, diKyukotoku)
            suuzei3.Text = CStr(nentyoudata.nenzei)
            suuzei4.Text = CStr(nentyoudata.zyuutaku)
            ' The housing amount is taken off the computed tax, and the result is floored at zero.
            nentyoudata.nenshotokuzei = nentyoudata.nenzei - nentyoudata.zyuutaku
            If nentyoudata.nenshotokuzei < 0 Then nentyoudata.nenshotokuzei = 0
            suuzei5.Text = CStr(nentyoudata.nenshotokuzei)
            nentyoudata.sasihikinenzei = nentyoudata.nenshotokuzei * 1.021
            If Val("7") = 6 Then
                Textex36.Text = CStr(nenteigendata.genzeigaku)
                Textex37.Text = CStr(nenteigendata.nenshotokuzei)
                Textex38.Text = CStr(nenteigendata.zangaku)
                nentyoudata.sasihikinenzei = nenteigendata.nenshotokuzei * 1.021
            End If
            nentyoudata.sasihikinenzei = nentyoudata.sasihikinenzei - (nentyoudata.sasihikinenzei Mod 100)
            suuzei6.Text = CStr(nentyoudata.sasihikinenzei)
            Dim diSues As Long
            ' Subtracts genkei from the rounded tax. The result can be negative.
            diSues = CLng(nentyoudata.sasihikinenzei - nentyoudata.genkei)
            suuzei9.Text = CStr(diSues)
            ' Shows honsyotoku when it is at least 1, and otherwise falls back to kyukoujogo.
            If nentyoudata.honsyotoku >= 1 Then
                Textex31.Text = CStr(nentyoudata.honsyotoku)
            Else
                Textex31.Text = CStr(nentyoudata.kyukoujogo)
            End If

        End If

    End Sub

    Private Sub Textex1_GotFocus(sender As Object, e As EventArgs) Handles Textex28.GotFocus, Textex27.GotFocus, Textex26.GotFocus, Textex25.GotFocus, Textex24.GotFocus, Textex23.GotFocus, Textex22.GotFocus, Textex21.GotFocus, Textex20.GotFocus, Textex19.GotFocus, Textex18.GotFocus, Textex17.GotFocus, Textex16.GotFocus, Textex15.GotFocus, Textex14.GotFocus, Textex13.GotFocus, Textex12.GotFocus, Textex11.GotFocus, Textex10.GotFocus, Textex8.GotFocus, Textex6.GotFocus, Textex7.GotFocus, Textex5.GotFocus, Textex4.GotFocus, Textex3.GotFocus, Textex2.GotFocus, Textex1.GotFocus, Textex30.GotFocus, Textex29.GotFocus, Textex31.GotFocus, Textex34.GotFocus, Textex32.GotFocus, Textex35.GotFocus, Textex33.GotFocus
        Dim siteten As String

        ' The box number comes from the control name. For example, Textex30 becomes "30".
        siteten = Trim(CType(sender, TextBox).Name.Replace("Textex", ""))

        ' The withholding panel stays visible only while box 30 has focus.
        If Val(siteten) <> 30 Then
            Panel6.Visible = False '源泉パネル消去
        End If

        ' Only focus on box 1 reloads and recalculates the data.
        If Val(siteten) = 1 Then
            Dataokikae(1)
        End If

        Call Helphyouji(CInt(Val(siteten)))
        Select Case siteten
            Case "0"
                kakunin2.Focus()

        End Select
    End Sub

    Private Sub Textex1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Textex25.KeyDown, Textex20.KeyDown, Textex16.KeyDown, Textex14.KeyDown, Textex13.KeyDown, Textex1.KeyDown, Textex35.KeyDown, Textex36.KeyDown
        Dim tx As TextBox
        Dim siteten, hairchi As String
        tx = sender
        siteten = Trim(tx.Name.Replace("Textex", ""))
        hairchi = tx.Text
        ' Only Enter is handled. For most boxes, a zero entry skips the next group of inputs, and
        ' any other value moves focus into that group.
        Select Case e.KeyCode
            Case Is = Windows.Forms.Keys.Enter
                Select Case Val(siteten)
                    Case Is = 13
                        If Val(hairchi) = 0 Then
                            Textex16.Focus()
                        Else
                            Textex14.Focus()
                        End If
                    ' Box 14 goes to box 16 whatever its value.
                    Case Is = 14
                        If Val(hairchi) = 2 Then
                            Textex16.Focus()
                        Else
                            Textex16.Focus()
                        End If
                    Case Is = 16
                        If Val(hairchi) = 0 Then
                            Textex20.Focus()
                        Else
                            Textex17.Focus()
                        End If
                    Case Is = 20
                        If Val(hairchi) = 0 Then
                            Textex25.Focus()
                        Else
                            Textex21.Focus()
                        End If
                    Case Is = 25
                        If Val(hairchi) = 0 Then
                            Textex30.Focus()
                        Else
                            Textex26.Focus()
                        End If
                    ' Box 36 moves straight to the confirm control. Enter in boxes 1 and 35 does
                    ' nothing.
                    Case Is = 36
                        kakunin1.Focus()
                End Select
        End Select
    End Sub

End Class
