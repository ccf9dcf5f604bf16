' Main ensures only one copy runs, calls datateigi.Drvkakunin, then loads six settings values from
' kyusettei.kyu. It reads them from the datateigi.Fname folder when that folder exists, otherwise
' from a fixed fallback folder, creating that file with menubangou set to 1 if it is absent. It
' then shows frmansyoukaku and, when ansyoukakunin is 1, opens one of two menu forms chosen by
' menubangou.
Namespace symetra
Public Class Amain

    <STAThread()>
    Shared Sub Main()

        ' The array holds every process with this name, including this one, so two running copies
        ' give UBound 1, which is greater than 0, and this copy ends.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess().ProcessName), 1) > 0 Then
            End
        End If

        datateigi.Drvkakunin()

        '###########################################################
        '起動用ショートカット用フォルダ
        '########################################################

        Dim sFolderPath As String = " C:\Ginkyuyo"
        If System.IO.Directory.Exists(sFolderPath) = False Then
            System.IO.Directory.CreateDirectory(sFolderPath)

        End If

        '##################################################################
        '給与計算用ファイル内容の設定
        '#############################################################
        Dim filename As String
        filename = datateigi.Fname & "\kyusettei.kyu"

        datateigi.Datashoki(50)

        ' If the folder exists but the file does not, nothing is read or written and the settings
        ' keep their current values.
        If System.IO.Directory.Exists(datateigi.Fname) = True Then
            If System.IO.File.Exists(filename) Then

                ' Fields are read in the same order the fallback branch writes them, so both
                ' sequences must change together.
                FileOpen(1, filename, OpenMode.Input)
                Input(1, menusentaku.passkakunin)
                Input(1, menusentaku.kyupass)
                Input(1, menusentaku.tansentaku)
                Input(1, menusentaku.menubangou)
                Input(1, menusentaku.henbangou)
                Input(1, menusentaku.verno)
                FileClose(1)
            End If

        Else
            filename = " C:\Ginkyuyo\7kyuyo\kyusettei.kyu"
            If System.IO.File.Exists(filename) = True Then
                FileOpen(1, filename, OpenMode.Input)
                Input(1, menusentaku.passkakunin)
                Input(1, menusentaku.kyupass)
                Input(1, menusentaku.tansentaku)
                Input(1, menusentaku.menubangou)
                Input(1, menusentaku.henbangou)
                Input(1, menusentaku.verno)
                FileClose(1)
            Else
                System.IO.Directory.CreateDirectory(" C:\Ginkyuyo\7kyuyo")
                menusentaku.menubangou = 1
                FileOpen(1, filename, OpenMode.Output)
                Write(1, menusentaku.passkakunin)
                Write(1, menusentaku.kyupass)
                Write(1, menusentaku.tansentaku)
                Write(1, menusentaku.menubangou)
                Write(1, menusentaku.henbangou)
                Write(1, menusentaku.verno)

                FileClose(1)
            End If
        End If

        Dim frm As New frmansyoukaku
        Application.Run(frm)

        ' This is reached only after frmansyoukaku's message loop has ended.
        If ansyoukakunin = 1 Then

            If menusentaku.menubangou = 0 Then
                Dim frmfrmenu As New Frmmenu0
                Application.Run(frmfrmenu)
            Else
                Dim frmfrmenu As New Frmmenu1
                Application.Run(frmfrmenu)
            End If

        End If


    End Sub

End Class
End Namespace
