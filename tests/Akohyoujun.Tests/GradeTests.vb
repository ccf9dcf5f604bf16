Imports Xunit

''' <summary>030 Akohyoujun: the new and old grades hyoujunkeisan takes from the health and pension grade tables.</summary>
Public Class GradeTests
    ''' <summary>
    ''' Grade puts the average monthly pay into sikyuu5 and one previous standard amount into both
    ''' the health and pension fields, runs hyoujunkeisan, and returns the same record with the
    ''' grades it wrote back.
    ''' </summary>
    Private Function Grade(ByVal average As Long, ByVal before As Long) As Akohyoujun.frmkohokenprn.TGkurikubun
        Dim p As New Akohyoujun.frmkohokenprn()
        p.dummykurikubun.sikyuu5 = average
        p.dummykurikubun.maehyoujunkenpo = before
        p.dummykurikubun.maehyoujunkousei = before
        ' kyuyo is used without an instance, so these kenpo and kousei values are set on shared
        ' state that stays after this call.
        kyuyo.kenpo = 1
        kyuyo.kousei = 1
        p.hyoujunkeisan()
        Return p.dummykurikubun
    End Function

    <Fact>
    Public Sub AverageFallsInItsBand()
        ' For example, an average of 305,000 gives health grade 22 and pension grade 19, both with
        ' a standard of 300,000, while the previous 280,000 maps to grades 21 and 18.
        Dim d = Grade(305000, 280000)
        Assert.Equal({22, 300000, 19, 300000}, {d.toukyukenpo, CInt(d.hyoujunkenpo), d.toukyukousei, CInt(d.hyoujunkousei)})
        Assert.Equal({21, 18}, {d.maetoukyukenpo, d.maetoukyukousei})
        ' A band's lower bound belongs to it: 290,000 is grade 22, not 21.
        d = Grade(290000, 0)
        Assert.Equal({22, 19}, {d.toukyukenpo, d.toukyukousei})
    End Sub

    <Fact>
    Public Sub PensionStartsAtHealthGradeFourAndBothTablesCapAtTheTop()
        Dim d = Grade(85000, 0)
        Assert.Equal({4, 88000, 1, 88000}, {d.toukyukenpo, CInt(d.hyoujunkenpo), d.toukyukousei, CInt(d.hyoujunkousei)})
        ' Above the top band both tables cap: health at grade 50 (1,390,000) and pension at grade
        ' 32 (650,000). At 640,000 the health table is still at grade 35 while pension has already
        ' reached its cap.
        d = Grade(1400000, 1390000)
        Assert.Equal({50, 1390000, 32, 650000}, {d.toukyukenpo, CInt(d.hyoujunkenpo), d.toukyukousei, CInt(d.hyoujunkousei)})
        Assert.Equal({50, 32}, {d.maetoukyukenpo, d.maetoukyukousei})
        d = Grade(640000, 0)
        Assert.Equal({35, 650000, 32, 650000}, {d.toukyukenpo, CInt(d.hyoujunkenpo), d.toukyukousei, CInt(d.hyoujunkousei)})
    End Sub
End Class
