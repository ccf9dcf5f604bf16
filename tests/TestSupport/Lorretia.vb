Imports Dgenzeimenu

Public Module LorretiaSupport
    ''' <summary>
    ''' Enters and saves a bonus through 019's forms: bonus 1-4 paid on 令和7年6月30日, the employee
    ''' (by employee number) picked from the list, base amount = amount at rate 1, はい on the
    ''' bonus slip screen. shouyo.k{bonus} then holds the employee's computed record. payDate, when
    ''' given, is the pay date entered instead (its Reiwa year, month and day).
    ''' </summary>
    Public Sub EnterBonus(ByVal bonus As Integer, ByVal employee As Integer, ByVal amount As Long, Optional ByVal payDate As Date = #6/30/2025#)
        Dim start As New Lorretia.frmshomidasi()
        start.Show()
        Application.DoEvents()
        Fill(start, "meisentaku", CStr(bonus))
        Fill(start, "datanyu1", CStr(payDate.Year - 2018))
        Fill(start, "datanyu2", CStr(payDate.Month))
        Fill(start, "datanyu3", CStr(payDate.Day))
        Ctl(start, "xCmdBtn1").Focus()
        Click(start, "xCmdBtn1")
        Dim list As Form = OpenLorretiaForm("frmnamae")
        Dim pos As Integer = Array.FindIndex(datateigi.namae, Function(n) n.shano = employee)
        Fill(list, "suutinyu", CStr(pos))
        PressKey(list, "suutinyu", Keys.Enter)
        Dim kihon As Form = OpenLorretiaForm("frmshokihon")
        Fill(kihon, "suutinyu0", CStr(amount))
        Fill(kihon, "suutinyu1", "1")
        Ctl(kihon, "suutinyu2").Focus()
        Application.DoEvents()
        Click(kihon, "Button1")
        Click(OpenLorretiaForm("frmshomei"), "Button1")
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Assembly Is start.GetType().Assembly).ToList()
            f.Close()
            f.Dispose()
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>The open, visible 019 form of that name.</summary>
    Public Function OpenLorretiaForm(ByVal name As String) As Form
        Application.DoEvents()
        Return Application.OpenForms.Cast(Of Form)().Last(Function(f) f.Name = name AndAlso f.Visible AndAlso f.GetType().Assembly Is GetType(Lorretia.frmshomidasi).Assembly)
    End Function
End Module
