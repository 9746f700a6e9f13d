' Reads and writes single values in an INI file through the Windows ANSI profile-string API. When
' IniFile is empty, both routines use a file beside the running assembly with the same base name,
' so values saved without a path are read back without one. Write failures are shown to the user
' in a message box and are not returned. Read exceptions come back as the literal text "Error".
Imports System.Runtime.InteropServices


Module modINIFile

    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As System.Text.StringBuilder, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    Public Sub PutIniFileString(ByVal Section As String, ByVal Key As String, ByVal Value As String, Optional ByVal IniFile As String = "")
        Try
            Dim FileName As String
            If Len(IniFile) = 0 Then
                FileName = System.Reflection.Assembly.GetExecutingAssembly.Location()
                ' Swaps the extension for ".ini", e.g. "C:\App\DalvaBex.exe" becomes
                ' "C:\App\DalvaBex.ini".
                FileName = Microsoft.VisualBasic.Left(FileName, Len(FileName) - Len(IO.Path.GetExtension(FileName))) & ".ini"
            Else
                FileName = IniFile
            End If
            ' The API returns zero on failure, for example when the folder cannot be written, and
            ' the caller gets no signal beyond the message box.
            If WritePrivateProfileString(Section, Key, Value, FileName) = 0 Then
                MsgBox("INI File Saving Error!")
            End If
        Catch ex As Exception
            MsgBox("INI File Saving Error!")
        End Try
    End Sub

    Public Function GetIniFileString(ByVal Section As String, ByVal Key As String, Optional ByVal DefaultValue As String = "", Optional ByVal IniFile As String = "") As String
        Dim strValue As New System.Text.StringBuilder(4096)
        Dim lValue As Integer
        Dim FileName As String
        Try
            If Len(IniFile) = 0 Then
                FileName = System.Reflection.Assembly.GetExecutingAssembly.Location()
                FileName = Microsoft.VisualBasic.Left(FileName, Len(FileName) - Len(IO.Path.GetExtension(FileName))) & ".ini"
            Else
                FileName = IniFile
            End If
            ' The API fills strValue with the stored value, or with DefaultValue when the section
            ' or key is absent; anything longer than the 4096-character buffer is cut short.
            lValue = GetPrivateProfileString(Section, Key, DefaultValue, strValue, 4096, FileName)
            GetIniFileString = strValue.ToString
        Catch ex As Exception
            GetIniFileString = "Error"
        End Try
    End Function

End Module
