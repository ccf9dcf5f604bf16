''' <summary>
''' Adds kazei, shakei and gensen into the shared dummykyuyo from twelve monthly kyuyo records, four
''' shouyo records and one zenshokudata record, each loaded by Nyusen.Datanyusen after dummytuki is
''' set; Okikae zeroes those totals.
''' </summary>
Module Prngensen
    <VBFixedString(6)> Public taitukihi As String
    Public insatuflag As Integer
    Public printashurui As Integer
    Public zeimuflag As Integer
    Public tekiyougyou As Integer
    Public bikougyou As Integer
    Public fuyougyou As Integer
    Public nensyoufuyougyou As Integer
    Public Sub Genhyounyusen()
        Dim tukikyuuyo As Integer
        Dim tukisyouyo As Integer
        Dim syouyokai As Integer

        ' The totals are reset first, so repeated calls start from zero.
        dummykyuyo.kazei = 0
        dummykyuyo.shakei = 0
        dummykyuyo.gensen = 0

        For tukikyuuyo = 1 To 12
            dummytuki = tukikyuuyo
            Nyusen.Datanyusen(9)
            ' Only records with nyukakunin = 1 are added.
            If (kyuyo.nyukakunin = 1) Then
                dummykyuyo.kazei += kyuyo.kazei
                dummykyuyo.shakei += kyuyo.shakei
                dummykyuyo.gensen += kyuyo.gensen
            End If
        Next

        tukisyouyo = 1
        ' syouyokai only counts four passes, while tukisyouyo gives dummytuki the values 1 to 4.
        For syouyokai = 14 To 17
            dummytuki = tukisyouyo
            Nyusen.Datanyusen(19)
            If (shouyo.nyukakunin = 1) Then
                ' For shouyo, sougaku rather than kazei feeds the kazei total.
                dummykyuyo.kazei += shouyo.sougaku
                dummykyuyo.shakei += shouyo.shakei
                dummykyuyo.gensen += shouyo.gensen
            End If
            tukisyouyo += 1
        Next

        ' This call runs with dummytuki still at 4, the last value the bonus loop set.
        Nyusen.Datanyusen(31)
        If (zenshokudata.nyukakunin = 1) Then
            dummykyuyo.kazei += zenshokudata.kazei
            dummykyuyo.shakei += zenshokudata.shakei
            dummykyuyo.gensen += zenshokudata.gensen
        End If

    End Sub

    Public Sub Okikae()
        dummykyuyo.kazei = 0
        dummykyuyo.shakei = 0
        dummykyuyo.gensen = 0
    End Sub

End Module
