<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopTimePicker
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
        Dim RLVColumn1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn2 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn3 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn4 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn5 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Dim RLVColumn6 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnNoTime = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTimeFrom = New System.Windows.Forms.Label
        Me.rlvHAMFrom = New RicherComponents.Controls.RichListViewNS.RichListView
        Me.rlvHPMFrom = New RicherComponents.Controls.RichListViewNS.RichListView
        Me.rlvMFrom = New RicherComponents.Controls.RichListViewNS.RichListView
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rlvMTo = New RicherComponents.Controls.RichListViewNS.RichListView
        Me.Label4 = New System.Windows.Forms.Label
        Me.rlvHPMTo = New RicherComponents.Controls.RichListViewNS.RichListView
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblTimeTo = New System.Windows.Forms.Label
        Me.rlvHAMTo = New RicherComponents.Controls.RichListViewNS.RichListView
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(432, 16)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(84, 27)
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(432, 49)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(84, 27)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnNoTime
        '
        Me.btnNoTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNoTime.Location = New System.Drawing.Point(432, 107)
        Me.btnNoTime.Name = "btnNoTime"
        Me.btnNoTime.Size = New System.Drawing.Size(84, 27)
        Me.btnNoTime.TabIndex = 4
        Me.btnNoTime.Text = "No time"
        Me.btnNoTime.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblTimeFrom)
        Me.GroupBox1.Controls.Add(Me.rlvHAMFrom)
        Me.GroupBox1.Controls.Add(Me.rlvHPMFrom)
        Me.GroupBox1.Controls.Add(Me.rlvMFrom)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(188, 260)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Time From"
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(73, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Location = New System.Drawing.Point(27, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 16)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTimeFrom
        '
        Me.lblTimeFrom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTimeFrom.Location = New System.Drawing.Point(27, 21)
        Me.lblTimeFrom.Name = "lblTimeFrom"
        Me.lblTimeFrom.Size = New System.Drawing.Size(134, 23)
        Me.lblTimeFrom.TabIndex = 4
        Me.lblTimeFrom.Text = "Label1"
        Me.lblTimeFrom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rlvHAMFrom
        '
        RLVColumn1.EmbeddedControlTemplateType = Nothing
        RLVColumn1.ImageIndex = -1
        RLVColumn1.Name = "Column1"
        RLVColumn1.Width = 36
        Me.rlvHAMFrom.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RLVColumn1})
        Me.rlvHAMFrom.DataMember = Nothing
        Me.rlvHAMFrom.DataSource = Nothing
        Me.rlvHAMFrom.HeaderHeight = 0
        Me.rlvHAMFrom.HeaderVisible = False
        Me.rlvHAMFrom.HorizontalGridLineSize = 0
        Me.rlvHAMFrom.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlvHAMFrom.ItemHeight = 13
        Me.rlvHAMFrom.Location = New System.Drawing.Point(27, 64)
        Me.rlvHAMFrom.Name = "rlvHAMFrom"
        Me.rlvHAMFrom.SelectedTextColor = System.Drawing.Color.White
        Me.rlvHAMFrom.SelectionColor = System.Drawing.Color.RoyalBlue
        Me.rlvHAMFrom.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.RLV_SHADE_MOST_RIGHT_COLUMN_ONLY
        Me.rlvHAMFrom.ShowFocusRect = False
        Me.rlvHAMFrom.Size = New System.Drawing.Size(40, 180)
        Me.rlvHAMFrom.SnapLastColumn = True
        Me.rlvHAMFrom.TabIndex = 5
        Me.rlvHAMFrom.Text = "RichListView1"
        Me.rlvHAMFrom.UnfocusedSelectionColor = System.Drawing.Color.RoyalBlue
        Me.rlvHAMFrom.UnfocusedSelectionTextColor = System.Drawing.Color.White
        Me.rlvHAMFrom.VerticalGridLineSize = 0
        '
        'rlvHPMFrom
        '
        RLVColumn2.EmbeddedControlTemplateType = Nothing
        RLVColumn2.ImageIndex = -1
        RLVColumn2.Name = "Column1"
        RLVColumn2.Width = 36
        Me.rlvHPMFrom.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RLVColumn2})
        Me.rlvHPMFrom.DataMember = Nothing
        Me.rlvHPMFrom.DataSource = Nothing
        Me.rlvHPMFrom.HeaderHeight = 0
        Me.rlvHPMFrom.HeaderVisible = False
        Me.rlvHPMFrom.HorizontalGridLineSize = 0
        Me.rlvHPMFrom.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlvHPMFrom.ItemHeight = 13
        Me.rlvHPMFrom.Location = New System.Drawing.Point(73, 64)
        Me.rlvHPMFrom.Name = "rlvHPMFrom"
        Me.rlvHPMFrom.SelectedTextColor = System.Drawing.Color.White
        Me.rlvHPMFrom.SelectionColor = System.Drawing.Color.RoyalBlue
        Me.rlvHPMFrom.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.RLV_SHADE_MOST_RIGHT_COLUMN_ONLY
        Me.rlvHPMFrom.ShowFocusRect = False
        Me.rlvHPMFrom.Size = New System.Drawing.Size(40, 180)
        Me.rlvHPMFrom.SnapLastColumn = True
        Me.rlvHPMFrom.TabIndex = 6
        Me.rlvHPMFrom.Text = "RichListView2"
        Me.rlvHPMFrom.UnfocusedSelectionColor = System.Drawing.Color.RoyalBlue
        Me.rlvHPMFrom.UnfocusedSelectionTextColor = System.Drawing.Color.White
        Me.rlvHPMFrom.VerticalGridLineSize = 0
        '
        'rlvMFrom
        '
        RLVColumn3.EmbeddedControlTemplateType = Nothing
        RLVColumn3.ImageIndex = -1
        RLVColumn3.Name = "Column1"
        RLVColumn3.Width = 36
        Me.rlvMFrom.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RLVColumn3})
        Me.rlvMFrom.DataMember = Nothing
        Me.rlvMFrom.DataSource = Nothing
        Me.rlvMFrom.HeaderHeight = 0
        Me.rlvMFrom.HeaderVisible = False
        Me.rlvMFrom.HorizontalGridLineSize = 0
        Me.rlvMFrom.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlvMFrom.ItemHeight = 13
        Me.rlvMFrom.Location = New System.Drawing.Point(121, 64)
        Me.rlvMFrom.Name = "rlvMFrom"
        Me.rlvMFrom.SelectedTextColor = System.Drawing.Color.White
        Me.rlvMFrom.SelectionColor = System.Drawing.Color.RoyalBlue
        Me.rlvMFrom.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.RLV_SHADE_MOST_RIGHT_COLUMN_ONLY
        Me.rlvMFrom.ShowFocusRect = False
        Me.rlvMFrom.Size = New System.Drawing.Size(40, 180)
        Me.rlvMFrom.SnapLastColumn = True
        Me.rlvMFrom.TabIndex = 7
        Me.rlvMFrom.Text = "RichListView3"
        Me.rlvMFrom.UnfocusedSelectionColor = System.Drawing.Color.RoyalBlue
        Me.rlvMFrom.UnfocusedSelectionTextColor = System.Drawing.Color.White
        Me.rlvMFrom.VerticalGridLineSize = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rlvMTo)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.rlvHPMTo)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.lblTimeTo)
        Me.GroupBox2.Controls.Add(Me.rlvHAMTo)
        Me.GroupBox2.Location = New System.Drawing.Point(226, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(188, 260)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Time To"
        '
        'rlvMTo
        '
        RLVColumn4.EmbeddedControlTemplateType = Nothing
        RLVColumn4.ImageIndex = -1
        RLVColumn4.Name = "Column1"
        RLVColumn4.Width = 36
        Me.rlvMTo.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RLVColumn4})
        Me.rlvMTo.DataMember = Nothing
        Me.rlvMTo.DataSource = Nothing
        Me.rlvMTo.HeaderHeight = 0
        Me.rlvMTo.HeaderVisible = False
        Me.rlvMTo.HorizontalGridLineSize = 0
        Me.rlvMTo.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlvMTo.ItemHeight = 13
        Me.rlvMTo.Location = New System.Drawing.Point(122, 64)
        Me.rlvMTo.Name = "rlvMTo"
        Me.rlvMTo.SelectedTextColor = System.Drawing.Color.White
        Me.rlvMTo.SelectionColor = System.Drawing.Color.RoyalBlue
        Me.rlvMTo.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.RLV_SHADE_MOST_RIGHT_COLUMN_ONLY
        Me.rlvMTo.ShowFocusRect = False
        Me.rlvMTo.Size = New System.Drawing.Size(40, 180)
        Me.rlvMTo.SnapLastColumn = True
        Me.rlvMTo.TabIndex = 10
        Me.rlvMTo.Text = "RichListView6"
        Me.rlvMTo.UnfocusedSelectionColor = System.Drawing.Color.RoyalBlue
        Me.rlvMTo.UnfocusedSelectionTextColor = System.Drawing.Color.White
        Me.rlvMTo.VerticalGridLineSize = 0
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(73, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Label4"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rlvHPMTo
        '
        RLVColumn5.EmbeddedControlTemplateType = Nothing
        RLVColumn5.ImageIndex = -1
        RLVColumn5.Name = "Column1"
        RLVColumn5.Width = 36
        Me.rlvHPMTo.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RLVColumn5})
        Me.rlvHPMTo.DataMember = Nothing
        Me.rlvHPMTo.DataSource = Nothing
        Me.rlvHPMTo.HeaderHeight = 0
        Me.rlvHPMTo.HeaderVisible = False
        Me.rlvHPMTo.HorizontalGridLineSize = 0
        Me.rlvHPMTo.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlvHPMTo.ItemHeight = 13
        Me.rlvHPMTo.Location = New System.Drawing.Point(73, 64)
        Me.rlvHPMTo.Name = "rlvHPMTo"
        Me.rlvHPMTo.SelectedTextColor = System.Drawing.Color.White
        Me.rlvHPMTo.SelectionColor = System.Drawing.Color.RoyalBlue
        Me.rlvHPMTo.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.RLV_SHADE_MOST_RIGHT_COLUMN_ONLY
        Me.rlvHPMTo.ShowFocusRect = False
        Me.rlvHPMTo.Size = New System.Drawing.Size(40, 180)
        Me.rlvHPMTo.SnapLastColumn = True
        Me.rlvHPMTo.TabIndex = 9
        Me.rlvHPMTo.Text = "RichListView5"
        Me.rlvHPMTo.UnfocusedSelectionColor = System.Drawing.Color.RoyalBlue
        Me.rlvHPMTo.UnfocusedSelectionTextColor = System.Drawing.Color.White
        Me.rlvHPMTo.VerticalGridLineSize = 0
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(27, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Label3"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTimeTo
        '
        Me.lblTimeTo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTimeTo.Location = New System.Drawing.Point(27, 21)
        Me.lblTimeTo.Name = "lblTimeTo"
        Me.lblTimeTo.Size = New System.Drawing.Size(132, 23)
        Me.lblTimeTo.TabIndex = 5
        Me.lblTimeTo.Text = "Label2"
        Me.lblTimeTo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rlvHAMTo
        '
        RLVColumn6.EmbeddedControlTemplateType = Nothing
        RLVColumn6.ImageIndex = -1
        RLVColumn6.Name = "Column1"
        RLVColumn6.Width = 36
        Me.rlvHAMTo.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {RLVColumn6})
        Me.rlvHAMTo.DataMember = Nothing
        Me.rlvHAMTo.DataSource = Nothing
        Me.rlvHAMTo.HeaderHeight = 0
        Me.rlvHAMTo.HeaderVisible = False
        Me.rlvHAMTo.HorizontalGridLineSize = 0
        Me.rlvHAMTo.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.rlvHAMTo.ItemHeight = 13
        Me.rlvHAMTo.Location = New System.Drawing.Point(27, 64)
        Me.rlvHAMTo.Name = "rlvHAMTo"
        Me.rlvHAMTo.SelectedTextColor = System.Drawing.Color.White
        Me.rlvHAMTo.SelectionColor = System.Drawing.Color.RoyalBlue
        Me.rlvHAMTo.ShadedColumnMode = RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes.RLV_SHADE_MOST_RIGHT_COLUMN_ONLY
        Me.rlvHAMTo.ShowFocusRect = False
        Me.rlvHAMTo.Size = New System.Drawing.Size(40, 180)
        Me.rlvHAMTo.SnapLastColumn = True
        Me.rlvHAMTo.TabIndex = 8
        Me.rlvHAMTo.Text = "RichListView4"
        Me.rlvHAMTo.UnfocusedSelectionColor = System.Drawing.Color.RoyalBlue
        Me.rlvHAMTo.UnfocusedSelectionTextColor = System.Drawing.Color.White
        Me.rlvHAMTo.VerticalGridLineSize = 0
        '
        'frmPopTimePicker
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(528, 292)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnNoTime)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmPopTimePicker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmPopTimePicker"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnNoTime As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblTimeFrom As System.Windows.Forms.Label
    Friend WithEvents lblTimeTo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rlvHAMFrom As RicherComponents.Controls.RichListViewNS.RichListView
    Friend WithEvents rlvHPMFrom As RicherComponents.Controls.RichListViewNS.RichListView
    Friend WithEvents rlvMFrom As RicherComponents.Controls.RichListViewNS.RichListView
    Friend WithEvents rlvHAMTo As RicherComponents.Controls.RichListViewNS.RichListView
    Friend WithEvents rlvHPMTo As RicherComponents.Controls.RichListViewNS.RichListView
    Friend WithEvents rlvMTo As RicherComponents.Controls.RichListViewNS.RichListView
End Class
