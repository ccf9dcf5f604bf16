Imports System.IO
Imports Xunit
Public Class DbgTests
    <Fact>
    Public Sub Dbg()
        NewWorkFolder()
        RegisterCompany()
        Dim no As Integer = AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        File.WriteAllText("/tmp/dbg18d.txt", "before salary" & vbLf)
        EnterSalary(4, no, 300000)
        File.AppendAllText("/tmp/dbg18d.txt", "after salary" & vbLf)
        Dim f As Form = OpenNentyou(no)
        File.AppendAllText("/tmp/dbg18d.txt", "suukin0=" & Ctl(f, "suukin0").Text & " suuzei0=" & Ctl(f, "suuzei0").Text & vbLf)
        CloseDnentyou()
    End Sub
End Class
