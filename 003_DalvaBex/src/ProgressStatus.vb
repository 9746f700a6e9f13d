Module ProgressStatus
    ''' <summary>
    ''' Project status codes as ProjectTable keeps them and the project list's column 9 shows them.
    ''' </summary>
    Public Enum ProjectStatus
        Progress = 1
        Waiting = 2
        Reserved = 3
        Complete = 4
    End Enum
End Module
