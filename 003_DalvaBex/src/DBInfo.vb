''' <summary>
''' Value type holding a version string, password and hint, three Boolean flags, and FTP connection
''' credentials.
''' </summary>
Public Structure DBInfo
    Dim DBVer As String
    Dim DBPassword As String
    Dim DBPassHint As String
    Dim AskPassword As Boolean
    Dim HidePrivate As Boolean
    Dim EvrJnalPassChk As Boolean
    Dim FTPAdd As String
    Dim FTPID As String
    Dim FTPPass As String
End Structure
