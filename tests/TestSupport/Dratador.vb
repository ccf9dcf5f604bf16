Imports Dgenzeimenu

Public Module DratadorSupport
    ''' <summary>
    ''' Registers the company 株式会社テスト商事 through 021's frmkaisha in the current working folder:
    ''' employment insurance applies (Ａ欄), social insurance from the same month's pay. Afterwards
    ''' databasho.txt points at its folder C:\Ginkyuyo\7kyuyo\テスト商 and Fname is set.
    ''' </summary>
    Public Sub RegisterCompany()
        Dim f As New Dratador.frmkaisha()
        f.Show()
        Application.DoEvents()
        Fill(f, "Textex1", "1")
        Fill(f, "Textmoji1", "株式会社テスト商事")
        Fill(f, "Textex8", "100")
        Fill(f, "Textex9", "0001")
        Fill(f, "Textmoji3", "東京都千代田区1-1")
        Fill(f, "Textmoji5", "03-1234-5678")
        Fill(f, "Textex2", "1")
        Fill(f, "Textex3", "1")
        Fill(f, "Textex4", "1")
        Fill(f, "Textex5", "12345678")
        Fill(f, "Textmoji2", "麹町")
        Fill(f, "Textex7", "01101")
        Click(f, "Button1")
        nyusen.datanyusen(0)
    End Sub
End Module
