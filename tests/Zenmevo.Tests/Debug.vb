Imports Xunit
Public Class DebugTests
    <Fact>
    Public Sub Dump()
        NewWorkFolder()
        RegisterCompany()
        Dim e As Integer = AddEmployee("山田太郎", "ﾔﾏﾀﾞﾀﾛｳ")
        EnterSalary(6, e, 300000)
        EnterBonus(1, e, 600000)
        AdjustYearEnd(e)
        kojindata.shano = e
        FileOpen(8, Fname & "\nentyousei.kyu", OpenMode.Random, , , Len(nentyoudata))
        FileGet(8, nentyoudata, e)
        FileClose(8)
        dummytuki = 1 : datanyusen(19)
        Throw New Exception(String.Join(",", IO.Directory.GetFiles(".").Select(Function(p) IO.Path.GetFileName(p) & ":" & New IO.FileInfo(p).Length)) & String.Format(" e={0} ku={1} kyukei={2} kyuyo={3} shouyo={4} nenzei={5} genkei={6} sasihiki={7} bonus kazei={8} sougaku={9} gensen={10} nyu={11}", e, nentyoudata.nentyouku, nentyoudata.kyukei, nentyoudata.kyuyo, nentyoudata.shouyo, nentyoudata.nenzei, nentyoudata.genkei, nentyoudata.sasihikinenzei, shouyo.kazei, shouyo.sougaku, shouyo.gensen, shouyo.nyukakunin))
    End Sub
End Class
