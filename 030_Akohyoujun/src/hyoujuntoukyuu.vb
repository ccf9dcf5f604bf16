''' <summary>
''' The grade tables of the standard monthly remuneration (標準報酬月額): health insurance grades 1 to 50
''' (from April 2016) and pension grades 1 to 32 (from September 2020). A row holds the grade, its
''' standard amount and the pay band ijyou &lt;= pay &lt; miman it covers; the top grade has no upper bound.
''' </summary>
Public Module hyoujuntoukyuu
    Public Structure TGtoukyuu
        Dim toukyuu As Integer      '等級
        Dim hyoujun As Long         '標準報酬月額
        Dim ijyou As Long           '報酬月額　以上
        Dim miman As Long           '報酬月額　未満
    End Structure
    Public kenkoudata(50) As TGtoukyuu      '健康保険　1～50等級
    Public kouseidata(32) As TGtoukyuu      '厚生年金　1～32等級

    '健康保険の等級表（標準報酬月額と報酬月額の下限）
    Private ReadOnly kenkouhyoujun() As Long = {58000, 68000, 78000, 88000, 98000, 104000, 110000, 118000, 126000, 134000,
        142000, 150000, 160000, 170000, 180000, 190000, 200000, 220000, 240000, 260000,
        280000, 300000, 320000, 340000, 360000, 380000, 410000, 440000, 470000, 500000,
        530000, 560000, 590000, 620000, 650000, 680000, 710000, 750000, 790000, 830000,
        880000, 930000, 980000, 1030000, 1090000, 1150000, 1210000, 1270000, 1330000, 1390000}
    Private ReadOnly kenkouijyou() As Long = {0, 63000, 73000, 83000, 93000, 101000, 107000, 114000, 122000, 130000,
        138000, 146000, 155000, 165000, 175000, 185000, 195000, 210000, 230000, 250000,
        270000, 290000, 310000, 330000, 350000, 370000, 395000, 425000, 455000, 485000,
        515000, 545000, 575000, 605000, 635000, 665000, 695000, 730000, 770000, 810000,
        855000, 905000, 955000, 1005000, 1055000, 1115000, 1175000, 1235000, 1295000, 1355000}
    '厚生年金の等級は健康保険の4等級から35等級と同じ額（1等級は下限なし、32等級は上限なし）
    Private Const kouseisa As Integer = 3

    ''' <summary>Fills kenkoudata(1 to 50) from the health insurance grade table.</summary>
    Public Sub kenkeisan()
        For i As Integer = 1 To 50
            kenkoudata(i).toukyuu = i
            kenkoudata(i).hyoujun = kenkouhyoujun(i - 1)
            kenkoudata(i).ijyou = kenkouijyou(i - 1)
            kenkoudata(i).miman = If(i = 50, Long.MaxValue, kenkouijyou(i))
        Next
    End Sub

    ''' <summary>Fills kouseidata(1 to 32) from the pension grade table.</summary>
    Public Sub koukeisan()
        For i As Integer = 1 To 32
            kouseidata(i).toukyuu = i
            kouseidata(i).hyoujun = kenkouhyoujun(i - 1 + kouseisa)
            kouseidata(i).ijyou = If(i = 1, 0, kenkouijyou(i - 1 + kouseisa))
            kouseidata(i).miman = If(i = 32, Long.MaxValue, kenkouijyou(i + kouseisa))
        Next
    End Sub
End Module
