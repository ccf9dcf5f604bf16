''' <summary>
''' Holds shared module-level state: an array of per-person records and one datateigi.TGzenshoku
''' total record.
''' </summary>
Module prngenbo

    Structure TGhyouji
        Dim nyukakunin As Integer
        Dim shacode As Integer
        Dim shabumon As Integer

        ''' <summary>
        ''' VBFixedString fixes the length only for VB file I/O such as FilePut and FileGet.
        ''' </summary>
        <VBFixedString(20)> Dim shanamae As String

        <VBFixedString(2)> Dim shikyutuki As String
        <VBFixedString(2)> Dim shikyuhi As String

        Dim kazei As Decimal ''課税額
        Dim shakei As Decimal ''社会保険等
        Dim genkazei As Decimal ''源泉課税額
        Dim huyou As Integer ''扶養人数
        Dim gensen As Decimal ''源泉
        Dim gensenritu As Integer ''源泉率  //0:甲欄　0以外:乙欄
     
    End Structure

    ''' <summary>
    ''' Upper bound 18 gives 19 records, indexes 0 to 18.
    ''' </summary>
    Public hyoujidata(18) As TGhyouji

    Public goukeizenshokudata As datateigi.TGzenshoku

End Module
