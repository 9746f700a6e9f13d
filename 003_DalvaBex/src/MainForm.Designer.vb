<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm))
        Me.sTab = New Boot.UI.SimpleTabControl
        Me.imgMainTab = New System.Windows.Forms.ImageList(Me.components)
        Me.stDay = New Boot.UI.SimpleTabPage
        Me.stWeek = New Boot.UI.SimpleTabPage
        Me.stMonth = New Boot.UI.SimpleTabPage
        Me.stProject = New Boot.UI.SimpleTabPage
        Me.stAction = New Boot.UI.SimpleTabPage
        Me.stContact = New Boot.UI.SimpleTabPage
        Me.stJournal = New Boot.UI.SimpleTabPage
        Me.stHabit = New Boot.UI.SimpleTabPage
        Me.stNote = New Boot.UI.SimpleTabPage
        Me.stInbox = New Boot.UI.SimpleTabPage
        Me.stSMaybe = New Boot.UI.SimpleTabPage
        Me.stSearch = New Boot.UI.SimpleTabPage
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.tsMenu = New System.Windows.Forms.ToolStrip
        Me.NewItem_ToolStripButton = New System.Windows.Forms.ToolStripSplitButton
        Me.InboxItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.NextActionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProjectToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContactToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.CalendarMemoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MemoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.SomedayMaybeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Backup_ToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.Restore_ToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.DBInfo_ToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.SDay_ToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.Cat_ToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.Template_ToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.Pref_ToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.Private_ToolStripButton = New System.Windows.Forms.ToolStripSplitButton
        Me.ShowPrivateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HidePrivateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.Search_ToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.AboutDalvaBexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar
        Me.ToolStripStatusLabel_Date = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel_Time = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.Help_MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MonthViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NextActionListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WeekViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProjectListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.ContactListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DayViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JournalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.View_MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HabitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RefeerenceNoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InboxListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SomedayMaybeListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.ShowPrivateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HidePrivateToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.File_MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewDBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BlankDBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResetDBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.DBInfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BackupDBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RestoreDBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ContactImportExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CSVFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.Manage_MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AnniversaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CategoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TemplateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Tools_MenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FindToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.InstallToUSBDriveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.LanguageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cmsNotify = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsNotify_ShowLM = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsNotify_ExitLM = New System.Windows.Forms.ToolStripMenuItem
        Me.TimerAlarm = New System.Windows.Forms.Timer(Me.components)
        Me.cmsAction = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsAction_NewAction = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsAction_NewCMemo = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsAction_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsAction_Delete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsAction_GotoProject = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsAction_Change2TodayDue = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsProject = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsProject_New = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsProject_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsProject_Delete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsProject_Progress = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsProject_Waiting = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsProject_Reserved = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsProject_Completed = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsProject_SetColor = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsProject_SetColor_UserColor = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsProject_SetColor_DefaultColor = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsProject_CreateCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsSimple = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsSimple_New = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsSimple_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsSimple_Delete = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsProcess = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsProcess_New = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsProcess_Edit = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsProcess_Delete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsProcess_Prcs = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsProcess_Prcs_Planning = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsProcess_Prcs_Action = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsProcess_Prcs_Action_DoNow = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsProcess_Prcs_Action_Defer = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsProcess_Prcs_Action_Delegate = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsProcess_Prcs_Ref = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsProcess_Prcs_Ref_Note = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsProcess_Prcs_Ref_CMemo = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsProcess_Prcs_Incubate = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator
        Me.cmsProcess_Prcs_Trash = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.sTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsMenu.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.cmsNotify.SuspendLayout()
        Me.cmsAction.SuspendLayout()
        Me.cmsProject.SuspendLayout()
        Me.cmsSimple.SuspendLayout()
        Me.cmsProcess.SuspendLayout()
        Me.SuspendLayout()
        '
        'sTab
        '
        Me.sTab.AnimationMode = Boot.UI.AnimationMode.Fade
        Me.sTab.BackColor = System.Drawing.Color.Transparent
        Me.sTab.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.sTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sTab.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.sTab.ImageList = Me.imgMainTab
        Me.sTab.Location = New System.Drawing.Point(0, 49)
        Me.sTab.Name = "sTab"
        Me.sTab.SelectedIndex = 0
        Me.sTab.SelectedTabColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.sTab.SelectedTabFont = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.sTab.ShowTabsArea = True
        Me.sTab.Size = New System.Drawing.Size(1016, 463)
        Me.sTab.TabColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.sTab.TabGradientColor = System.Drawing.Color.Black
        Me.sTab.TabHeight = 20
        Me.sTab.TabIndex = 24
        Me.sTab.Tabs.AddRange(New Boot.UI.SimpleTabPage() {Me.stDay, Me.stWeek, Me.stMonth, Me.stProject, Me.stAction, Me.stContact, Me.stJournal, Me.stHabit, Me.stNote, Me.stInbox, Me.stSMaybe, Me.stSearch})
        Me.sTab.TabsBackColor = System.Drawing.Color.FromArgb(CType(CType(175, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.sTab.Text = "stTab"
        Me.sTab.UpperSpace = 6
        '
        'imgMainTab
        '
        Me.imgMainTab.ImageStream = CType(resources.GetObject("imgMainTab.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgMainTab.TransparentColor = System.Drawing.Color.Transparent
        Me.imgMainTab.Images.SetKeyName(0, "calday")
        Me.imgMainTab.Images.SetKeyName(1, "calweek")
        Me.imgMainTab.Images.SetKeyName(2, "calMonth")
        Me.imgMainTab.Images.SetKeyName(3, "Project")
        Me.imgMainTab.Images.SetKeyName(4, "Action")
        Me.imgMainTab.Images.SetKeyName(5, "contact")
        Me.imgMainTab.Images.SetKeyName(6, "Journal")
        Me.imgMainTab.Images.SetKeyName(7, "ChkList")
        Me.imgMainTab.Images.SetKeyName(8, "RefNote")
        Me.imgMainTab.Images.SetKeyName(9, "Inbox")
        Me.imgMainTab.Images.SetKeyName(10, "SMaybe")
        Me.imgMainTab.Images.SetKeyName(11, "find16")
        Me.imgMainTab.Images.SetKeyName(12, "calday")
        '
        'stDay
        '
        Me.stDay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stDay.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.stDay.ImageIndex = 0
        Me.stDay.Location = New System.Drawing.Point(0, 0)
        Me.stDay.Name = "stDay"
        Me.stDay.Size = New System.Drawing.Size(1014, 435)
        Me.stDay.TabIndex = 11
        Me.stDay.Text = "Day"
        '
        'stWeek
        '
        Me.stWeek.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stWeek.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.stWeek.ImageIndex = 1
        Me.stWeek.Location = New System.Drawing.Point(0, 0)
        Me.stWeek.Name = "stWeek"
        Me.stWeek.Size = New System.Drawing.Size(42535, 26643)
        Me.stWeek.TabIndex = 12
        Me.stWeek.Text = "Week"
        '
        'stMonth
        '
        Me.stMonth.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stMonth.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.stMonth.ImageIndex = 2
        Me.stMonth.Location = New System.Drawing.Point(0, 0)
        Me.stMonth.Name = "stMonth"
        Me.stMonth.Size = New System.Drawing.Size(42535, 36786)
        Me.stMonth.TabIndex = 14
        Me.stMonth.Text = "Month"
        '
        'stProject
        '
        Me.stProject.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stProject.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.stProject.ImageIndex = 3
        Me.stProject.Location = New System.Drawing.Point(0, 0)
        Me.stProject.Name = "stProject"
        Me.stProject.Size = New System.Drawing.Size(42535, 36786)
        Me.stProject.TabIndex = 16
        Me.stProject.Text = "Project"
        '
        'stAction
        '
        Me.stAction.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stAction.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.stAction.ImageIndex = 4
        Me.stAction.Location = New System.Drawing.Point(0, 0)
        Me.stAction.Name = "stAction"
        Me.stAction.Size = New System.Drawing.Size(42535, 36786)
        Me.stAction.TabIndex = 15
        Me.stAction.Text = "Next Action"
        '
        'stContact
        '
        Me.stContact.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stContact.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.stContact.ImageIndex = 5
        Me.stContact.Location = New System.Drawing.Point(0, 0)
        Me.stContact.Name = "stContact"
        Me.stContact.Size = New System.Drawing.Size(42535, 36786)
        Me.stContact.TabIndex = 17
        Me.stContact.Text = "Contact"
        '
        'stJournal
        '
        Me.stJournal.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stJournal.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.stJournal.ImageIndex = 6
        Me.stJournal.Location = New System.Drawing.Point(0, 0)
        Me.stJournal.Name = "stJournal"
        Me.stJournal.Size = New System.Drawing.Size(42535, 36786)
        Me.stJournal.TabIndex = 18
        Me.stJournal.Text = "Journal"
        '
        'stHabit
        '
        Me.stHabit.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stHabit.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.stHabit.ImageIndex = 7
        Me.stHabit.Location = New System.Drawing.Point(0, 0)
        Me.stHabit.Name = "stHabit"
        Me.stHabit.Size = New System.Drawing.Size(42535, 36786)
        Me.stHabit.TabIndex = 20
        Me.stHabit.Text = "Habit"
        '
        'stNote
        '
        Me.stNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.stNote.ImageIndex = 8
        Me.stNote.Location = New System.Drawing.Point(0, 0)
        Me.stNote.Name = "stNote"
        Me.stNote.Size = New System.Drawing.Size(42535, 36786)
        Me.stNote.TabIndex = 21
        Me.stNote.Text = "Ref.Note"
        '
        'stInbox
        '
        Me.stInbox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stInbox.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.stInbox.ImageIndex = 9
        Me.stInbox.Location = New System.Drawing.Point(0, 0)
        Me.stInbox.Name = "stInbox"
        Me.stInbox.Size = New System.Drawing.Size(42535, 36786)
        Me.stInbox.TabIndex = 23
        Me.stInbox.Text = "Inbox"
        '
        'stSMaybe
        '
        Me.stSMaybe.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stSMaybe.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.stSMaybe.ImageIndex = 10
        Me.stSMaybe.Location = New System.Drawing.Point(0, 0)
        Me.stSMaybe.Name = "stSMaybe"
        Me.stSMaybe.Size = New System.Drawing.Size(42535, 36786)
        Me.stSMaybe.TabIndex = 25
        Me.stSMaybe.Text = "Someday/Maybe"
        '
        'stSearch
        '
        Me.stSearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.stSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(173, Byte), Integer), CType(CType(203, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.stSearch.ImageIndex = 11
        Me.stSearch.Location = New System.Drawing.Point(0, 0)
        Me.stSearch.Name = "stSearch"
        Me.stSearch.Size = New System.Drawing.Size(42535, 26306)
        Me.stSearch.TabIndex = 26
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 25)
        '
        'tsMenu
        '
        Me.tsMenu.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewItem_ToolStripButton, Me.ToolStripSeparator11, Me.Backup_ToolStripButton, Me.Restore_ToolStripButton, Me.DBInfo_ToolStripButton, Me.ToolStripSeparator12, Me.SDay_ToolStripButton, Me.Cat_ToolStripButton, Me.Template_ToolStripButton, Me.Pref_ToolStripButton, Me.ToolStripSeparator13, Me.Private_ToolStripButton, Me.ToolStripSeparator14, Me.Search_ToolStripButton})
        Me.tsMenu.Location = New System.Drawing.Point(0, 24)
        Me.tsMenu.Name = "tsMenu"
        Me.tsMenu.Size = New System.Drawing.Size(1016, 25)
        Me.tsMenu.TabIndex = 19
        Me.tsMenu.Text = "ToolStrip1"
        '
        'NewItem_ToolStripButton
        '
        Me.NewItem_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewItem_ToolStripButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InboxItemToolStripMenuItem, Me.ToolStripSeparator8, Me.NextActionToolStripMenuItem, Me.ProjectToolStripMenuItem, Me.ContactToolStripMenuItem, Me.ToolStripSeparator9, Me.CalendarMemoToolStripMenuItem, Me.MemoToolStripMenuItem, Me.ToolStripSeparator10, Me.SomedayMaybeToolStripMenuItem})
        Me.NewItem_ToolStripButton.Image = My.Resources.Resources.NewItem
        Me.NewItem_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.NewItem_ToolStripButton.Name = "NewItem_ToolStripButton"
        Me.NewItem_ToolStripButton.Size = New System.Drawing.Size(32, 22)
        Me.NewItem_ToolStripButton.Text = "New"
        '
        'InboxItemToolStripMenuItem
        '
        Me.InboxItemToolStripMenuItem.Image = My.Resources.Resources.Inbox
        Me.InboxItemToolStripMenuItem.Name = "InboxItemToolStripMenuItem"
        Me.InboxItemToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.InboxItemToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.InboxItemToolStripMenuItem.Text = "Inbox Item"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(220, 6)
        '
        'NextActionToolStripMenuItem
        '
        Me.NextActionToolStripMenuItem.Image = My.Resources.Resources.Action
        Me.NextActionToolStripMenuItem.Name = "NextActionToolStripMenuItem"
        Me.NextActionToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.NextActionToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.NextActionToolStripMenuItem.Text = "Next Action"
        '
        'ProjectToolStripMenuItem
        '
        Me.ProjectToolStripMenuItem.Image = My.Resources.Resources.Project
        Me.ProjectToolStripMenuItem.Name = "ProjectToolStripMenuItem"
        Me.ProjectToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ProjectToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.ProjectToolStripMenuItem.Text = "Project"
        '
        'ContactToolStripMenuItem
        '
        Me.ContactToolStripMenuItem.Image = My.Resources.Resources.Contact
        Me.ContactToolStripMenuItem.Name = "ContactToolStripMenuItem"
        Me.ContactToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.ContactToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.ContactToolStripMenuItem.Text = "Contact"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(220, 6)
        '
        'CalendarMemoToolStripMenuItem
        '
        Me.CalendarMemoToolStripMenuItem.Image = My.Resources.Resources.CalMemo
        Me.CalendarMemoToolStripMenuItem.Name = "CalendarMemoToolStripMenuItem"
        Me.CalendarMemoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.CalendarMemoToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.CalendarMemoToolStripMenuItem.Text = "Memo on Calendar"
        '
        'MemoToolStripMenuItem
        '
        Me.MemoToolStripMenuItem.Image = My.Resources.Resources.RefNote
        Me.MemoToolStripMenuItem.Name = "MemoToolStripMenuItem"
        Me.MemoToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.MemoToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.MemoToolStripMenuItem.Text = "Reference Note"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(220, 6)
        '
        'SomedayMaybeToolStripMenuItem
        '
        Me.SomedayMaybeToolStripMenuItem.Image = My.Resources.Resources.SM
        Me.SomedayMaybeToolStripMenuItem.Name = "SomedayMaybeToolStripMenuItem"
        Me.SomedayMaybeToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SomedayMaybeToolStripMenuItem.Size = New System.Drawing.Size(223, 22)
        Me.SomedayMaybeToolStripMenuItem.Text = "Someday/Maybe"
        '
        'Backup_ToolStripButton
        '
        Me.Backup_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Backup_ToolStripButton.Image = My.Resources.Resources.DBBackup
        Me.Backup_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Backup_ToolStripButton.Name = "Backup_ToolStripButton"
        Me.Backup_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Backup_ToolStripButton.Text = "Backup_ToolStripButton"
        '
        'Restore_ToolStripButton
        '
        Me.Restore_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Restore_ToolStripButton.Image = My.Resources.Resources.DBRestore
        Me.Restore_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Restore_ToolStripButton.Name = "Restore_ToolStripButton"
        Me.Restore_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Restore_ToolStripButton.Text = "Restore_ToolStripButton"
        '
        'DBInfo_ToolStripButton
        '
        Me.DBInfo_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.DBInfo_ToolStripButton.Image = My.Resources.Resources.DBInfo
        Me.DBInfo_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.DBInfo_ToolStripButton.Name = "DBInfo_ToolStripButton"
        Me.DBInfo_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.DBInfo_ToolStripButton.Text = "DBInfo_ToolStripButton"
        '
        'SDay_ToolStripButton
        '
        Me.SDay_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SDay_ToolStripButton.Image = My.Resources.Resources.SDay
        Me.SDay_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SDay_ToolStripButton.Name = "SDay_ToolStripButton"
        Me.SDay_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.SDay_ToolStripButton.Text = "ToolStripButton4"
        '
        'Cat_ToolStripButton
        '
        Me.Cat_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Cat_ToolStripButton.Image = My.Resources.Resources.Category
        Me.Cat_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Cat_ToolStripButton.Name = "Cat_ToolStripButton"
        Me.Cat_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Cat_ToolStripButton.Text = "ToolStripButton5"
        '
        'Template_ToolStripButton
        '
        Me.Template_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Template_ToolStripButton.Image = My.Resources.Resources.Template
        Me.Template_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Template_ToolStripButton.Name = "Template_ToolStripButton"
        Me.Template_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Template_ToolStripButton.Text = "ToolStripButton6"
        '
        'Pref_ToolStripButton
        '
        Me.Pref_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Pref_ToolStripButton.Image = My.Resources.Resources.Pref
        Me.Pref_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Pref_ToolStripButton.Name = "Pref_ToolStripButton"
        Me.Pref_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Pref_ToolStripButton.Text = "ToolStripButton1"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 25)
        '
        'Private_ToolStripButton
        '
        Me.Private_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Private_ToolStripButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowPrivateToolStripMenuItem, Me.HidePrivateToolStripMenuItem})
        Me.Private_ToolStripButton.Image = My.Resources.Resources.LockOn
        Me.Private_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Private_ToolStripButton.Name = "Private_ToolStripButton"
        Me.Private_ToolStripButton.Size = New System.Drawing.Size(32, 22)
        Me.Private_ToolStripButton.Text = "Private_ToolStripSplitButton"
        '
        'ShowPrivateToolStripMenuItem
        '
        Me.ShowPrivateToolStripMenuItem.Name = "ShowPrivateToolStripMenuItem"
        Me.ShowPrivateToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Up), System.Windows.Forms.Keys)
        Me.ShowPrivateToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.ShowPrivateToolStripMenuItem.Text = "Show Private"
        '
        'HidePrivateToolStripMenuItem
        '
        Me.HidePrivateToolStripMenuItem.Name = "HidePrivateToolStripMenuItem"
        Me.HidePrivateToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Down), System.Windows.Forms.Keys)
        Me.HidePrivateToolStripMenuItem.Size = New System.Drawing.Size(205, 22)
        Me.HidePrivateToolStripMenuItem.Text = "Hide Private"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'Search_ToolStripButton
        '
        Me.Search_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Search_ToolStripButton.Image = My.Resources.Resources.Find
        Me.Search_ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Search_ToolStripButton.Name = "Search_ToolStripButton"
        Me.Search_ToolStripButton.Size = New System.Drawing.Size(23, 22)
        Me.Search_ToolStripButton.Text = "ToolStripButton7"
        '
        'AboutDalvaBexToolStripMenuItem
        '
        Me.AboutDalvaBexToolStripMenuItem.Name = "AboutDalvaBexToolStripMenuItem"
        Me.AboutDalvaBexToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.AboutDalvaBexToolStripMenuItem.Text = "About DalvaBex..."
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for Updates..."
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel4, Me.ToolStripProgressBar1, Me.ToolStripStatusLabel_Date, Me.ToolStripStatusLabel_Time})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 512)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusStrip1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StatusStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.StatusStrip1.TabIndex = 22
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.BorderStyle = System.Windows.Forms.Border3DStyle.RaisedInner
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(779, 19)
        Me.ToolStripStatusLabel4.Spring = True
        Me.ToolStripStatusLabel4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Margin = New System.Windows.Forms.Padding(5, 3, 3, 3)
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(130, 19)
        Me.ToolStripProgressBar1.Step = 1
        Me.ToolStripProgressBar1.Visible = False
        '
        'ToolStripStatusLabel_Date
        '
        Me.ToolStripStatusLabel_Date.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel_Date.Margin = New System.Windows.Forms.Padding(3, 3, 3, 2)
        Me.ToolStripStatusLabel_Date.Name = "ToolStripStatusLabel_Date"
        Me.ToolStripStatusLabel_Date.Size = New System.Drawing.Size(144, 19)
        Me.ToolStripStatusLabel_Date.Text = "2009년 6월 19일 금요일"
        '
        'ToolStripStatusLabel_Time
        '
        Me.ToolStripStatusLabel_Time.Margin = New System.Windows.Forms.Padding(3, 3, 3, 2)
        Me.ToolStripStatusLabel_Time.Name = "ToolStripStatusLabel_Time"
        Me.ToolStripStatusLabel_Time.Size = New System.Drawing.Size(66, 19)
        Me.ToolStripStatusLabel_Time.Text = "12:46 오후"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(183, 6)
        Me.ToolStripSeparator15.Visible = False
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.ContentsToolStripMenuItem.Text = "Contents"
        Me.ContentsToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(258, 6)
        '
        'Help_MenuItem
        '
        Me.Help_MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.ToolStripSeparator15, Me.CheckForUpdatesToolStripMenuItem, Me.AboutDalvaBexToolStripMenuItem})
        Me.Help_MenuItem.Name = "Help_MenuItem"
        Me.Help_MenuItem.Size = New System.Drawing.Size(44, 20)
        Me.Help_MenuItem.Text = "Help"
        '
        'MonthViewToolStripMenuItem
        '
        Me.MonthViewToolStripMenuItem.Name = "MonthViewToolStripMenuItem"
        Me.MonthViewToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.MonthViewToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.MonthViewToolStripMenuItem.Text = "MonthView"
        '
        'NextActionListToolStripMenuItem
        '
        Me.NextActionListToolStripMenuItem.Name = "NextActionListToolStripMenuItem"
        Me.NextActionListToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.NextActionListToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.NextActionListToolStripMenuItem.Text = "NextAction List"
        '
        'WeekViewToolStripMenuItem
        '
        Me.WeekViewToolStripMenuItem.Name = "WeekViewToolStripMenuItem"
        Me.WeekViewToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.WeekViewToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.WeekViewToolStripMenuItem.Text = "WeekView"
        '
        'ProjectListToolStripMenuItem
        '
        Me.ProjectListToolStripMenuItem.Name = "ProjectListToolStripMenuItem"
        Me.ProjectListToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ProjectListToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.ProjectListToolStripMenuItem.Text = "Project List"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(258, 6)
        '
        'ContactListToolStripMenuItem
        '
        Me.ContactListToolStripMenuItem.Name = "ContactListToolStripMenuItem"
        Me.ContactListToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.ContactListToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.ContactListToolStripMenuItem.Text = "Contact List"
        '
        'DayViewToolStripMenuItem
        '
        Me.DayViewToolStripMenuItem.Name = "DayViewToolStripMenuItem"
        Me.DayViewToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.DayViewToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.DayViewToolStripMenuItem.Text = "DayView"
        '
        'JournalToolStripMenuItem
        '
        Me.JournalToolStripMenuItem.Name = "JournalToolStripMenuItem"
        Me.JournalToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.JournalToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.JournalToolStripMenuItem.Text = "Journal"
        '
        'View_MenuItem
        '
        Me.View_MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DayViewToolStripMenuItem, Me.WeekViewToolStripMenuItem, Me.MonthViewToolStripMenuItem, Me.ToolStripSeparator16, Me.NextActionListToolStripMenuItem, Me.ProjectListToolStripMenuItem, Me.ContactListToolStripMenuItem, Me.JournalToolStripMenuItem, Me.HabitToolStripMenuItem, Me.RefeerenceNoteToolStripMenuItem, Me.ToolStripSeparator17, Me.InboxListToolStripMenuItem, Me.SomedayMaybeListToolStripMenuItem, Me.ToolStripSeparator20, Me.ShowPrivateToolStripMenuItem1, Me.HidePrivateToolStripMenuItem1})
        Me.View_MenuItem.Name = "View_MenuItem"
        Me.View_MenuItem.Size = New System.Drawing.Size(45, 20)
        Me.View_MenuItem.Text = "View"
        '
        'HabitToolStripMenuItem
        '
        Me.HabitToolStripMenuItem.Name = "HabitToolStripMenuItem"
        Me.HabitToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.HabitToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.HabitToolStripMenuItem.Text = "Habit"
        '
        'RefeerenceNoteToolStripMenuItem
        '
        Me.RefeerenceNoteToolStripMenuItem.Name = "RefeerenceNoteToolStripMenuItem"
        Me.RefeerenceNoteToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.RefeerenceNoteToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.RefeerenceNoteToolStripMenuItem.Text = "Refeerence Note"
        '
        'InboxListToolStripMenuItem
        '
        Me.InboxListToolStripMenuItem.Name = "InboxListToolStripMenuItem"
        Me.InboxListToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.InboxListToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.InboxListToolStripMenuItem.Text = "Inbox List"
        '
        'SomedayMaybeListToolStripMenuItem
        '
        Me.SomedayMaybeListToolStripMenuItem.Name = "SomedayMaybeListToolStripMenuItem"
        Me.SomedayMaybeListToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SomedayMaybeListToolStripMenuItem.Size = New System.Drawing.Size(261, 22)
        Me.SomedayMaybeListToolStripMenuItem.Text = "Someday/Maybe List"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(258, 6)
        '
        'ShowPrivateToolStripMenuItem1
        '
        Me.ShowPrivateToolStripMenuItem1.Name = "ShowPrivateToolStripMenuItem1"
        Me.ShowPrivateToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Up), System.Windows.Forms.Keys)
        Me.ShowPrivateToolStripMenuItem1.Size = New System.Drawing.Size(261, 22)
        Me.ShowPrivateToolStripMenuItem1.Text = "Show Private"
        '
        'HidePrivateToolStripMenuItem1
        '
        Me.HidePrivateToolStripMenuItem1.Name = "HidePrivateToolStripMenuItem1"
        Me.HidePrivateToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Down), System.Windows.Forms.Keys)
        Me.HidePrivateToolStripMenuItem1.Size = New System.Drawing.Size(261, 22)
        Me.HidePrivateToolStripMenuItem1.Text = "Hide Private"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'File_MenuItem
        '
        Me.File_MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenDatabaseToolStripMenuItem, Me.NewDBToolStripMenuItem, Me.ToolStripSeparator5, Me.DBInfoToolStripMenuItem, Me.BackupDBToolStripMenuItem, Me.RestoreDBToolStripMenuItem, Me.ToolStripSeparator1, Me.ContactImportExportToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExportToolStripMenuItem, Me.PrintToolStripMenuItem, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
        Me.File_MenuItem.Name = "File_MenuItem"
        Me.File_MenuItem.Size = New System.Drawing.Size(37, 20)
        Me.File_MenuItem.Text = "File"
        '
        'OpenDatabaseToolStripMenuItem
        '
        Me.OpenDatabaseToolStripMenuItem.Image = My.Resources.Resources.Open
        Me.OpenDatabaseToolStripMenuItem.Name = "OpenDatabaseToolStripMenuItem"
        Me.OpenDatabaseToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.OpenDatabaseToolStripMenuItem.Text = "Open Database..."
        '
        'NewDBToolStripMenuItem
        '
        Me.NewDBToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BlankDBToolStripMenuItem, Me.ResetDBToolStripMenuItem})
        Me.NewDBToolStripMenuItem.Image = My.Resources.Resources.DBNew
        Me.NewDBToolStripMenuItem.Name = "NewDBToolStripMenuItem"
        Me.NewDBToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.NewDBToolStripMenuItem.Text = "New Database"
        '
        'BlankDBToolStripMenuItem
        '
        Me.BlankDBToolStripMenuItem.Name = "BlankDBToolStripMenuItem"
        Me.BlankDBToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.BlankDBToolStripMenuItem.Text = "Blank Database..."
        '
        'ResetDBToolStripMenuItem
        '
        Me.ResetDBToolStripMenuItem.Name = "ResetDBToolStripMenuItem"
        Me.ResetDBToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.ResetDBToolStripMenuItem.Text = "Reset Database..."
        Me.ResetDBToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(213, 6)
        '
        'DBInfoToolStripMenuItem
        '
        Me.DBInfoToolStripMenuItem.Image = My.Resources.Resources.DBInfo
        Me.DBInfoToolStripMenuItem.Name = "DBInfoToolStripMenuItem"
        Me.DBInfoToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.DBInfoToolStripMenuItem.Text = "DB Info..."
        '
        'BackupDBToolStripMenuItem
        '
        Me.BackupDBToolStripMenuItem.Image = My.Resources.Resources.DBBackup
        Me.BackupDBToolStripMenuItem.Name = "BackupDBToolStripMenuItem"
        Me.BackupDBToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.BackupDBToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.BackupDBToolStripMenuItem.Text = "Backup Database..."
        '
        'RestoreDBToolStripMenuItem
        '
        Me.RestoreDBToolStripMenuItem.Image = My.Resources.Resources.DBRestore
        Me.RestoreDBToolStripMenuItem.Name = "RestoreDBToolStripMenuItem"
        Me.RestoreDBToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.RestoreDBToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.RestoreDBToolStripMenuItem.Text = "Restore Database..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(213, 6)
        '
        'ContactImportExportToolStripMenuItem
        '
        Me.ContactImportExportToolStripMenuItem.Name = "ContactImportExportToolStripMenuItem"
        Me.ContactImportExportToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ContactImportExportToolStripMenuItem.Text = "Contact Import/Export..."
        Me.ContactImportExportToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(213, 6)
        Me.ToolStripMenuItem1.Visible = False
        '
        'ExportToolStripMenuItem
        '
        Me.ExportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CSVFileToolStripMenuItem})
        Me.ExportToolStripMenuItem.Name = "ExportToolStripMenuItem"
        Me.ExportToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ExportToolStripMenuItem.Text = "Export..."
        Me.ExportToolStripMenuItem.Visible = False
        '
        'CSVFileToolStripMenuItem
        '
        Me.CSVFileToolStripMenuItem.Name = "CSVFileToolStripMenuItem"
        Me.CSVFileToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.CSVFileToolStripMenuItem.Text = "To CSV File..."
        '
        'PrintToolStripMenuItem
        '
        Me.PrintToolStripMenuItem.Image = My.Resources.Resources.Print
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        Me.PrintToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.PrintToolStripMenuItem.Text = "Print..."
        Me.PrintToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(213, 6)
        Me.ToolStripSeparator4.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.File_MenuItem, Me.View_MenuItem, Me.Manage_MenuItem, Me.Tools_MenuItem, Me.Help_MenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1016, 24)
        Me.MenuStrip1.TabIndex = 13
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'Manage_MenuItem
        '
        Me.Manage_MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AnniversaryToolStripMenuItem, Me.CategoryToolStripMenuItem, Me.TemplateToolStripMenuItem, Me.ToolStripSeparator3, Me.ChangePasswordToolStripMenuItem})
        Me.Manage_MenuItem.Name = "Manage_MenuItem"
        Me.Manage_MenuItem.Size = New System.Drawing.Size(62, 20)
        Me.Manage_MenuItem.Text = "Manage"
        '
        'AnniversaryToolStripMenuItem
        '
        Me.AnniversaryToolStripMenuItem.Name = "AnniversaryToolStripMenuItem"
        Me.AnniversaryToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.AnniversaryToolStripMenuItem.Text = "Anniversary..."
        '
        'CategoryToolStripMenuItem
        '
        Me.CategoryToolStripMenuItem.Name = "CategoryToolStripMenuItem"
        Me.CategoryToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.CategoryToolStripMenuItem.Text = "Category..."
        '
        'TemplateToolStripMenuItem
        '
        Me.TemplateToolStripMenuItem.Name = "TemplateToolStripMenuItem"
        Me.TemplateToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.TemplateToolStripMenuItem.Text = "CheckList Templates..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(189, 6)
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ChangePasswordToolStripMenuItem.Text = "Change password..."
        '
        'Tools_MenuItem
        '
        Me.Tools_MenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FindToolStripMenuItem, Me.ToolStripSeparator7, Me.InstallToUSBDriveToolStripMenuItem, Me.ToolStripSeparator18, Me.LanguageToolStripMenuItem, Me.OptionsToolStripMenuItem})
        Me.Tools_MenuItem.Name = "Tools_MenuItem"
        Me.Tools_MenuItem.Size = New System.Drawing.Size(61, 20)
        Me.Tools_MenuItem.Text = "Tools(&T)"
        '
        'FindToolStripMenuItem
        '
        Me.FindToolStripMenuItem.Image = My.Resources.Resources.Find
        Me.FindToolStripMenuItem.Name = "FindToolStripMenuItem"
        Me.FindToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.FindToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.FindToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.FindToolStripMenuItem.Text = "Global Find..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(184, 6)
        Me.ToolStripSeparator7.Visible = False
        '
        'InstallToUSBDriveToolStripMenuItem
        '
        Me.InstallToUSBDriveToolStripMenuItem.Enabled = False
        Me.InstallToUSBDriveToolStripMenuItem.Name = "InstallToUSBDriveToolStripMenuItem"
        Me.InstallToUSBDriveToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.InstallToUSBDriveToolStripMenuItem.Text = "Install to USB Drive..."
        Me.InstallToUSBDriveToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(184, 6)
        '
        'LanguageToolStripMenuItem
        '
        Me.LanguageToolStripMenuItem.Name = "LanguageToolStripMenuItem"
        Me.LanguageToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.LanguageToolStripMenuItem.Text = "Language..."
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(187, 22)
        Me.OptionsToolStripMenuItem.Text = "Options..."
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.ContextMenuStrip = Me.cmsNotify
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "DalvaBex2"
        '
        'cmsNotify
        '
        Me.cmsNotify.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsNotify_ShowLM, Me.ToolStripSeparator2, Me.cmsNotify_ExitLM})
        Me.cmsNotify.Name = "cmsNotify"
        Me.cmsNotify.Size = New System.Drawing.Size(175, 54)
        '
        'cmsNotify_ShowLM
        '
        Me.cmsNotify_ShowLM.Name = "cmsNotify_ShowLM"
        Me.cmsNotify_ShowLM.Size = New System.Drawing.Size(174, 22)
        Me.cmsNotify_ShowLM.Text = "Show DalvaBex"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(171, 6)
        '
        'cmsNotify_ExitLM
        '
        Me.cmsNotify_ExitLM.Name = "cmsNotify_ExitLM"
        Me.cmsNotify_ExitLM.Size = New System.Drawing.Size(174, 22)
        Me.cmsNotify_ExitLM.Text = "Exit"
        '
        'cmsAction
        '
        Me.cmsAction.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsAction_NewAction, Me.cmsAction_NewCMemo, Me.ToolStripMenuItem2, Me.cmsAction_Edit, Me.cmsAction_Delete, Me.ToolStripMenuItem3, Me.cmsAction_GotoProject, Me.ToolStripMenuItem4, Me.cmsAction_Change2TodayDue})
        Me.cmsAction.Name = "cmsAction"
        Me.cmsAction.Size = New System.Drawing.Size(198, 154)
        '
        'cmsAction_NewAction
        '
        Me.cmsAction_NewAction.Name = "cmsAction_NewAction"
        Me.cmsAction_NewAction.Size = New System.Drawing.Size(197, 22)
        Me.cmsAction_NewAction.Text = "New Next Action..."
        '
        'cmsAction_NewCMemo
        '
        Me.cmsAction_NewCMemo.Name = "cmsAction_NewCMemo"
        Me.cmsAction_NewCMemo.Size = New System.Drawing.Size(197, 22)
        Me.cmsAction_NewCMemo.Text = "New Calendar Memo..."
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(194, 6)
        '
        'cmsAction_Edit
        '
        Me.cmsAction_Edit.Name = "cmsAction_Edit"
        Me.cmsAction_Edit.Size = New System.Drawing.Size(197, 22)
        Me.cmsAction_Edit.Text = "Edit Item..."
        '
        'cmsAction_Delete
        '
        Me.cmsAction_Delete.Name = "cmsAction_Delete"
        Me.cmsAction_Delete.Size = New System.Drawing.Size(197, 22)
        Me.cmsAction_Delete.Text = "Delete Item..."
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(194, 6)
        '
        'cmsAction_GotoProject
        '
        Me.cmsAction_GotoProject.Name = "cmsAction_GotoProject"
        Me.cmsAction_GotoProject.Size = New System.Drawing.Size(197, 22)
        Me.cmsAction_GotoProject.Text = "Go to Project..."
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(194, 6)
        '
        'cmsAction_Change2TodayDue
        '
        Me.cmsAction_Change2TodayDue.Name = "cmsAction_Change2TodayDue"
        Me.cmsAction_Change2TodayDue.Size = New System.Drawing.Size(197, 22)
        Me.cmsAction_Change2TodayDue.Text = "Change to Today Due"
        '
        'cmsProject
        '
        Me.cmsProject.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsProject_New, Me.ToolStripMenuItem5, Me.cmsProject_Edit, Me.cmsProject_Delete, Me.ToolStripMenuItem6, Me.cmsProject_Progress, Me.cmsProject_Waiting, Me.cmsProject_Reserved, Me.cmsProject_Completed, Me.ToolStripMenuItem7, Me.cmsProject_SetColor, Me.ToolStripMenuItem8, Me.cmsProject_CreateCopy})
        Me.cmsProject.Name = "cmsProject"
        Me.cmsProject.Size = New System.Drawing.Size(150, 226)
        '
        'cmsProject_New
        '
        Me.cmsProject_New.Name = "cmsProject_New"
        Me.cmsProject_New.Size = New System.Drawing.Size(149, 22)
        Me.cmsProject_New.Text = "New Project..."
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(146, 6)
        '
        'cmsProject_Edit
        '
        Me.cmsProject_Edit.Name = "cmsProject_Edit"
        Me.cmsProject_Edit.Size = New System.Drawing.Size(149, 22)
        Me.cmsProject_Edit.Text = "Edit item..."
        '
        'cmsProject_Delete
        '
        Me.cmsProject_Delete.Name = "cmsProject_Delete"
        Me.cmsProject_Delete.Size = New System.Drawing.Size(149, 22)
        Me.cmsProject_Delete.Text = "Delete item..."
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(146, 6)
        '
        'cmsProject_Progress
        '
        Me.cmsProject_Progress.Name = "cmsProject_Progress"
        Me.cmsProject_Progress.Size = New System.Drawing.Size(149, 22)
        Me.cmsProject_Progress.Text = "In Progress"
        '
        'cmsProject_Waiting
        '
        Me.cmsProject_Waiting.Name = "cmsProject_Waiting"
        Me.cmsProject_Waiting.Size = New System.Drawing.Size(149, 22)
        Me.cmsProject_Waiting.Text = "Waiting"
        '
        'cmsProject_Reserved
        '
        Me.cmsProject_Reserved.Name = "cmsProject_Reserved"
        Me.cmsProject_Reserved.Size = New System.Drawing.Size(149, 22)
        Me.cmsProject_Reserved.Text = "Reserved"
        '
        'cmsProject_Completed
        '
        Me.cmsProject_Completed.Name = "cmsProject_Completed"
        Me.cmsProject_Completed.Size = New System.Drawing.Size(149, 22)
        Me.cmsProject_Completed.Text = "Completed"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(146, 6)
        '
        'cmsProject_SetColor
        '
        Me.cmsProject_SetColor.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsProject_SetColor_UserColor, Me.cmsProject_SetColor_DefaultColor})
        Me.cmsProject_SetColor.Name = "cmsProject_SetColor"
        Me.cmsProject_SetColor.Size = New System.Drawing.Size(149, 22)
        Me.cmsProject_SetColor.Text = "Set Color"
        '
        'cmsProject_SetColor_UserColor
        '
        Me.cmsProject_SetColor_UserColor.Name = "cmsProject_SetColor_UserColor"
        Me.cmsProject_SetColor_UserColor.Size = New System.Drawing.Size(218, 22)
        Me.cmsProject_SetColor_UserColor.Text = "Set User Color..."
        '
        'cmsProject_SetColor_DefaultColor
        '
        Me.cmsProject_SetColor_DefaultColor.Name = "cmsProject_SetColor_DefaultColor"
        Me.cmsProject_SetColor_DefaultColor.Size = New System.Drawing.Size(218, 22)
        Me.cmsProject_SetColor_DefaultColor.Text = "Remove user defined color"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(146, 6)
        Me.ToolStripMenuItem8.Visible = False
        '
        'cmsProject_CreateCopy
        '
        Me.cmsProject_CreateCopy.Name = "cmsProject_CreateCopy"
        Me.cmsProject_CreateCopy.Size = New System.Drawing.Size(149, 22)
        Me.cmsProject_CreateCopy.Text = "Create Copy..."
        Me.cmsProject_CreateCopy.Visible = False
        '
        'cmsSimple
        '
        Me.cmsSimple.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsSimple_New, Me.cmsSimple_Edit, Me.cmsSimple_Delete})
        Me.cmsSimple.Name = "cmsSimple"
        Me.cmsSimple.Size = New System.Drawing.Size(146, 70)
        '
        'cmsSimple_New
        '
        Me.cmsSimple_New.Name = "cmsSimple_New"
        Me.cmsSimple_New.Size = New System.Drawing.Size(145, 22)
        Me.cmsSimple_New.Text = "New Item..."
        '
        'cmsSimple_Edit
        '
        Me.cmsSimple_Edit.Name = "cmsSimple_Edit"
        Me.cmsSimple_Edit.Size = New System.Drawing.Size(145, 22)
        Me.cmsSimple_Edit.Text = "Edit item..."
        '
        'cmsSimple_Delete
        '
        Me.cmsSimple_Delete.Name = "cmsSimple_Delete"
        Me.cmsSimple_Delete.Size = New System.Drawing.Size(145, 22)
        Me.cmsSimple_Delete.Text = "Delete item..."
        '
        'cmsProcess
        '
        Me.cmsProcess.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsProcess_New, Me.ToolStripMenuItem9, Me.cmsProcess_Edit, Me.cmsProcess_Delete, Me.ToolStripMenuItem10, Me.cmsProcess_Prcs})
        Me.cmsProcess.Name = "cmsProcess"
        Me.cmsProcess.Size = New System.Drawing.Size(144, 104)
        '
        'cmsProcess_New
        '
        Me.cmsProcess_New.Name = "cmsProcess_New"
        Me.cmsProcess_New.Size = New System.Drawing.Size(143, 22)
        Me.cmsProcess_New.Text = "New Item..."
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(140, 6)
        '
        'cmsProcess_Edit
        '
        Me.cmsProcess_Edit.Name = "cmsProcess_Edit"
        Me.cmsProcess_Edit.Size = New System.Drawing.Size(143, 22)
        Me.cmsProcess_Edit.Text = "Edit item..."
        '
        'cmsProcess_Delete
        '
        Me.cmsProcess_Delete.Name = "cmsProcess_Delete"
        Me.cmsProcess_Delete.Size = New System.Drawing.Size(143, 22)
        Me.cmsProcess_Delete.Text = "delete item..."
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(140, 6)
        '
        'cmsProcess_Prcs
        '
        Me.cmsProcess_Prcs.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsProcess_Prcs_Planning, Me.ToolStripMenuItem12, Me.cmsProcess_Prcs_Action, Me.ToolStripMenuItem13, Me.cmsProcess_Prcs_Ref, Me.cmsProcess_Prcs_Incubate, Me.ToolStripMenuItem11, Me.cmsProcess_Prcs_Trash})
        Me.cmsProcess_Prcs.Name = "cmsProcess_Prcs"
        Me.cmsProcess_Prcs.Size = New System.Drawing.Size(143, 22)
        Me.cmsProcess_Prcs.Text = "Process"
        '
        'cmsProcess_Prcs_Planning
        '
        Me.cmsProcess_Prcs_Planning.Name = "cmsProcess_Prcs_Planning"
        Me.cmsProcess_Prcs_Planning.Size = New System.Drawing.Size(138, 22)
        Me.cmsProcess_Prcs_Planning.Text = "Planning"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(135, 6)
        '
        'cmsProcess_Prcs_Action
        '
        Me.cmsProcess_Prcs_Action.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsProcess_Prcs_Action_DoNow, Me.cmsProcess_Prcs_Action_Defer, Me.cmsProcess_Prcs_Action_Delegate})
        Me.cmsProcess_Prcs_Action.Name = "cmsProcess_Prcs_Action"
        Me.cmsProcess_Prcs_Action.Size = New System.Drawing.Size(138, 22)
        Me.cmsProcess_Prcs_Action.Text = "Next Action"
        '
        'cmsProcess_Prcs_Action_DoNow
        '
        Me.cmsProcess_Prcs_Action_DoNow.Name = "cmsProcess_Prcs_Action_DoNow"
        Me.cmsProcess_Prcs_Action_DoNow.Size = New System.Drawing.Size(133, 22)
        Me.cmsProcess_Prcs_Action_DoNow.Text = "Do it Now!"
        '
        'cmsProcess_Prcs_Action_Defer
        '
        Me.cmsProcess_Prcs_Action_Defer.Name = "cmsProcess_Prcs_Action_Defer"
        Me.cmsProcess_Prcs_Action_Defer.Size = New System.Drawing.Size(133, 22)
        Me.cmsProcess_Prcs_Action_Defer.Text = "Defer"
        '
        'cmsProcess_Prcs_Action_Delegate
        '
        Me.cmsProcess_Prcs_Action_Delegate.Name = "cmsProcess_Prcs_Action_Delegate"
        Me.cmsProcess_Prcs_Action_Delegate.Size = New System.Drawing.Size(133, 22)
        Me.cmsProcess_Prcs_Action_Delegate.Text = "Delegate"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(135, 6)
        '
        'cmsProcess_Prcs_Ref
        '
        Me.cmsProcess_Prcs_Ref.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmsProcess_Prcs_Ref_Note, Me.cmsProcess_Prcs_Ref_CMemo})
        Me.cmsProcess_Prcs_Ref.Name = "cmsProcess_Prcs_Ref"
        Me.cmsProcess_Prcs_Ref.Size = New System.Drawing.Size(138, 22)
        Me.cmsProcess_Prcs_Ref.Text = "Reference"
        '
        'cmsProcess_Prcs_Ref_Note
        '
        Me.cmsProcess_Prcs_Ref_Note.Name = "cmsProcess_Prcs_Ref_Note"
        Me.cmsProcess_Prcs_Ref_Note.Size = New System.Drawing.Size(160, 22)
        Me.cmsProcess_Prcs_Ref_Note.Text = "Reference Note"
        '
        'cmsProcess_Prcs_Ref_CMemo
        '
        Me.cmsProcess_Prcs_Ref_CMemo.Name = "cmsProcess_Prcs_Ref_CMemo"
        Me.cmsProcess_Prcs_Ref_CMemo.Size = New System.Drawing.Size(160, 22)
        Me.cmsProcess_Prcs_Ref_CMemo.Text = "Calendar Memo"
        '
        'cmsProcess_Prcs_Incubate
        '
        Me.cmsProcess_Prcs_Incubate.Name = "cmsProcess_Prcs_Incubate"
        Me.cmsProcess_Prcs_Incubate.Size = New System.Drawing.Size(138, 22)
        Me.cmsProcess_Prcs_Incubate.Text = "Incubate"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(135, 6)
        '
        'cmsProcess_Prcs_Trash
        '
        Me.cmsProcess_Prcs_Trash.Name = "cmsProcess_Prcs_Trash"
        Me.cmsProcess_Prcs_Trash.Size = New System.Drawing.Size(138, 22)
        Me.cmsProcess_Prcs_Trash.Text = "Eliminate"
        '
        'MainForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1016, 536)
        Me.Controls.Add(Me.sTab)
        Me.Controls.Add(Me.tsMenu)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainForm"
        Me.Opacity = 0
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MainForm"
        CType(Me.sTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsMenu.ResumeLayout(False)
        Me.tsMenu.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.cmsNotify.ResumeLayout(False)
        Me.cmsAction.ResumeLayout(False)
        Me.cmsProject.ResumeLayout(False)
        Me.cmsSimple.ResumeLayout(False)
        Me.cmsProcess.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imgMainTab As System.Windows.Forms.ImageList
    Friend WithEvents stDay As Boot.UI.SimpleTabPage
    Friend WithEvents stWeek As Boot.UI.SimpleTabPage
    Friend WithEvents stMonth As Boot.UI.SimpleTabPage
    Friend WithEvents stProject As Boot.UI.SimpleTabPage
    Friend WithEvents stAction As Boot.UI.SimpleTabPage
    Friend WithEvents stContact As Boot.UI.SimpleTabPage
    Friend WithEvents stJournal As Boot.UI.SimpleTabPage
    Friend WithEvents stHabit As Boot.UI.SimpleTabPage
    Friend WithEvents stNote As Boot.UI.SimpleTabPage
    Friend WithEvents stInbox As Boot.UI.SimpleTabPage
    Friend WithEvents stSMaybe As Boot.UI.SimpleTabPage
    Friend WithEvents stSearch As Boot.UI.SimpleTabPage
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsMenu As System.Windows.Forms.ToolStrip
    Friend WithEvents NewItem_ToolStripButton As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents InboxItemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NextActionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProjectToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContactToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CalendarMemoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MemoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SomedayMaybeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Backup_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Restore_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents DBInfo_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SDay_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Cat_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Template_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents Pref_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Search_ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents AboutDalvaBexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Help_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NextActionListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WeekViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProjectListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContactListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DayViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents JournalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents View_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HabitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefeerenceNoteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InboxListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SomedayMaybeListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents File_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewDBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BlankDBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetDBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DBInfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupDBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RestoreDBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ContactImportExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CSVFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Manage_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AnniversaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CategoryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TemplateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ChangePasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Tools_MenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FindToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InstallToUSBDriveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents cmsNotify As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsNotify_ShowLM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsNotify_ExitLM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerAlarm As System.Windows.Forms.Timer
    Friend WithEvents cmsAction As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsProject As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsProject_SetColor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsSimple As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsSimple_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsSimple_Edit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsSimple_Delete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsProcess As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsProcess_Prcs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsProcess_Prcs_Action As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsProcess_Prcs_Ref As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
End Class
