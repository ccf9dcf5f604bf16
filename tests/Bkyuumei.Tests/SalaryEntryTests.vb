Imports System.IO
Imports Xunit

''' <summary>011 Bkyuumei: the month's salary entry (tukikyuyo.tN, record = employee number).</summary>
Public Class SalaryEntryTests
    ''' <summary>The saved record of the employee for the month (datanyusen 9).</summary>
    Private Sub ReadSalary(ByVal month As Integer, ByVal employee As Integer)
        kojindata.shano = employee
        dummytuki = month
        nyusen.datanyusen(9)
    End Sub

    <Fact>
    Public Sub Explore()
        NewWorkFolder()
        RegisterCompany()
        Dim no = AddEmployee("山田太郎", "ヤマダタロウ")
        Dim seen As String = ""
        EnterSalary(4, no, 300000, Sub(f)
                                       For i = 0 To 24
                                           seen &= i & "=" & Ctl(f, "suutinyu" & i).Text & " "
                                       Next
                                   End Sub)
        ReadSalary(4, no)
        Assert.Equal("", seen & " saved " & kyuyo.nyukakunin & " " & kyuyo.kihongaku & " " & kyuyo.gensen)
    End Sub
End Class
