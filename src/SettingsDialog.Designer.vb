<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SettingsDialog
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
        Me.components = New System.ComponentModel.Container()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.CLB_AutoLoad = New System.Windows.Forms.CheckedListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LogPathLabel = New System.Windows.Forms.TextBox()
        Me.LogPathBrowseButton = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LoadNowButton = New System.Windows.Forms.Button()
        Me.CheckPrune = New System.Windows.Forms.CheckBox()
        Me.CheckDateStamp = New System.Windows.Forms.CheckBox()
        Me.PruneHelpIcon = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FieldSepHelpIcon = New System.Windows.Forms.PictureBox()
        Me.PaperDollHelpIcon = New System.Windows.Forms.PictureBox()
        Me.AutoLoadHelpIcon = New System.Windows.Forms.PictureBox()
        Me.AddLogButton = New System.Windows.Forms.Button()
        Me.CSVSeparator = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CheckBag = New System.Windows.Forms.CheckBox()
        Me.CheckCont = New System.Windows.Forms.CheckBox()
        Me.CheckChar = New System.Windows.Forms.CheckBox()
        Me.CheckSvr = New System.Windows.Forms.CheckBox()
        Me.CheckSlot = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PaperDolls = New System.Windows.Forms.CheckBox()
        Me.CheckItemCount = New System.Windows.Forms.CheckBox()
        Me.CheckBagName = New System.Windows.Forms.CheckBox()
        Me.CheckAutoLoad = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TabSpaces = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LogLanguageButton = New System.Windows.Forms.Button()
        CType(Me.PruneHelpIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldSepHelpIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaperDollHelpIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoLoadHelpIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TabSpaces, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.OK_Button.Location = New System.Drawing.Point(180, 370)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(81, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "Close"
        '
        'CLB_AutoLoad
        '
        Me.CLB_AutoLoad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CLB_AutoLoad.CheckOnClick = True
        Me.CLB_AutoLoad.FormattingEnabled = True
        Me.CLB_AutoLoad.Location = New System.Drawing.Point(274, 84)
        Me.CLB_AutoLoad.Name = "CLB_AutoLoad"
        Me.CLB_AutoLoad.Size = New System.Drawing.Size(188, 272)
        Me.CLB_AutoLoad.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(271, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Load up to 8 character logs:"
        '
        'LogPathLabel
        '
        Me.LogPathLabel.BackColor = System.Drawing.SystemColors.Window
        Me.LogPathLabel.Location = New System.Drawing.Point(12, 30)
        Me.LogPathLabel.Name = "LogPathLabel"
        Me.LogPathLabel.ReadOnly = True
        Me.LogPathLabel.Size = New System.Drawing.Size(388, 20)
        Me.LogPathLabel.TabIndex = 3
        '
        'LogPathBrowseButton
        '
        Me.LogPathBrowseButton.AutoSize = True
        Me.LogPathBrowseButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.LogPathBrowseButton.Location = New System.Drawing.Point(406, 29)
        Me.LogPathBrowseButton.Name = "LogPathBrowseButton"
        Me.LogPathBrowseButton.Size = New System.Drawing.Size(56, 23)
        Me.LogPathBrowseButton.TabIndex = 4
        Me.LogPathBrowseButton.Text = "Select..."
        Me.LogPathBrowseButton.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "EverQuest II logs folder:"
        '
        'LoadNowButton
        '
        Me.LoadNowButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LoadNowButton.Location = New System.Drawing.Point(361, 370)
        Me.LoadNowButton.Name = "LoadNowButton"
        Me.LoadNowButton.Size = New System.Drawing.Size(101, 23)
        Me.LoadNowButton.TabIndex = 6
        Me.LoadNowButton.Text = "Load Checked"
        Me.LoadNowButton.UseVisualStyleBackColor = True
        '
        'CheckPrune
        '
        Me.CheckPrune.AutoSize = True
        Me.CheckPrune.Location = New System.Drawing.Point(18, 49)
        Me.CheckPrune.Name = "CheckPrune"
        Me.CheckPrune.Size = New System.Drawing.Size(170, 17)
        Me.CheckPrune.TabIndex = 7
        Me.CheckPrune.Text = "Prune old inventories from logs"
        Me.CheckPrune.UseVisualStyleBackColor = True
        '
        'CheckDateStamp
        '
        Me.CheckDateStamp.AutoSize = True
        Me.CheckDateStamp.Location = New System.Drawing.Point(18, 74)
        Me.CheckDateStamp.Name = "CheckDateStamp"
        Me.CheckDateStamp.Size = New System.Drawing.Size(124, 17)
        Me.CheckDateStamp.TabIndex = 8
        Me.CheckDateStamp.Text = "Inventory Datestamp"
        Me.CheckDateStamp.UseVisualStyleBackColor = True
        '
        'PruneHelpIcon
        '
        Me.PruneHelpIcon.BackgroundImage = My.Resources.Resources.helpicon_small
        Me.PruneHelpIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PruneHelpIcon.Location = New System.Drawing.Point(221, 50)
        Me.PruneHelpIcon.Name = "PruneHelpIcon"
        Me.PruneHelpIcon.Size = New System.Drawing.Size(14, 14)
        Me.PruneHelpIcon.TabIndex = 9
        Me.PruneHelpIcon.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PruneHelpIcon, "Prune Help ")
        Me.ToolTip1.AutomaticDelay = 0
        Me.ToolTip1.AutoPopDelay = 0
        Me.ToolTip1.InitialDelay = 0
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.OwnerDraw = True
        Me.ToolTip1.ReshowDelay = 0
        Me.ToolTip1.UseAnimation = False
        Me.ToolTip1.UseFading = False
        '
        'FieldSepHelpIcon
        '
        Me.FieldSepHelpIcon.BackgroundImage = My.Resources.Resources.helpicon_small
        Me.FieldSepHelpIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.FieldSepHelpIcon.Location = New System.Drawing.Point(221, 20)
        Me.FieldSepHelpIcon.Name = "FieldSepHelpIcon"
        Me.FieldSepHelpIcon.Size = New System.Drawing.Size(14, 14)
        Me.FieldSepHelpIcon.TabIndex = 15
        Me.FieldSepHelpIcon.TabStop = False
        Me.ToolTip1.SetToolTip(Me.FieldSepHelpIcon, "DateStamp Help")
        '
        'PaperDollHelpIcon
        '
        Me.PaperDollHelpIcon.BackgroundImage = My.Resources.Resources.helpicon_small
        Me.PaperDollHelpIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PaperDollHelpIcon.Location = New System.Drawing.Point(221, 100)
        Me.PaperDollHelpIcon.Name = "PaperDollHelpIcon"
        Me.PaperDollHelpIcon.Size = New System.Drawing.Size(14, 14)
        Me.PaperDollHelpIcon.TabIndex = 25
        Me.PaperDollHelpIcon.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PaperDollHelpIcon, "Prune Help ")
        '
        'AutoLoadHelpIcon
        '
        Me.AutoLoadHelpIcon.BackgroundImage = My.Resources.Resources.helpicon_small
        Me.AutoLoadHelpIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.AutoLoadHelpIcon.Location = New System.Drawing.Point(446, 63)
        Me.AutoLoadHelpIcon.Name = "AutoLoadHelpIcon"
        Me.AutoLoadHelpIcon.Size = New System.Drawing.Size(14, 14)
        Me.AutoLoadHelpIcon.TabIndex = 11
        Me.AutoLoadHelpIcon.TabStop = False
        '
        'AddLogButton
        '
        Me.AddLogButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.AddLogButton.Location = New System.Drawing.Point(274, 370)
        Me.AddLogButton.Name = "AddLogButton"
        Me.AddLogButton.Size = New System.Drawing.Size(81, 23)
        Me.AddLogButton.TabIndex = 12
        Me.AddLogButton.Text = "Add Log..."
        Me.AddLogButton.UseVisualStyleBackColor = True
        '
        'CSVSeparator
        '
        Me.CSVSeparator.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CSVSeparator.Location = New System.Drawing.Point(168, 14)
        Me.CSVSeparator.MaxLength = 1
        Me.CSVSeparator.Name = "CSVSeparator"
        Me.CSVSeparator.Size = New System.Drawing.Size(33, 26)
        Me.CSVSeparator.TabIndex = 13
        Me.CSVSeparator.Text = ","
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "CSV file field separator:"
        '
        'CheckBag
        '
        Me.CheckBag.AutoSize = True
        Me.CheckBag.Location = New System.Drawing.Point(116, 106)
        Me.CheckBag.Name = "CheckBag"
        Me.CheckBag.Size = New System.Drawing.Size(85, 17)
        Me.CheckBag.TabIndex = 20
        Me.CheckBag.Text = "Bag Number"
        Me.CheckBag.UseVisualStyleBackColor = True
        '
        'CheckCont
        '
        Me.CheckCont.AutoSize = True
        Me.CheckCont.Location = New System.Drawing.Point(18, 106)
        Me.CheckCont.Name = "CheckCont"
        Me.CheckCont.Size = New System.Drawing.Size(71, 17)
        Me.CheckCont.TabIndex = 19
        Me.CheckCont.Text = "Container"
        Me.CheckCont.UseVisualStyleBackColor = True
        '
        'CheckChar
        '
        Me.CheckChar.AutoSize = True
        Me.CheckChar.Location = New System.Drawing.Point(116, 83)
        Me.CheckChar.Name = "CheckChar"
        Me.CheckChar.Size = New System.Drawing.Size(103, 17)
        Me.CheckChar.TabIndex = 18
        Me.CheckChar.Text = "Character Name"
        Me.CheckChar.UseVisualStyleBackColor = True
        '
        'CheckSvr
        '
        Me.CheckSvr.AutoSize = True
        Me.CheckSvr.Location = New System.Drawing.Point(18, 83)
        Me.CheckSvr.Name = "CheckSvr"
        Me.CheckSvr.Size = New System.Drawing.Size(88, 17)
        Me.CheckSvr.TabIndex = 17
        Me.CheckSvr.Text = "Server Name"
        Me.CheckSvr.UseVisualStyleBackColor = True
        '
        'CheckSlot
        '
        Me.CheckSlot.AutoSize = True
        Me.CheckSlot.Location = New System.Drawing.Point(18, 129)
        Me.CheckSlot.Name = "CheckSlot"
        Me.CheckSlot.Size = New System.Drawing.Size(84, 17)
        Me.CheckSlot.TabIndex = 16
        Me.CheckSlot.Text = "Slot Number"
        Me.CheckSlot.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PaperDollHelpIcon)
        Me.GroupBox1.Controls.Add(Me.PaperDolls)
        Me.GroupBox1.Controls.Add(Me.CheckItemCount)
        Me.GroupBox1.Controls.Add(Me.CheckBagName)
        Me.GroupBox1.Controls.Add(Me.CheckAutoLoad)
        Me.GroupBox1.Controls.Add(Me.CheckPrune)
        Me.GroupBox1.Controls.Add(Me.CheckDateStamp)
        Me.GroupBox1.Controls.Add(Me.PruneHelpIcon)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 64)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(249, 126)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Display "
        '
        'PaperDolls
        '
        Me.PaperDolls.AutoSize = True
        Me.PaperDolls.Location = New System.Drawing.Point(143, 99)
        Me.PaperDolls.Name = "PaperDolls"
        Me.PaperDolls.Size = New System.Drawing.Size(75, 17)
        Me.PaperDolls.TabIndex = 24
        Me.PaperDolls.Text = "Paperdolls"
        Me.PaperDolls.UseVisualStyleBackColor = True
        '
        'CheckItemCount
        '
        Me.CheckItemCount.AutoSize = True
        Me.CheckItemCount.Location = New System.Drawing.Point(18, 99)
        Me.CheckItemCount.Name = "CheckItemCount"
        Me.CheckItemCount.Size = New System.Drawing.Size(99, 17)
        Me.CheckItemCount.TabIndex = 13
        Me.CheckItemCount.Text = "Bag Item Count"
        Me.CheckItemCount.UseVisualStyleBackColor = True
        '
        'CheckBagName
        '
        Me.CheckBagName.AutoSize = True
        Me.CheckBagName.Location = New System.Drawing.Point(143, 74)
        Me.CheckBagName.Name = "CheckBagName"
        Me.CheckBagName.Size = New System.Drawing.Size(76, 17)
        Me.CheckBagName.TabIndex = 12
        Me.CheckBagName.Text = "Bag Name"
        Me.CheckBagName.UseVisualStyleBackColor = True
        '
        'CheckAutoLoad
        '
        Me.CheckAutoLoad.AutoSize = True
        Me.CheckAutoLoad.Location = New System.Drawing.Point(18, 24)
        Me.CheckAutoLoad.Name = "CheckAutoLoad"
        Me.CheckAutoLoad.Size = New System.Drawing.Size(188, 17)
        Me.CheckAutoLoad.TabIndex = 11
        Me.CheckAutoLoad.Text = "Auto-load checked logs on startup"
        Me.CheckAutoLoad.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TabSpaces)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.CSVSeparator)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.CheckBag)
        Me.GroupBox2.Controls.Add(Me.FieldSepHelpIcon)
        Me.GroupBox2.Controls.Add(Me.CheckCont)
        Me.GroupBox2.Controls.Add(Me.CheckSlot)
        Me.GroupBox2.Controls.Add(Me.CheckChar)
        Me.GroupBox2.Controls.Add(Me.CheckSvr)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 202)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(249, 154)
        Me.GroupBox2.TabIndex = 22
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Export "
        '
        'TabSpaces
        '
        Me.TabSpaces.Location = New System.Drawing.Point(168, 48)
        Me.TabSpaces.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.TabSpaces.Name = "TabSpaces"
        Me.TabSpaces.Size = New System.Drawing.Size(33, 20)
        Me.TabSpaces.TabIndex = 22
        Me.TabSpaces.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TabSpaces.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(119, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Text output tab spaces:"
        '
        'LogLanguageButton
        '
        Me.LogLanguageButton.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.LogLanguageButton.Location = New System.Drawing.Point(12, 370)
        Me.LogLanguageButton.Name = "LogLanguageButton"
        Me.LogLanguageButton.Size = New System.Drawing.Size(81, 23)
        Me.LogLanguageButton.TabIndex = 23
        Me.LogLanguageButton.Text = "Language..."
        '
        'SettingsDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(475, 405)
        Me.Controls.Add(Me.LogLanguageButton)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.AddLogButton)
        Me.Controls.Add(Me.AutoLoadHelpIcon)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.LoadNowButton)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LogPathBrowseButton)
        Me.Controls.Add(Me.LogPathLabel)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CLB_AutoLoad)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SettingsDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "EQ2Inventory Settings"
        CType(Me.PruneHelpIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldSepHelpIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaperDollHelpIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoLoadHelpIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.TabSpaces, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents CLB_AutoLoad As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LogPathLabel As System.Windows.Forms.TextBox
    Friend WithEvents LogPathBrowseButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LoadNowButton As System.Windows.Forms.Button
    Friend WithEvents CheckPrune As System.Windows.Forms.CheckBox
    Friend WithEvents CheckDateStamp As System.Windows.Forms.CheckBox
    Friend WithEvents PruneHelpIcon As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents AutoLoadHelpIcon As System.Windows.Forms.PictureBox
    Friend WithEvents AddLogButton As System.Windows.Forms.Button
    Friend WithEvents CSVSeparator As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents FieldSepHelpIcon As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBag As System.Windows.Forms.CheckBox
    Friend WithEvents CheckCont As System.Windows.Forms.CheckBox
    Friend WithEvents CheckChar As System.Windows.Forms.CheckBox
    Friend WithEvents CheckSvr As System.Windows.Forms.CheckBox
    Friend WithEvents CheckSlot As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckAutoLoad As System.Windows.Forms.CheckBox
    Friend WithEvents TabSpaces As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckItemCount As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBagName As System.Windows.Forms.CheckBox
    Friend WithEvents LogLanguageButton As System.Windows.Forms.Button
    Friend WithEvents PaperDollHelpIcon As System.Windows.Forms.PictureBox
    Friend WithEvents PaperDolls As System.Windows.Forms.CheckBox

End Class
