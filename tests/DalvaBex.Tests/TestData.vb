Imports System.IO
Imports System.Reflection
Imports DalvaBex

''' <summary>
''' Points the program's globals at a fresh data file made from the template, as Sub Main does
''' after frmDBSetting, with its own preference file and the English language strings.
''' </summary>
Friend Module TestData
    Friend ReadOnly OutputDir As String = AppDomain.CurrentDomain.BaseDirectory

    Friend Function NewDataFile() As String
        If Program.dbCon IsNot Nothing Then Program.CloseDataFile()
        Dim folder As String = Path.Combine(Path.GetTempPath(), "dalvabex-tests-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        File.Copy(Path.Combine(OutputDir, Program.TEMPDB_FILENAME), Path.Combine(folder, "Test.gmd"))
        Program.p_PrefFile = Path.Combine(folder, "LMPref.ini")
        Program.p_LngFile = Path.Combine(OutputDir, "language", "English(US).lng")
        GetType(Program).GetMethod("LoadLanguageText", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, Nothing)
        cMyMethod.GetData.GetPreference()
        Program.p_DB_FilePath = folder
        Program.p_DB_FileName = "Test.gmd"
        Program.p_DB_FileFullName = Path.Combine(folder, "Test.gmd")
        Program.OpenDataFile()
        cMyMethod.GetData.GetPreferenceFromDB()
        Return Program.p_DB_FileFullName
    End Function

    ''' <summary>The number of rows a query counts, through the program's own connection.</summary>
    Friend Function Count(ByVal sql As String) As Integer
        Return CInt(New OleDb.OleDbCommand(sql, Program.dbCon).ExecuteScalar())
    End Function
End Module
