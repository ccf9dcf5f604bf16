Imports Dgenzeimenu

Public Module BkisonyuSupport
    ''' <summary>
    ''' Adds an employee through 005's list (frmnamae, 0 and Enter) and entry screen (frmkiso):
    ''' the employee number as code, born S63.04.15 (no care insurance in R7), male, monthly pay,
    ''' tax class 甲, health/pension and employment insurance applied, accounts 832/834.
    ''' Returns the employee number. Needs a registered company (RegisterCompany).
    ''' </summary>
    Public Function AddEmployee(ByVal name As String, ByVal kana As String) As Integer
        Dim k As Form = OpenEmployee(0)
        Dim no As Integer = sentakushano
        Fill(k, "datanyu1", CStr(no))
        Fill(k, "datanyu3", name)
        Fill(k, "datanyu4", kana)
        Fill(k, "datanyu5", "3")
        Fill(k, "datanyu6", "630415")
        Fill(k, "datanyu7", "1")
        Fill(k, "datanyu12", "1")
        Fill(k, "datanyu13", "1")
        Fill(k, "datanyu15", "1")
        Fill(k, "datanyu16", "1")
        Fill(k, "datanyu21", "832")
        Fill(k, "datanyu22", "834")
        Click(k, "Button1")
        CloseBkisonyu()
        Return no
    End Function

    ''' <summary>005's list (frmnamae), the number typed and Enter: the entry screen (frmkiso) it opens (0: a new employee).</summary>
    Public Function OpenEmployee(ByVal no As Integer) As Form
        Dim f As New Bkisonyu.frmnamae()
        f.Show()
        Application.DoEvents()
        Fill(f, "suutinyu", CStr(no))
        PressKey(f, "suutinyu", Keys.Enter)
        Return Application.OpenForms("frmkiso")
    End Function

    ''' <summary>On 005's entry screen, gives employee no a hire date and, unless leaving is "", a leave date: the era code (5 令和) and YYMMDD.</summary>
    Public Sub EnterHireAndLeave(ByVal no As Integer, ByVal era As String, ByVal hired As String, Optional ByVal leaving As String = "")
        Dim k As Form = OpenEmployee(no)
        Fill(k, "datanyu17", era)
        Fill(k, "datanyu18", hired)
        If leaving <> "" Then
            Fill(k, "datanyu19", era)
            Fill(k, "datanyu20", leaving)
        End If
        Click(k, "Button1")
        CloseBkisonyu()
    End Sub

    ''' <summary>Closes the screens of 005 still open (the list is hidden, not closed, by the program).</summary>
    Public Sub CloseBkisonyu()
        For Each fm As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.GetType().Assembly Is GetType(Bkisonyu.frmnamae).Assembly).ToList()
            fm.Dispose()
        Next
    End Sub
End Module
