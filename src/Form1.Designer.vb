<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.NewTagTextBox = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TagCheckList = New System.Windows.Forms.CheckedListBox()
        Me.FinishedBtn = New System.Windows.Forms.Button()
        Me.ContinueBtn = New System.Windows.Forms.Button()
        Me.ActivityStartTimePicker = New System.Windows.Forms.DateTimePicker()
        Me.OKBtn = New System.Windows.Forms.Button()
        Me.DurationNumericUpDown = New System.Windows.Forms.NumericUpDown()
        Me.UnitComboBox = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DetailsTextBox = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SubjectTextBox = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewActivityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateActivityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.DurationNumericUpDown, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(462, 292)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 21)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(454, 267)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Before that"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.NewTagTextBox)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.TagCheckList)
        Me.TabPage2.Controls.Add(Me.FinishedBtn)
        Me.TabPage2.Controls.Add(Me.ContinueBtn)
        Me.TabPage2.Controls.Add(Me.ActivityStartTimePicker)
        Me.TabPage2.Controls.Add(Me.OKBtn)
        Me.TabPage2.Controls.Add(Me.DurationNumericUpDown)
        Me.TabPage2.Controls.Add(Me.UnitComboBox)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.DetailsTextBox)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.SubjectTextBox)
        Me.TabPage2.Location = New System.Drawing.Point(4, 21)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(454, 267)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "What are you doing now"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 5)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 12)
        Me.Label15.TabIndex = 24
        Me.Label15.Text = "Start Time"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(275, 195)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(143, 12)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "You can input new Tags:"
        '
        'NewTagTextBox
        '
        Me.NewTagTextBox.Location = New System.Drawing.Point(276, 211)
        Me.NewTagTextBox.Name = "NewTagTextBox"
        Me.NewTagTextBox.Size = New System.Drawing.Size(170, 21)
        Me.NewTagTextBox.TabIndex = 22
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(275, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(125, 12)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "You can choose Tags:"
        '
        'TagCheckList
        '
        Me.TagCheckList.FormattingEnabled = True
        Me.TagCheckList.Location = New System.Drawing.Point(277, 20)
        Me.TagCheckList.Name = "TagCheckList"
        Me.TagCheckList.Size = New System.Drawing.Size(169, 164)
        Me.TagCheckList.TabIndex = 20
        '
        'FinishedBtn
        '
        Me.FinishedBtn.Location = New System.Drawing.Point(371, 238)
        Me.FinishedBtn.Name = "FinishedBtn"
        Me.FinishedBtn.Size = New System.Drawing.Size(75, 23)
        Me.FinishedBtn.TabIndex = 18
        Me.FinishedBtn.Text = "Finished"
        Me.FinishedBtn.UseVisualStyleBackColor = True
        Me.FinishedBtn.Visible = False
        '
        'ContinueBtn
        '
        Me.ContinueBtn.Location = New System.Drawing.Point(276, 239)
        Me.ContinueBtn.Name = "ContinueBtn"
        Me.ContinueBtn.Size = New System.Drawing.Size(76, 20)
        Me.ContinueBtn.TabIndex = 17
        Me.ContinueBtn.Text = "Continue"
        Me.ContinueBtn.UseVisualStyleBackColor = True
        Me.ContinueBtn.Visible = False
        '
        'ActivityStartTimePicker
        '
        Me.ActivityStartTimePicker.CustomFormat = "yyyy/MM/dd hh:mm:ss tt"
        Me.ActivityStartTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ActivityStartTimePicker.Location = New System.Drawing.Point(8, 20)
        Me.ActivityStartTimePicker.Name = "ActivityStartTimePicker"
        Me.ActivityStartTimePicker.Size = New System.Drawing.Size(200, 21)
        Me.ActivityStartTimePicker.TabIndex = 9
        '
        'OKBtn
        '
        Me.OKBtn.Location = New System.Drawing.Point(373, 238)
        Me.OKBtn.Name = "OKBtn"
        Me.OKBtn.Size = New System.Drawing.Size(75, 23)
        Me.OKBtn.TabIndex = 8
        Me.OKBtn.Text = "OK"
        Me.OKBtn.UseVisualStyleBackColor = True
        Me.OKBtn.Visible = False
        '
        'DurationNumericUpDown
        '
        Me.DurationNumericUpDown.Location = New System.Drawing.Point(8, 210)
        Me.DurationNumericUpDown.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.DurationNumericUpDown.Name = "DurationNumericUpDown"
        Me.DurationNumericUpDown.Size = New System.Drawing.Size(120, 21)
        Me.DurationNumericUpDown.TabIndex = 7
        '
        'UnitComboBox
        '
        Me.UnitComboBox.FormattingEnabled = True
        Me.UnitComboBox.Items.AddRange(New Object() {"Minute", "Hour", "Day"})
        Me.UnitComboBox.Location = New System.Drawing.Point(134, 211)
        Me.UnitComboBox.Name = "UnitComboBox"
        Me.UnitComboBox.Size = New System.Drawing.Size(72, 20)
        Me.UnitComboBox.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 195)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Duration"
        '
        'DetailsTextBox
        '
        Me.DetailsTextBox.Location = New System.Drawing.Point(8, 121)
        Me.DetailsTextBox.Multiline = True
        Me.DetailsTextBox.Name = "DetailsTextBox"
        Me.DetailsTextBox.Size = New System.Drawing.Size(246, 63)
        Me.DetailsTextBox.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 12)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Details"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(47, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Subject"
        '
        'SubjectTextBox
        '
        Me.SubjectTextBox.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.SubjectTextBox.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.SubjectTextBox.Location = New System.Drawing.Point(8, 82)
        Me.SubjectTextBox.Name = "SubjectTextBox"
        Me.SubjectTextBox.Size = New System.Drawing.Size(246, 21)
        Me.SubjectTextBox.TabIndex = 1
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 21)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(454, 267)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TODO"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "NotifyIcon1"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewActivityToolStripMenuItem, Me.UpdateActivityToolStripMenuItem, Me.ReportToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(161, 92)
        '
        'NewActivityToolStripMenuItem
        '
        Me.NewActivityToolStripMenuItem.Name = "NewActivityToolStripMenuItem"
        Me.NewActivityToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.NewActivityToolStripMenuItem.Text = "New Activity"
        '
        'UpdateActivityToolStripMenuItem
        '
        Me.UpdateActivityToolStripMenuItem.Name = "UpdateActivityToolStripMenuItem"
        Me.UpdateActivityToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.UpdateActivityToolStripMenuItem.Text = "Update Activity"
        '
        'ReportToolStripMenuItem
        '
        Me.ReportToolStripMenuItem.Name = "ReportToolStripMenuItem"
        Me.ReportToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ReportToolStripMenuItem.Text = "Report"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 292)
        Me.Controls.Add(Me.TabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My History"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.DurationNumericUpDown, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SubjectTextBox As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents OKBtn As System.Windows.Forms.Button
    Friend WithEvents DurationNumericUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents UnitComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DetailsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents UpdateActivityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ActivityStartTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents ReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents FinishedBtn As System.Windows.Forms.Button
    Friend WithEvents ContinueBtn As System.Windows.Forms.Button
    Friend WithEvents NewActivityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents NewTagTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TagCheckList As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label15 As System.Windows.Forms.Label

End Class
