<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class uc_RepeatItem
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.chkRepeat = New System.Windows.Forms.CheckBox
        Me.grpRepeat = New System.Windows.Forms.GroupBox
        Me.lblRepEndDate = New System.Windows.Forms.Label
        Me.chkAddNo = New System.Windows.Forms.CheckBox
        Me.grpRepeatType = New System.Windows.Forms.GroupBox
        Me.rdoRep4 = New System.Windows.Forms.RadioButton
        Me.rdoRep3 = New System.Windows.Forms.RadioButton
        Me.rdoRep2 = New System.Windows.Forms.RadioButton
        Me.rdoRep1 = New System.Windows.Forms.RadioButton
        Me.calRepEndDate = New System.Windows.Forms.MonthCalendar
        Me.lblRepAction = New System.Windows.Forms.Label
        Me.lvRepeat = New System.Windows.Forms.ListView
        Me.lblRepeatUntil = New System.Windows.Forms.Label
        Me.lblRepeat = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.grpRepeat.SuspendLayout()
        Me.grpRepeatType.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkRepeat
        '
        Me.chkRepeat.AutoSize = True
        Me.chkRepeat.Location = New System.Drawing.Point(18, 27)
        Me.chkRepeat.Name = "chkRepeat"
        Me.chkRepeat.Size = New System.Drawing.Size(139, 16)
        Me.chkRepeat.TabIndex = 28
        Me.chkRepeat.Text = "Create Repeat Items"
        Me.chkRepeat.UseVisualStyleBackColor = True
        '
        'grpRepeat
        '
        Me.grpRepeat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpRepeat.Controls.Add(Me.TableLayoutPanel1)
        Me.grpRepeat.Controls.Add(Me.chkAddNo)
        Me.grpRepeat.Controls.Add(Me.grpRepeatType)
        Me.grpRepeat.Controls.Add(Me.calRepEndDate)
        Me.grpRepeat.Controls.Add(Me.lblRepAction)
        Me.grpRepeat.Controls.Add(Me.lvRepeat)
        Me.grpRepeat.Location = New System.Drawing.Point(6, 28)
        Me.grpRepeat.Name = "grpRepeat"
        Me.grpRepeat.Size = New System.Drawing.Size(450, 343)
        Me.grpRepeat.TabIndex = 27
        Me.grpRepeat.TabStop = False
        '
        'lblRepEndDate
        '
        Me.lblRepEndDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRepEndDate.AutoSize = True
        Me.lblRepEndDate.Location = New System.Drawing.Point(103, 0)
        Me.lblRepEndDate.Name = "lblRepEndDate"
        Me.lblRepEndDate.Size = New System.Drawing.Size(65, 22)
        Me.lblRepEndDate.TabIndex = 31
        Me.lblRepEndDate.Text = "2009-01-01"
        Me.lblRepEndDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAddNo
        '
        Me.chkAddNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAddNo.AutoSize = True
        Me.chkAddNo.Location = New System.Drawing.Point(348, 210)
        Me.chkAddNo.Name = "chkAddNo"
        Me.chkAddNo.Size = New System.Drawing.Size(95, 16)
        Me.chkAddNo.TabIndex = 30
        Me.chkAddNo.Text = "Add Number"
        Me.chkAddNo.UseVisualStyleBackColor = True
        '
        'grpRepeatType
        '
        Me.grpRepeatType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpRepeatType.Controls.Add(Me.rdoRep4)
        Me.grpRepeatType.Controls.Add(Me.rdoRep3)
        Me.grpRepeatType.Controls.Add(Me.rdoRep2)
        Me.grpRepeatType.Controls.Add(Me.rdoRep1)
        Me.grpRepeatType.Location = New System.Drawing.Point(299, 11)
        Me.grpRepeatType.Name = "grpRepeatType"
        Me.grpRepeatType.Size = New System.Drawing.Size(145, 188)
        Me.grpRepeatType.TabIndex = 28
        Me.grpRepeatType.TabStop = False
        Me.grpRepeatType.Text = "Repeat"
        '
        'rdoRep4
        '
        Me.rdoRep4.AutoSize = True
        Me.rdoRep4.Location = New System.Drawing.Point(10, 149)
        Me.rdoRep4.Name = "rdoRep4"
        Me.rdoRep4.Size = New System.Drawing.Size(119, 16)
        Me.rdoRep4.TabIndex = 3
        Me.rdoRep4.TabStop = True
        Me.rdoRep4.Text = "Every 5-22 /Year"
        Me.rdoRep4.UseVisualStyleBackColor = True
        '
        'rdoRep3
        '
        Me.rdoRep3.AutoSize = True
        Me.rdoRep3.Location = New System.Drawing.Point(10, 109)
        Me.rdoRep3.Name = "rdoRep3"
        Me.rdoRep3.Size = New System.Drawing.Size(116, 16)
        Me.rdoRep3.TabIndex = 2
        Me.rdoRep3.TabStop = True
        Me.rdoRep3.Text = "Every 22 /Month"
        Me.rdoRep3.UseVisualStyleBackColor = True
        '
        'rdoRep2
        '
        Me.rdoRep2.AutoSize = True
        Me.rdoRep2.Location = New System.Drawing.Point(10, 70)
        Me.rdoRep2.Name = "rdoRep2"
        Me.rdoRep2.Size = New System.Drawing.Size(94, 16)
        Me.rdoRep2.TabIndex = 1
        Me.rdoRep2.TabStop = True
        Me.rdoRep2.Text = "Every Friday"
        Me.rdoRep2.UseVisualStyleBackColor = True
        '
        'rdoRep1
        '
        Me.rdoRep1.AutoSize = True
        Me.rdoRep1.Location = New System.Drawing.Point(10, 31)
        Me.rdoRep1.Name = "rdoRep1"
        Me.rdoRep1.Size = New System.Drawing.Size(81, 16)
        Me.rdoRep1.TabIndex = 0
        Me.rdoRep1.TabStop = True
        Me.rdoRep1.Text = "Every Day"
        Me.rdoRep1.UseVisualStyleBackColor = True
        '
        'calRepEndDate
        '
        Me.calRepEndDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.calRepEndDate.CalendarDimensions = New System.Drawing.Size(2, 1)
        Me.calRepEndDate.Location = New System.Drawing.Point(12, 45)
        Me.calRepEndDate.Margin = New System.Windows.Forms.Padding(9, 10, 9, 10)
        Me.calRepEndDate.MaxSelectionCount = 1
        Me.calRepEndDate.Name = "calRepEndDate"
        Me.calRepEndDate.ShowToday = False
        Me.calRepEndDate.TabIndex = 27
        Me.calRepEndDate.TitleBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        '
        'lblRepAction
        '
        Me.lblRepAction.AutoSize = True
        Me.lblRepAction.Location = New System.Drawing.Point(9, 210)
        Me.lblRepAction.Name = "lblRepAction"
        Me.lblRepAction.Size = New System.Drawing.Size(154, 12)
        Me.lblRepAction.TabIndex = 26
        Me.lblRepAction.Text = "Creating Next Actions (14)"
        Me.lblRepAction.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lvRepeat
        '
        Me.lvRepeat.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvRepeat.FullRowSelect = True
        Me.lvRepeat.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvRepeat.Location = New System.Drawing.Point(9, 229)
        Me.lvRepeat.Name = "lvRepeat"
        Me.lvRepeat.Size = New System.Drawing.Size(435, 107)
        Me.lvRepeat.TabIndex = 25
        Me.lvRepeat.UseCompatibleStateImageBehavior = False
        Me.lvRepeat.View = System.Windows.Forms.View.Details
        '
        'lblRepeatUntil
        '
        Me.lblRepeatUntil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRepeatUntil.Location = New System.Drawing.Point(3, 0)
        Me.lblRepeatUntil.Name = "lblRepeatUntil"
        Me.lblRepeatUntil.Size = New System.Drawing.Size(94, 22)
        Me.lblRepeatUntil.TabIndex = 22
        Me.lblRepeatUntil.Text = "Repeat Until :"
        Me.lblRepeatUntil.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRepeat
        '
        Me.lblRepeat.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblRepeat.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblRepeat.Location = New System.Drawing.Point(0, 0)
        Me.lblRepeat.Name = "lblRepeat"
        Me.lblRepeat.Size = New System.Drawing.Size(462, 23)
        Me.lblRepeat.TabIndex = 26
        Me.lblRepeat.Text = "Repeat Starting from 2008-12-10"
        Me.lblRepeat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle)
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblRepeatUntil, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblRepEndDate, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(12, 20)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(276, 22)
        Me.TableLayoutPanel1.TabIndex = 32
        '
        'uc_RepeatItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chkRepeat)
        Me.Controls.Add(Me.grpRepeat)
        Me.Controls.Add(Me.lblRepeat)
        Me.Name = "uc_RepeatItem"
        Me.Size = New System.Drawing.Size(462, 378)
        Me.grpRepeat.ResumeLayout(False)
        Me.grpRepeat.PerformLayout()
        Me.grpRepeatType.ResumeLayout(False)
        Me.grpRepeatType.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkRepeat As System.Windows.Forms.CheckBox
    Friend WithEvents grpRepeat As System.Windows.Forms.GroupBox
    Friend WithEvents lblRepEndDate As System.Windows.Forms.Label
    Friend WithEvents chkAddNo As System.Windows.Forms.CheckBox
    Friend WithEvents grpRepeatType As System.Windows.Forms.GroupBox
    Friend WithEvents rdoRep4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoRep3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoRep2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoRep1 As System.Windows.Forms.RadioButton
    Friend WithEvents calRepEndDate As System.Windows.Forms.MonthCalendar
    Friend WithEvents lblRepAction As System.Windows.Forms.Label
    Friend WithEvents lvRepeat As System.Windows.Forms.ListView
    Friend WithEvents lblRepeatUntil As System.Windows.Forms.Label
    Friend WithEvents lblRepeat As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel

End Class
