<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopCategory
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
        Dim Column1 As RicherComponents.Controls.RichListViewNS.RLVColumn = New RicherComponents.Controls.RichListViewNS.RLVColumn
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.RPanel1 = New RPanel
        Me.rdoGeneral = New System.Windows.Forms.RadioButton
        Me.rdoContext = New System.Windows.Forms.RadioButton
        Me.rdoContact = New System.Windows.Forms.RadioButton
        Me.rdoNote = New System.Windows.Forms.RadioButton
        Me.rdoSM = New System.Windows.Forms.RadioButton
        Me.RListviewBase1 = New RListview
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.btnItemDel = New System.Windows.Forms.Button
        Me.btnItemAdd = New System.Windows.Forms.Button
        Me.RPanel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(307, 305)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 30)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 280)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(392, 12)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "General Category includes NextAction, Project and Calendar Memo."
        '
        'RPanel1
        '
        Me.RPanel1.BackColor = System.Drawing.Color.White
        Me.RPanel1.BackColor2 = System.Drawing.SystemColors.Control
        Me.RPanel1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(127, Byte), Integer), CType(CType(157, Byte), Integer), CType(CType(185, Byte), Integer))
        Me.RPanel1.BorderSize = 1
        Me.RPanel1.Controls.Add(Me.rdoGeneral)
        Me.RPanel1.Controls.Add(Me.rdoContext)
        Me.RPanel1.Controls.Add(Me.rdoContact)
        Me.RPanel1.Controls.Add(Me.rdoNote)
        Me.RPanel1.Controls.Add(Me.rdoSM)
        Me.RPanel1.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Horizontal
        Me.RPanel1.Location = New System.Drawing.Point(8, 12)
        Me.RPanel1.Name = "RPanel1"
        Me.RPanel1.Size = New System.Drawing.Size(154, 254)
        Me.RPanel1.TabIndex = 0
        '
        'rdoGeneral
        '
        Me.rdoGeneral.AutoSize = True
        Me.rdoGeneral.BackColor = System.Drawing.Color.Transparent
        Me.rdoGeneral.Location = New System.Drawing.Point(10, 14)
        Me.rdoGeneral.Name = "rdoGeneral"
        Me.rdoGeneral.Size = New System.Drawing.Size(67, 16)
        Me.rdoGeneral.TabIndex = 0
        Me.rdoGeneral.TabStop = True
        Me.rdoGeneral.Text = "General"
        Me.rdoGeneral.UseVisualStyleBackColor = False
        '
        'rdoContext
        '
        Me.rdoContext.AutoSize = True
        Me.rdoContext.BackColor = System.Drawing.Color.Transparent
        Me.rdoContext.Location = New System.Drawing.Point(10, 51)
        Me.rdoContext.Name = "rdoContext"
        Me.rdoContext.Size = New System.Drawing.Size(73, 16)
        Me.rdoContext.TabIndex = 1
        Me.rdoContext.TabStop = True
        Me.rdoContext.Text = "Contexts"
        Me.rdoContext.UseVisualStyleBackColor = False
        '
        'rdoContact
        '
        Me.rdoContact.AutoSize = True
        Me.rdoContact.BackColor = System.Drawing.Color.Transparent
        Me.rdoContact.Location = New System.Drawing.Point(10, 88)
        Me.rdoContact.Name = "rdoContact"
        Me.rdoContact.Size = New System.Drawing.Size(73, 16)
        Me.rdoContact.TabIndex = 2
        Me.rdoContact.TabStop = True
        Me.rdoContact.Text = "Contacts"
        Me.rdoContact.UseVisualStyleBackColor = False
        '
        'rdoNote
        '
        Me.rdoNote.AutoSize = True
        Me.rdoNote.BackColor = System.Drawing.Color.Transparent
        Me.rdoNote.Location = New System.Drawing.Point(10, 125)
        Me.rdoNote.Name = "rdoNote"
        Me.rdoNote.Size = New System.Drawing.Size(110, 16)
        Me.rdoNote.TabIndex = 3
        Me.rdoNote.TabStop = True
        Me.rdoNote.Text = "Reference Note"
        Me.rdoNote.UseVisualStyleBackColor = False
        '
        'rdoSM
        '
        Me.rdoSM.AutoSize = True
        Me.rdoSM.BackColor = System.Drawing.Color.Transparent
        Me.rdoSM.Location = New System.Drawing.Point(10, 162)
        Me.rdoSM.Name = "rdoSM"
        Me.rdoSM.Size = New System.Drawing.Size(122, 16)
        Me.rdoSM.TabIndex = 4
        Me.rdoSM.TabStop = True
        Me.rdoSM.Text = "Someday/Maybe"
        Me.rdoSM.UseVisualStyleBackColor = False
        '
        'RListviewBase1
        '
        Me.RListviewBase1.AlternateBackground = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RListviewBase1.AlternatingColors = True
        Column1.EmbeddedControlTemplateType = Nothing
        Column1.ImageIndex = -1
        Column1.Name = "Column1"
        Column1.Width = 235
        Me.RListviewBase1.Columns.AddRange(New RicherComponents.Controls.RichListViewNS.RLVColumn() {Column1})
        Me.RListviewBase1.DataMember = Nothing
        Me.RListviewBase1.DataSource = Nothing
        Me.RListviewBase1.HeaderHeight = 0
        Me.RListviewBase1.HeaderVisible = False
        Me.RListviewBase1.HorizontalGridLineSize = 0
        Me.RListviewBase1.HotTrackingColor = System.Drawing.SystemColors.HotTrack
        Me.RListviewBase1.Location = New System.Drawing.Point(168, 42)
        Me.RListviewBase1.Name = "RListviewBase1"
        Me.RListviewBase1.SelectedTextColor = System.Drawing.Color.Black
        Me.RListviewBase1.SelectionColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RListviewBase1.ShadedColumnMode = CType(0, RicherComponents.Controls.RichListViewNS.RLVShadedColumnModes)
        Me.RListviewBase1.ShowFocusRect = False
        Me.RListviewBase1.Size = New System.Drawing.Size(239, 224)
        Me.RListviewBase1.SnapLastColumn = True
        Me.RListviewBase1.TabIndex = 2
        Me.RListviewBase1.Text = "RListviewBase1"
        Me.RListviewBase1.UnfocusedSelectionColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.RListviewBase1.UnfocusedSelectionTextColor = System.Drawing.SystemColors.ControlText
        Me.RListviewBase1.VerticalGridLineSize = 0
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnItemDel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnItemAdd, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(168, 12)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 28.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(239, 28)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'btnItemDel
        '
        Me.btnItemDel.Image = My.Resources.Resources.ItemDelete
        Me.btnItemDel.Location = New System.Drawing.Point(27, 1)
        Me.btnItemDel.Margin = New System.Windows.Forms.Padding(1)
        Me.btnItemDel.Name = "btnItemDel"
        Me.btnItemDel.Size = New System.Drawing.Size(24, 25)
        Me.btnItemDel.TabIndex = 1
        Me.btnItemDel.UseVisualStyleBackColor = True
        '
        'btnItemAdd
        '
        Me.btnItemAdd.Image = My.Resources.Resources.ItemAdd
        Me.btnItemAdd.Location = New System.Drawing.Point(1, 1)
        Me.btnItemAdd.Margin = New System.Windows.Forms.Padding(1)
        Me.btnItemAdd.Name = "btnItemAdd"
        Me.btnItemAdd.Size = New System.Drawing.Size(24, 25)
        Me.btnItemAdd.TabIndex = 0
        Me.btnItemAdd.UseVisualStyleBackColor = True
        '
        'frmPopCategory
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(420, 347)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.RPanel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.RListviewBase1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPopCategory"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmPopCategory"
        Me.RPanel1.ResumeLayout(False)
        Me.RPanel1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RListviewBase1 As DalvaBex.RListview
    Friend WithEvents rdoGeneral As System.Windows.Forms.RadioButton
    Friend WithEvents rdoContext As System.Windows.Forms.RadioButton
    Friend WithEvents rdoContact As System.Windows.Forms.RadioButton
    Friend WithEvents rdoNote As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSM As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RPanel1 As DalvaBex.RPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnItemDel As System.Windows.Forms.Button
    Friend WithEvents btnItemAdd As System.Windows.Forms.Button
End Class
