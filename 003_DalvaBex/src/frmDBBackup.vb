''' <summary>
''' Copies the open data file into a backup folder under a timestamped name, then deletes the oldest
''' backups in that folder down to a configured count. The constructor flag picks the mode. When it
''' is false, loading hides the form, asks whether to proceed if the default folder is missing,
''' backs up to the default path and closes itself. When it is true, the user chooses a folder and
''' presses OK, which closes the data file around the copy. BackupProcess stores the generated name
''' in a field so the OK handler can report the full path.
''' </summary>
Public Class frmDBBackup
    ''' <summary>
    ''' True for an interactive run; false makes Load perform an unattended backup.
    ''' </summary>
    Dim ManualBackup As Boolean
    Dim BackupFileName As String

    Public Sub New(ByVal MyVisiable As Boolean)
        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        ManualBackup = MyVisiable
    End Sub
    Private Sub frmBackup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        'Set Language String---------------------------------------------
        Me.Text = strLng_Menu(6)

        Label1.Text = strLng_General(57)

        btnOK.Text = strLng_Btn(3)
        btnCancel.Text = strLng_Btn(1)
        '----------------------------------------------------------------
        txtBackUpPath.Text = pf_DBBackupPath


        '如果是排程執行時
        If ManualBackup <> True Then
            ' No window is shown for the scheduled run.
            Me.Visible = False

            If My.Computer.FileSystem.DirectoryExists(txtBackUpPath.Text) <> True Then
                ' Declining disposes the form without making any backup.
                If MsgQuestion("The default Backup folder does not exist." & vbCrLf & "<" & pf_DBBackupPath & ">" & vbCrLf & vbCrLf & "Do you want to create the folder and proceed data backup?") <> True Then
                    Me.Dispose()
                    Exit Sub
                End If
            End If
            BackupProcess(pf_DBBackupPath)
            Me.Close()
            Me.Dispose()

        End If

    End Sub

    Private Sub btnBackupPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackupPath.Click
        Dim MyBrowse As New FolderBrowserDialog
        Dim MyLoad As String
        MyBrowse.Description = strLng_General(57)

        Try
            ' Cancelling the dialog leaves the current path untouched.
            If MyBrowse.ShowDialog() = DialogResult.OK Then
                MyLoad = MyBrowse.SelectedPath
            Else
                Exit Sub
            End If
            txtBackUpPath.Text = MyLoad
        Catch ex As Exception
            MsgError("Can't Load the Folder")
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' The chosen folder must already exist; nothing is copied until the user corrects it.
        If My.Computer.FileSystem.DirectoryExists(txtBackUpPath.Text) <> True Then
            MsgError(strLng_Message(37))
            txtBackUpPath.Focus()
            txtBackUpPath.SelectAll()
            Exit Sub
        End If

        ' The data file is closed for the copy and reopened afterwards, also when the copy or the
        ' pruning fails.
        CloseDataFile()
        Try
            BackupProcess(txtBackUpPath.Text)
            ' BackupFileName was just set inside BackupProcess.
            MsgNotice(strLng_Message(38) & vbCrLf & vbCrLf & txtBackUpPath.Text & "\" & BackupFileName)
        Catch ex As Exception
            MsgError(ex.Message)
        Finally
            OpenDataFile()
        End Try
        Me.Close()
    End Sub

    Private Sub ESC_Key(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Character code 27 is Escape, which behaves like the Cancel button.
        If Asc(e.KeyChar) = 27 Then
            btnCancel_Click(sender, e)
        End If
    End Sub

    Sub BackupProcess(ByVal MyBackupPath As String)
        ' For a data file named Shop.gmd this gives LMBackup_Shop_ followed by the timestamp and
        ' _DBVer3.2.gbk.
        BackupFileName = "LMBackup_" & p_DB_FileName.Replace(".gmd", "") & "_" & Format(Now(), "yyyyMMddhhmmss") & "_DBVer3.2.gbk"

        ' An existing file with the same name is overwritten.
        My.Computer.FileSystem.CopyFile(p_DB_FileFullName, MyBackupPath & "\" & BackupFileName, True)

        '保留設定數值
        Dim ReNewArray As System.IO.FileInfo() = My.Computer.FileSystem.GetDirectoryInfo(MyBackupPath).GetFiles("*.gbk")

        ' Every .gbk file in the folder is counted, not only this data file's backups.
        If ReNewArray.Length > pf_DBBackupNumber Then
            ' The list view acts as a sorting buffer and is cleared so entries from an earlier run
            ' don't mix in.
            RichListView1.Items.Clear()
            Dim myItem As RicherComponents.Controls.RichListViewNS.RLVItem

            For i As Integer = 0 To ReNewArray.Length - 1
                myItem = RichListView1.Items.Add(ReNewArray(i).FullName)
                myItem.SubItems.Add(cMyMethod.Change.DateTimeToDBStr(ReNewArray(i).CreationTime, True))
            Next
            '排序
            RichListView1.Columns(1).SortDirection = RicherComponents.Controls.RLVCommon.GSortDirectionTypes.Ascending
            ' Sorting ascending on the creation-time column puts the rows treated as oldest first.
            RichListView1.Columns(1).Sort(RichListView1)

            ' With a limit of 5 and 7 files, this is 2, so the first two sorted rows are deleted.
            Dim myCount As Integer = ReNewArray.Length - pf_DBBackupNumber

            For i As Integer = 0 To myCount - 1
                ' Column 0 holds the file's full path.
                My.Computer.FileSystem.DeleteFile(RichListView1.Items(i).SubItems(0).Text)
            Next

        End If
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub txtBackUpPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBackUpPath.TextChanged

    End Sub
End Class
