''' <summary>
''' Holds program-wide shared state in public module fields: one goukeizenshokudata record and a
''' fixed array of TGhyouji records that any code can read or overwrite.
''' </summary>
Public Module prngenbo
    Public goukeizenshokudata As datateigi.TGzenshoku
    ''' <summary>
    ''' An upper bound of 18 gives 19 elements, indices 0 through 18.
    ''' </summary>
    Public hyoujidata(18) As TGhyouji


    Structure TGhyouji
        Public nyukakunin As Integer
        Public shacode As Integer
        Public shabumon As Integer
        ''' <summary>
        ''' VBFixedString sets the length used by VB file I/O such as FilePut, but the string is not
        ''' padded or truncated in memory.
        ''' </summary>
        <VBFixedString(20)> Public shanamae As String
        <VBFixedString(2)> Public shikyutuki As String
        <VBFixedString(2)> Public shikyuhi As String
        Public kazei As Decimal
        Public shakei As Decimal
        Public genkazei As Decimal
        Public huyou As Integer
        Public gensen As Decimal
        Public gensenritu As Integer

    End Structure


End Module
