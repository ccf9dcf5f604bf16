Imports System.IO
Imports Xunit

''' <summary>018 Dnentyou: the year-end tax adjustment (frmnennamae, frmnentyou; nentyousei.kyu).</summary>
Public Class YearEndTests
    ''' <summary>A company with one employee paid the bonus; returns the employee number.</summary>
    Private Function Employee(ByVal bonus As Long) As Integer
        NewWorkFolder()
        RegisterCompany()
        Dim no As Integer = AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        EnterBonus(1, no, bonus)
        Return no
    End Function

    Private Function Num(ByVal f As Form, ByVal name As String) As Long
        Return CLng(Val(Ctl(f, name).Text.Replace(",", "")))
    End Function

    ''' <summary>The employee's record in nentyousei.kyu.</summary>
    Private Function Saved(ByVal no As Integer) As datateigi.TGnentyouteigi
        kojindata.shano = no
        datanyusen(26)
        Return nentyoudata
    End Function

    <Fact>
    Public Sub PickingAnEmployeeLoadsTheYearsPay()
        Dim no As Integer = Employee(500000)
        For i As Integer = 2 To 11
            AddEmployee("社員" & i, "ｼｬｲﾝ" & i)
        Next
        Dim list As New Dnentyou.frmnennamae()
        list.Show()
        Application.DoEvents()
        Try
            PressKey(list, "suutinyu", Keys.Right)
            Assert.StartsWith(" 11.", Ctl(list, "lblnamae1").Text)
            PressKey(list, "suutinyu", Keys.Left)
            Assert.Contains("山田太郎", Ctl(list, "lblnamae1").Text)
            list.Dispose()
            Dim f As Form = OpenNentyou(no)
            Assert.Equal(500000, Num(f, "suukin1"))
            Assert.Equal(500000, Num(f, "suukin2"))
            Assert.True(Num(f, "suuzei1") > 0)
            Assert.Equal(Num(f, "suuzei1"), Num(f, "suuzei2"))
        Finally
            CloseDnentyou()
        End Try
    End Sub

    <Fact>
    Public Sub LeavingABoxRecomputesTheTax()
        Dim f As Form = OpenNentyou(Employee(5000000))
        Try
            Dim before As Long = Num(f, "suukin12")
            Fill(f, "Textex3", "100000")
            Fill(f, "Textex4", "0")
            Assert.Equal(40000, Num(f, "suukin7"))
            Assert.Equal(before + 40000, Num(f, "suukin12"))
            Dim taxable As Long = Num(f, "suukin3") - Num(f, "suukin12")
            Assert.Equal(taxable - taxable Mod 1000, Num(f, "suukin13"))
            Dim tax As Long = Num(f, "suuzei5")
            Assert.True(tax > 0)
            Assert.Equal(Int(tax * 1.021 / 100) * 100, Num(f, "suuzei6"))
            Assert.Equal(Num(f, "suuzei6") - Num(f, "suuzei2"), Num(f, "suuzei9"))
            Dim help As Control = Ctl(f, "Panel4")
            Dim shown As Boolean = help.Visible
            Click(f, "Button2")
            Assert.NotEqual(shown, help.Visible)
        Finally
            CloseDnentyou()
        End Try
    End Sub

    <Fact>
    Public Sub ConfirmSavesItDoneCancelSavesItUndoneBackSavesNothing()
        Dim no As Integer = Employee(5000000)
        AdjustYearEnd(no)
        Dim r As datateigi.TGnentyouteigi = Saved(no)
        Assert.Equal(1, r.nentyouku)
        Assert.Equal(5000000D, r.kyukei)
        Assert.True(r.sasihikinenzei > 0)

        Dim f As Form = OpenNentyou(no)
        Fill(f, "Textex3", "100000")
        Ctl(f, "kakunin3").Focus()
        Click(f, "kakunin3")
        Assert.Equal(0, Saved(no).nentyouku)
        Assert.Equal(100000D, nentyoudata.sin_seiitupansisyutu)
        CloseDnentyou()

        f = OpenNentyou(no)
        Fill(f, "Textex3", "20000")
        Click(f, "Button1")
        Assert.True(f.IsDisposed)
        Assert.True(Application.OpenForms.Cast(Of Form)().Any(Function(x) x.Name = "frmnennamae" AndAlso x.Visible))
        Assert.Equal(100000D, Saved(no).sin_seiitupansisyutu)
        CloseDnentyou()
    End Sub

    <Fact>
    Public Sub SpouseAndDependantsRules()
        Dim f As Form = OpenNentyou(Employee(5000000))
        Try
            ' spouse with no income: 380,000; spouse special deduction by the spouse's income band
            Fill(f, "Textex13", "1")
            Fill(f, "Textex16", "0")
            Assert.Equal(380000, Num(f, "suukin9"))
            Fill(f, "Textex13", "0")
            Fill(f, "Textex15", "1000000")
            Fill(f, "Textex14", "1")
            Fill(f, "Textex16", "0")
            Assert.Equal(360000, Num(f, "suukin9"))
            ' a breakdown above the total raises the total; other dependants are cut to theirs
            Fill(f, "Textex16", "1")
            Fill(f, "Textex17", "2")
            Fill(f, "Textex18", "0")
            Assert.Equal(2, Num(f, "Textex16"))
            Fill(f, "Textex25", "1")
            Fill(f, "Textex26", "3")
            Fill(f, "Textex27", "0")
            Assert.Equal(1, Num(f, "Textex26"))
            ' 2 specified x 630,000 + 2 disabled x 270,000 + 1 other x 380,000
            Assert.Equal(1260000 + 540000 + 380000, Num(f, "suukin10"))
        Finally
            CloseDnentyou()
        End Try
    End Sub
End Class
