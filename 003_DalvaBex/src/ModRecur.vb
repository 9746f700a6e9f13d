Module ModRecur
    ''' <summary>
    ''' Category kinds kept as LkCatID in LookUpTable, in the order GetAllCatString lists them.
    ''' </summary>
    Public Enum MyType
        GE
        CO
        NT
        SM
        AT
    End Enum
End Module
