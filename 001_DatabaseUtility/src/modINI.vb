''' <summary>
''' Reads and writes INI file entries through the Windows profile API. Both helpers resolve the file
''' the same way: the given path, or, when none is given, the executable's path with its extension
''' replaced by ".ini". Errors are handled in place: writes show a message box and reads return
''' "Error", so neither helper throws to its caller.
''' </summary>
Module modINI
    ''' <summary>
    ''' The ANSI ("A") entry points are declared, so strings are converted to the system code page
    ''' on the way in and out.
    ''' </summary>
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    Public Sub PutIniFileString(ByVal Section As String, ByVal Key As String, ByVal Value As String, Optional ByVal IniFile As String = "")
        Try
            Dim FileName As String
            If Len(IniFile) = 0 Then
                FileName = System.Reflection.Assembly.GetExecutingAssembly.Location
                FileName = Microsoft.VisualBasic.Left(FileName, Len(FileName) - Len(System.IO.Path.GetExtension(FileName))) + ".ini"
            Else
                FileName = IniFile
            End If
            ' The API returns zero on failure; that case and any exception both show the same
            ' message.
            If WritePrivateProfileString(Section, Key, Value, FileName) = 0 Then
                MsgBox("INI File Saving Error!")
            End If
        Catch ex As Exception
            MsgBox("INI File Saving Error!")
        End Try

    End Sub

    Public Function GetIniFileString(ByVal Section As String, ByVal Key As String, Optional ByVal DefaultValue As String = "", Optional ByVal IniFile As String = "") As String
        ' Values longer than the 4096-character buffer are cut off. A missing key yields
        ' DefaultValue, and the character count the API returns is not used.
        Dim MySB As New System.Text.StringBuilder(4096)
        Try
            Dim FileName As String
            Dim i As Integer
            If Len(IniFile) = 0 Then
                FileName = System.Reflection.Assembly.GetExecutingAssembly.Location
                FileName = Microsoft.VisualBasic.Left(FileName, Len(FileName) - Len(System.IO.Path.GetExtension(FileName))) + ".ini"
            Else
                FileName = IniFile
            End If
            i = GetPrivateProfileString(Section, Key, DefaultValue, MySB, 4096, FileName)
            GetIniFileString = MySB.ToString
        Catch ex As Exception
            GetIniFileString = "Error"
        End Try
    End Function

End Module
