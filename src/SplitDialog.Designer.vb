<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplitDialog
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Close_Button = New System.Windows.Forms.Button()
        Me.SplitLogLabel = New System.Windows.Forms.TextBox()
        Me.Split_LoadBtn = New System.Windows.Forms.Button()
        Me.Split_LogFileLabel = New System.Windows.Forms.Label()
        Me.SplitLineCount = New System.Windows.Forms.Label()
        Me.Split_DivideLabel = New System.Windows.Forms.Label()
        Me.Split_nud = New System.Windows.Forms.NumericUpDown()
        Me.Split_FilesLabel = New System.Windows.Forms.Label()
        Me.SplitFileSize = New System.Windows.Forms.Label()
        Me.SplitFileSizeEach = New System.Windows.Forms.Label()
        Me.SplitLineCountEach = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Split_Status = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ViewExplorer = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.Split_nud, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Close_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(297, 242)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        '
        'Close_Button
        '
        Me.Close_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Close_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close_Button.Location = New System.Drawing.Point(76, 3)
        Me.Close_Button.Name = "Close_Button"
        Me.Close_Button.Size = New System.Drawing.Size(67, 23)
        Me.Close_Button.TabIndex = 1
        Me.Close_Button.Text = "Cancel"
        '
        'SplitLogLabel
        '
        Me.SplitLogLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitLogLabel.BackColor = System.Drawing.SystemColors.Window
        Me.SplitLogLabel.Location = New System.Drawing.Point(12, 30)
        Me.SplitLogLabel.Name = "SplitLogLabel"
        Me.SplitLogLabel.ReadOnly = True
        Me.SplitLogLabel.Size = New System.Drawing.Size(366, 20)
        Me.SplitLogLabel.TabIndex = 1
        '
        'Split_LoadBtn
        '
        Me.Split_LoadBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Split_LoadBtn.AutoSize = True
        Me.Split_LoadBtn.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Split_LoadBtn.Location = New System.Drawing.Point(384, 29)
        Me.Split_LoadBtn.Name = "Split_LoadBtn"
        Me.Split_LoadBtn.Size = New System.Drawing.Size(56, 23)
        Me.Split_LoadBtn.TabIndex = 2
        Me.Split_LoadBtn.Text = "Select..."
        Me.Split_LoadBtn.UseVisualStyleBackColor = True
        '
        'Split_LogFileLabel
        '
        Me.Split_LogFileLabel.AutoSize = True
        Me.Split_LogFileLabel.Location = New System.Drawing.Point(12, 14)
        Me.Split_LogFileLabel.Name = "Split_LogFileLabel"
        Me.Split_LogFileLabel.Size = New System.Drawing.Size(77, 13)
        Me.Split_LogFileLabel.TabIndex = 3
        Me.Split_LogFileLabel.Text = "Log file to split:"
        '
        'SplitLineCount
        '
        Me.SplitLineCount.Location = New System.Drawing.Point(214, 64)
        Me.SplitLineCount.Name = "SplitLineCount"
        Me.SplitLineCount.Size = New System.Drawing.Size(171, 13)
        Me.SplitLineCount.TabIndex = 5
        Me.SplitLineCount.Text = "0 lines"
        '
        'Split_DivideLabel
        '
        Me.Split_DivideLabel.AutoSize = True
        Me.Split_DivideLabel.Location = New System.Drawing.Point(69, 118)
        Me.Split_DivideLabel.Name = "Split_DivideLabel"
        Me.Split_DivideLabel.Size = New System.Drawing.Size(47, 13)
        Me.Split_DivideLabel.TabIndex = 6
        Me.Split_DivideLabel.Text = "Split into"
        Me.Split_DivideLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Split_nud
        '
        Me.Split_nud.BackColor = System.Drawing.SystemColors.Window
        Me.Split_nud.Location = New System.Drawing.Point(122, 116)
        Me.Split_nud.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Split_nud.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.Split_nud.Name = "Split_nud"
        Me.Split_nud.ReadOnly = True
        Me.Split_nud.Size = New System.Drawing.Size(43, 20)
        Me.Split_nud.TabIndex = 7
        Me.Split_nud.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Split_nud.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Split_FilesLabel
        '
        Me.Split_FilesLabel.AutoSize = True
        Me.Split_FilesLabel.Location = New System.Drawing.Point(171, 118)
        Me.Split_FilesLabel.Name = "Split_FilesLabel"
        Me.Split_FilesLabel.Size = New System.Drawing.Size(28, 13)
        Me.Split_FilesLabel.TabIndex = 8
        Me.Split_FilesLabel.Text = "files:"
        Me.Split_FilesLabel.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'SplitFileSize
        '
        Me.SplitFileSize.Location = New System.Drawing.Point(214, 86)
        Me.SplitFileSize.Name = "SplitFileSize"
        Me.SplitFileSize.Size = New System.Drawing.Size(171, 13)
        Me.SplitFileSize.TabIndex = 11
        Me.SplitFileSize.Text = "0 MB"
        '
        'SplitFileSizeEach
        '
        Me.SplitFileSizeEach.Location = New System.Drawing.Point(214, 140)
        Me.SplitFileSizeEach.Name = "SplitFileSizeEach"
        Me.SplitFileSizeEach.Size = New System.Drawing.Size(171, 13)
        Me.SplitFileSizeEach.TabIndex = 13
        Me.SplitFileSizeEach.Text = "0 MB"
        '
        'SplitLineCountEach
        '
        Me.SplitLineCountEach.Location = New System.Drawing.Point(214, 118)
        Me.SplitLineCountEach.Name = "SplitLineCountEach"
        Me.SplitLineCountEach.Size = New System.Drawing.Size(171, 13)
        Me.SplitLineCountEach.TabIndex = 12
        Me.SplitLineCountEach.Text = "0 lines"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(69, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Currently selected file:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Split_Status
        '
        Me.Split_Status.BackColor = System.Drawing.SystemColors.Window
        Me.Split_Status.Location = New System.Drawing.Point(31, 174)
        Me.Split_Status.Multiline = True
        Me.Split_Status.Name = "Split_Status"
        Me.Split_Status.ReadOnly = True
        Me.Split_Status.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Split_Status.Size = New System.Drawing.Size(393, 62)
        Me.Split_Status.TabIndex = 16
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 158)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Status:"
        '
        'ViewExplorer
        '
        Me.ViewExplorer.Location = New System.Drawing.Point(12, 245)
        Me.ViewExplorer.Name = "ViewExplorer"
        Me.ViewExplorer.Size = New System.Drawing.Size(148, 23)
        Me.ViewExplorer.TabIndex = 18
        Me.ViewExplorer.Text = "View folder in Windows"
        Me.ViewExplorer.UseVisualStyleBackColor = True
        Me.ViewExplorer.Visible = False
        '
        'SplitDialog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(455, 283)
        Me.Controls.Add(Me.ViewExplorer)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Split_Status)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.SplitFileSizeEach)
        Me.Controls.Add(Me.SplitLineCountEach)
        Me.Controls.Add(Me.SplitFileSize)
        Me.Controls.Add(Me.Split_FilesLabel)
        Me.Controls.Add(Me.Split_nud)
        Me.Controls.Add(Me.Split_DivideLabel)
        Me.Controls.Add(Me.SplitLineCount)
        Me.Controls.Add(Me.Split_LogFileLabel)
        Me.Controls.Add(Me.Split_LoadBtn)
        Me.Controls.Add(Me.SplitLogLabel)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SplitDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Split Large Log Files"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.Split_nud, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Close_Button As System.Windows.Forms.Button
    Friend WithEvents SplitLogLabel As System.Windows.Forms.TextBox
    Friend WithEvents Split_LoadBtn As System.Windows.Forms.Button
    Friend WithEvents Split_LogFileLabel As System.Windows.Forms.Label
    Friend WithEvents SplitLineCount As System.Windows.Forms.Label
    Friend WithEvents Split_DivideLabel As System.Windows.Forms.Label
    Friend WithEvents Split_nud As System.Windows.Forms.NumericUpDown
    Friend WithEvents Split_FilesLabel As System.Windows.Forms.Label
    Friend WithEvents SplitFileSize As System.Windows.Forms.Label
    Friend WithEvents SplitFileSizeEach As System.Windows.Forms.Label
    Friend WithEvents SplitLineCountEach As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Split_Status As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ViewExplorer As System.Windows.Forms.Button
End Class
