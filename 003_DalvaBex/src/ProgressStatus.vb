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
    ''' <summary>
    ''' The same codes under the names the project list's colouring reads.
    ''' </summary>
    Public Enum PrjProgress
        Progress = ProjectStatus.Progress
        WaitFor = ProjectStatus.Waiting
        Reserved = ProjectStatus.Reserved
        Completed = ProjectStatus.Complete
    End Enum
End Module
