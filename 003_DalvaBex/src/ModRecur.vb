Module ModRecur
    ''' <summary>
    ''' Category kinds kept as LkCatID in LookUpTable. The code passes GE and AT as the RowSelection
    ''' of the day and project lists (cfrmDay, MainForm), so AT is 2, RowSelection.SELECTED: those
    ''' lists select again the row they remember (e.g. the one just edited) after a refresh.
    ''' </summary>
    Public Enum MyType
        GE
        CO
        AT
        NT
        SM
    End Enum
End Module
