Partial Class TextSettingsDialog
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.ChatLogLabel = New System.Windows.Forms.Label
        Me.TextLogLabel = New System.Windows.Forms.TextBox
        Me.LoadLogBtn = New System.Windows.Forms.Button
        Me.SelectLogLabel = New System.Windows.Forms.Label
        Me.TextCharacterLabel = New System.Windows.Forms.Label
        Me.TotalLineCount = New System.Windows.Forms.Label
        Me.LogPathLabel = New System.Windows.Forms.TextBox
        Me.LogPathBrowseButton = New System.Windows.Forms.Button
        Me.Guideline1 = New System.Windows.Forms.Label
        Me.ckFromYou = New System.Windows.Forms.CheckBox
        Me.ckFromOthers = New System.Windows.Forms.CheckBox
        Me.ckFromAll = New System.Windows.Forms.CheckBox
        Me.cBtn_SayFromYou = New System.Windows.Forms.Button
        Me.ckSayFromYou = New System.Windows.Forms.CheckBox
        Me.cBtn_TellsFromYou = New System.Windows.Forms.Button
        Me.ckTellsFromYou = New System.Windows.Forms.CheckBox
        Me.cBtn_GroupChatFromYou = New System.Windows.Forms.Button
        Me.ckGroupChatFromYou = New System.Windows.Forms.CheckBox
        Me.cBtn_RaidChatFromYou = New System.Windows.Forms.Button
        Me.ckRaidChatFromYou = New System.Windows.Forms.CheckBox
        Me.cBtn_GuildChatFromYou = New System.Windows.Forms.Button
        Me.ckGuildChatFromYou = New System.Windows.Forms.CheckBox
        Me.cBtn_OfficerFromYou = New System.Windows.Forms.Button
        Me.ckOfficerFromYou = New System.Windows.Forms.CheckBox
        Me.cBtn_ShoutFromYou = New System.Windows.Forms.Button
        Me.ckShoutFromYou = New System.Windows.Forms.CheckBox
        Me.cBtn_OOCFromYou = New System.Windows.Forms.Button
        Me.ckOOCFromYou = New System.Windows.Forms.CheckBox
        Me.cBtn_ChannelFromYou = New System.Windows.Forms.Button
        Me.ckChannelFromYou = New System.Windows.Forms.CheckBox
        Me.cBtn_Say = New System.Windows.Forms.Button
        Me.ckSay = New System.Windows.Forms.CheckBox
        Me.cBtn_Tells = New System.Windows.Forms.Button
        Me.ckTells = New System.Windows.Forms.CheckBox
        Me.cBtn_GroupChat = New System.Windows.Forms.Button
        Me.ckGroupChat = New System.Windows.Forms.CheckBox
        Me.cBtn_RaidChat = New System.Windows.Forms.Button
        Me.ckRaidChat = New System.Windows.Forms.CheckBox
        Me.cBtn_GuildChat = New System.Windows.Forms.Button
        Me.ckGuildChat = New System.Windows.Forms.CheckBox
        Me.cBtn_Officer = New System.Windows.Forms.Button
        Me.ckOfficer = New System.Windows.Forms.CheckBox
        Me.cBtn_Shout = New System.Windows.Forms.Button
        Me.ckShout = New System.Windows.Forms.CheckBox
        Me.cBtn_OOC = New System.Windows.Forms.Button
        Me.ckOOC = New System.Windows.Forms.CheckBox
        Me.cBtn_Channel = New System.Windows.Forms.Button
        Me.ckChannel = New System.Windows.Forms.CheckBox
        Me.cBtn_Loot = New System.Windows.Forms.Button
        Me.ckLoot = New System.Windows.Forms.CheckBox
        Me.cBtn_Banking = New System.Windows.Forms.Button
        Me.ckBanking = New System.Windows.Forms.CheckBox
        Me.cBtn_Broker = New System.Windows.Forms.Button
        Me.ckBroker = New System.Windows.Forms.CheckBox
        Me.cBtn_Vendor = New System.Windows.Forms.Button
        Me.ckVendor = New System.Windows.Forms.CheckBox
        Me.cBtn_XP = New System.Windows.Forms.Button
        Me.ckXP = New System.Windows.Forms.CheckBox
        Me.cBtn_Harvest = New System.Windows.Forms.Button
        Me.ckHarvest = New System.Windows.Forms.CheckBox
        Me.cBtn_Skillup = New System.Windows.Forms.Button
        Me.ckSkillup = New System.Windows.Forms.CheckBox
        Me.cBtn_Disco = New System.Windows.Forms.Button
        Me.ckDisco = New System.Windows.Forms.CheckBox
        Me.cBtn_Achieve = New System.Windows.Forms.Button
        Me.ckAchieve = New System.Windows.Forms.CheckBox
        Me.cBtn_Collect = New System.Windows.Forms.Button
        Me.ckCollect = New System.Windows.Forms.CheckBox
        Me.cBtn_Random = New System.Windows.Forms.Button
        Me.ckRandom = New System.Windows.Forms.CheckBox
        Me.cBtn_Login = New System.Windows.Forms.Button
        Me.ckLogin = New System.Windows.Forms.CheckBox
        Me.cBtn_Zoning = New System.Windows.Forms.Button
        Me.ckZoning = New System.Windows.Forms.CheckBox
        Me.cBtn_Death = New System.Windows.Forms.Button
        Me.ckDeath = New System.Windows.Forms.CheckBox
        Me.Guideline2 = New System.Windows.Forms.Label
        Me.cBtn_Key1 = New System.Windows.Forms.Button
        Me.ckKey1 = New System.Windows.Forms.CheckBox
        Me.ckKeyWord1 = New System.Windows.Forms.TextBox
        Me.cBtn_Key2 = New System.Windows.Forms.Button
        Me.ckKey2 = New System.Windows.Forms.CheckBox
        Me.ckKeyWord2 = New System.Windows.Forms.TextBox
        Me.cBtn_Key3 = New System.Windows.Forms.Button
        Me.ckKey3 = New System.Windows.Forms.CheckBox
        Me.ckKeyWord3 = New System.Windows.Forms.TextBox
        Me.cBtn_Not = New System.Windows.Forms.Button
        Me.ckKey0 = New System.Windows.Forms.CheckBox
        Me.ckKeyWord0 = New System.Windows.Forms.TextBox
        Me.Guideline3 = New System.Windows.Forms.Label
        Me.AllDates = New System.Windows.Forms.CheckBox
        Me.FromDateLabel = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.MorningButton = New System.Windows.Forms.Button
        Me.ToDateLabel = New System.Windows.Forms.Label
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.NightButton = New System.Windows.Forms.Button
        Me.Date1Label = New System.Windows.Forms.Label
        Me.Date2Label = New System.Windows.Forms.Label
        Me.ckDateStamp = New System.Windows.Forms.CheckBox
        Me.ckDateString = New System.Windows.Forms.CheckBox
        Me.AllLines = New System.Windows.Forms.CheckBox
        Me.Guideline4 = New System.Windows.Forms.Label
        Me.FontButton = New System.Windows.Forms.Button
        Me.FontSample = New System.Windows.Forms.Label
        Me.cBtn2_Background = New System.Windows.Forms.Button
        Me.BkgLabel = New System.Windows.Forms.Label
        Me.cBtn2_Hilite = New System.Windows.Forms.Button
        Me.HiliteLabel = New System.Windows.Forms.Label
        Me.LogLanguageButton = New System.Windows.Forms.Button
        Me.SplitButton = New System.Windows.Forms.Button
        Me.SplitHelpIcon = New System.Windows.Forms.PictureBox
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.SplitHelpIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(482, 559)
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
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        '
        'ChatLogLabel
        '
        Me.ChatLogLabel.AutoSize = True
        Me.ChatLogLabel.Location = New System.Drawing.Point(12, 15)
        Me.ChatLogLabel.Name = "ChatLogLabel"
        Me.ChatLogLabel.Size = New System.Drawing.Size(50, 13)
        Me.ChatLogLabel.TabIndex = 1
        Me.ChatLogLabel.Text = "Chat log:"
        '
        'TextLogLabel
        '
        Me.TextLogLabel.Location = New System.Drawing.Point(75, 12)
        Me.TextLogLabel.Name = "TextLogLabel"
        Me.TextLogLabel.ReadOnly = True
        Me.TextLogLabel.Size = New System.Drawing.Size(390, 20)
        Me.TextLogLabel.TabIndex = 2
        '
        'LoadLogBtn
        '
        Me.LoadLogBtn.Location = New System.Drawing.Point(471, 10)
        Me.LoadLogBtn.Name = "LoadLogBtn"
        Me.LoadLogBtn.Size = New System.Drawing.Size(75, 23)
        Me.LoadLogBtn.TabIndex = 3
        Me.LoadLogBtn.Text = "Select..."
        Me.LoadLogBtn.UseVisualStyleBackColor = True
        '
        'SelectLogLabel
        '
        Me.SelectLogLabel.AutoSize = True
        Me.SelectLogLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.SelectLogLabel.Location = New System.Drawing.Point(75, 40)
        Me.SelectLogLabel.Name = "SelectLogLabel"
        Me.SelectLogLabel.Size = New System.Drawing.Size(80, 13)
        Me.SelectLogLabel.TabIndex = 4
        Me.SelectLogLabel.Text = "Select a chat log to read."
        '
        'TextCharacterLabel
        '
        Me.TextCharacterLabel.AutoSize = True
        Me.TextCharacterLabel.Location = New System.Drawing.Point(75, 40)
        Me.TextCharacterLabel.Name = "TextCharacterLabel"
        Me.TextCharacterLabel.Size = New System.Drawing.Size(0, 13)
        Me.TextCharacterLabel.TabIndex = 5
        Me.TextCharacterLabel.Text = ""
        Me.TextCharacterLabel.Visible = False
        '
        'TotalLineCount
        '
        Me.TotalLineCount.AutoSize = True
        Me.TotalLineCount.Location = New System.Drawing.Point(471, 40)
        Me.TotalLineCount.Name = "TotalLineCount"
        Me.TotalLineCount.Size = New System.Drawing.Size(13, 13)
        Me.TotalLineCount.TabIndex = 6
        Me.TotalLineCount.Text = "0"
        '
        'LogPathLabel
        '
        Me.LogPathLabel.Location = New System.Drawing.Point(75, 40)
        Me.LogPathLabel.Name = "LogPathLabel"
        Me.LogPathLabel.ReadOnly = True
        Me.LogPathLabel.Size = New System.Drawing.Size(390, 20)
        Me.LogPathLabel.TabIndex = 7
        Me.LogPathLabel.Visible = False
        '
        'LogPathBrowseButton
        '
        Me.LogPathBrowseButton.Location = New System.Drawing.Point(552, 38)
        Me.LogPathBrowseButton.Name = "LogPathBrowseButton"
        Me.LogPathBrowseButton.Size = New System.Drawing.Size(30, 23)
        Me.LogPathBrowseButton.TabIndex = 8
        Me.LogPathBrowseButton.Text = "..."
        Me.LogPathBrowseButton.UseVisualStyleBackColor = True
        Me.LogPathBrowseButton.Visible = False
        '
        'Guideline1
        '
        Me.Guideline1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Guideline1.Location = New System.Drawing.Point(12, 66)
        Me.Guideline1.Name = "Guideline1"
        Me.Guideline1.Size = New System.Drawing.Size(616, 2)
        Me.Guideline1.TabIndex = 9
        '
        'ckFromYou
        '
        Me.ckFromYou.AutoSize = True
        Me.ckFromYou.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFromYou.Location = New System.Drawing.Point(12, 74)
        Me.ckFromYou.Name = "ckFromYou"
        Me.ckFromYou.Size = New System.Drawing.Size(150, 17)
        Me.ckFromYou.TabIndex = 10
        Me.ckFromYou.Text = "From you"
        Me.ckFromYou.UseVisualStyleBackColor = True
        '
        'ckFromOthers
        '
        Me.ckFromOthers.AutoSize = True
        Me.ckFromOthers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFromOthers.Location = New System.Drawing.Point(220, 74)
        Me.ckFromOthers.Name = "ckFromOthers"
        Me.ckFromOthers.Size = New System.Drawing.Size(150, 17)
        Me.ckFromOthers.TabIndex = 11
        Me.ckFromOthers.Text = "From others"
        Me.ckFromOthers.UseVisualStyleBackColor = True
        '
        'ckFromAll
        '
        Me.ckFromAll.AutoSize = True
        Me.ckFromAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFromAll.Location = New System.Drawing.Point(428, 74)
        Me.ckFromAll.Name = "ckFromAll"
        Me.ckFromAll.Size = New System.Drawing.Size(150, 17)
        Me.ckFromAll.TabIndex = 12
        Me.ckFromAll.Text = "Other lines"
        Me.ckFromAll.UseVisualStyleBackColor = True
        '
        'cBtn_SayFromYou
        '
        Me.cBtn_SayFromYou.BackColor = System.Drawing.Color.Gainsboro
        Me.cBtn_SayFromYou.Location = New System.Drawing.Point(12, 98)
        Me.cBtn_SayFromYou.Name = "cBtn_SayFromYou"
        Me.cBtn_SayFromYou.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_SayFromYou.TabIndex = 13
        Me.cBtn_SayFromYou.UseVisualStyleBackColor = False
        '
        'ckSayFromYou
        '
        Me.ckSayFromYou.AutoSize = True
        Me.ckSayFromYou.Location = New System.Drawing.Point(36, 99)
        Me.ckSayFromYou.Name = "ckSayFromYou"
        Me.ckSayFromYou.Size = New System.Drawing.Size(150, 17)
        Me.ckSayFromYou.TabIndex = 14
        Me.ckSayFromYou.Text = "Say"
        Me.ckSayFromYou.UseVisualStyleBackColor = True
        '
        'cBtn_TellsFromYou
        '
        Me.cBtn_TellsFromYou.BackColor = System.Drawing.Color.Plum
        Me.cBtn_TellsFromYou.Location = New System.Drawing.Point(12, 120)
        Me.cBtn_TellsFromYou.Name = "cBtn_TellsFromYou"
        Me.cBtn_TellsFromYou.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_TellsFromYou.TabIndex = 15
        Me.cBtn_TellsFromYou.UseVisualStyleBackColor = False
        '
        'ckTellsFromYou
        '
        Me.ckTellsFromYou.AutoSize = True
        Me.ckTellsFromYou.Location = New System.Drawing.Point(36, 121)
        Me.ckTellsFromYou.Name = "ckTellsFromYou"
        Me.ckTellsFromYou.Size = New System.Drawing.Size(150, 17)
        Me.ckTellsFromYou.TabIndex = 16
        Me.ckTellsFromYou.Text = "Tells"
        Me.ckTellsFromYou.UseVisualStyleBackColor = True
        '
        'cBtn_GroupChatFromYou
        '
        Me.cBtn_GroupChatFromYou.BackColor = System.Drawing.Color.LightSkyBlue
        Me.cBtn_GroupChatFromYou.Location = New System.Drawing.Point(12, 142)
        Me.cBtn_GroupChatFromYou.Name = "cBtn_GroupChatFromYou"
        Me.cBtn_GroupChatFromYou.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_GroupChatFromYou.TabIndex = 17
        Me.cBtn_GroupChatFromYou.UseVisualStyleBackColor = False
        '
        'ckGroupChatFromYou
        '
        Me.ckGroupChatFromYou.AutoSize = True
        Me.ckGroupChatFromYou.Location = New System.Drawing.Point(36, 143)
        Me.ckGroupChatFromYou.Name = "ckGroupChatFromYou"
        Me.ckGroupChatFromYou.Size = New System.Drawing.Size(150, 17)
        Me.ckGroupChatFromYou.TabIndex = 18
        Me.ckGroupChatFromYou.Text = "Group"
        Me.ckGroupChatFromYou.UseVisualStyleBackColor = True
        '
        'cBtn_RaidChatFromYou
        '
        Me.cBtn_RaidChatFromYou.BackColor = System.Drawing.Color.NavajoWhite
        Me.cBtn_RaidChatFromYou.Location = New System.Drawing.Point(12, 164)
        Me.cBtn_RaidChatFromYou.Name = "cBtn_RaidChatFromYou"
        Me.cBtn_RaidChatFromYou.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_RaidChatFromYou.TabIndex = 19
        Me.cBtn_RaidChatFromYou.UseVisualStyleBackColor = False
        '
        'ckRaidChatFromYou
        '
        Me.ckRaidChatFromYou.AutoSize = True
        Me.ckRaidChatFromYou.Location = New System.Drawing.Point(36, 165)
        Me.ckRaidChatFromYou.Name = "ckRaidChatFromYou"
        Me.ckRaidChatFromYou.Size = New System.Drawing.Size(150, 17)
        Me.ckRaidChatFromYou.TabIndex = 20
        Me.ckRaidChatFromYou.Text = "Raid"
        Me.ckRaidChatFromYou.UseVisualStyleBackColor = True
        '
        'cBtn_GuildChatFromYou
        '
        Me.cBtn_GuildChatFromYou.BackColor = System.Drawing.Color.PaleGreen
        Me.cBtn_GuildChatFromYou.Location = New System.Drawing.Point(12, 186)
        Me.cBtn_GuildChatFromYou.Name = "cBtn_GuildChatFromYou"
        Me.cBtn_GuildChatFromYou.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_GuildChatFromYou.TabIndex = 21
        Me.cBtn_GuildChatFromYou.UseVisualStyleBackColor = False
        '
        'ckGuildChatFromYou
        '
        Me.ckGuildChatFromYou.AutoSize = True
        Me.ckGuildChatFromYou.Location = New System.Drawing.Point(36, 187)
        Me.ckGuildChatFromYou.Name = "ckGuildChatFromYou"
        Me.ckGuildChatFromYou.Size = New System.Drawing.Size(150, 17)
        Me.ckGuildChatFromYou.TabIndex = 22
        Me.ckGuildChatFromYou.Text = "Guild"
        Me.ckGuildChatFromYou.UseVisualStyleBackColor = True
        '
        'cBtn_OfficerFromYou
        '
        Me.cBtn_OfficerFromYou.BackColor = System.Drawing.Color.PaleTurquoise
        Me.cBtn_OfficerFromYou.Location = New System.Drawing.Point(12, 208)
        Me.cBtn_OfficerFromYou.Name = "cBtn_OfficerFromYou"
        Me.cBtn_OfficerFromYou.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_OfficerFromYou.TabIndex = 23
        Me.cBtn_OfficerFromYou.UseVisualStyleBackColor = False
        '
        'ckOfficerFromYou
        '
        Me.ckOfficerFromYou.AutoSize = True
        Me.ckOfficerFromYou.Location = New System.Drawing.Point(36, 209)
        Me.ckOfficerFromYou.Name = "ckOfficerFromYou"
        Me.ckOfficerFromYou.Size = New System.Drawing.Size(150, 17)
        Me.ckOfficerFromYou.TabIndex = 24
        Me.ckOfficerFromYou.Text = "Officers"
        Me.ckOfficerFromYou.UseVisualStyleBackColor = True
        '
        'cBtn_ShoutFromYou
        '
        Me.cBtn_ShoutFromYou.BackColor = System.Drawing.Color.LightCoral
        Me.cBtn_ShoutFromYou.Location = New System.Drawing.Point(12, 230)
        Me.cBtn_ShoutFromYou.Name = "cBtn_ShoutFromYou"
        Me.cBtn_ShoutFromYou.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_ShoutFromYou.TabIndex = 25
        Me.cBtn_ShoutFromYou.UseVisualStyleBackColor = False
        '
        'ckShoutFromYou
        '
        Me.ckShoutFromYou.AutoSize = True
        Me.ckShoutFromYou.Location = New System.Drawing.Point(36, 231)
        Me.ckShoutFromYou.Name = "ckShoutFromYou"
        Me.ckShoutFromYou.Size = New System.Drawing.Size(150, 17)
        Me.ckShoutFromYou.TabIndex = 26
        Me.ckShoutFromYou.Text = "Shout"
        Me.ckShoutFromYou.UseVisualStyleBackColor = True
        '
        'cBtn_OOCFromYou
        '
        Me.cBtn_OOCFromYou.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.cBtn_OOCFromYou.Location = New System.Drawing.Point(12, 252)
        Me.cBtn_OOCFromYou.Name = "cBtn_OOCFromYou"
        Me.cBtn_OOCFromYou.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_OOCFromYou.TabIndex = 27
        Me.cBtn_OOCFromYou.UseVisualStyleBackColor = False
        '
        'ckOOCFromYou
        '
        Me.ckOOCFromYou.AutoSize = True
        Me.ckOOCFromYou.Location = New System.Drawing.Point(36, 253)
        Me.ckOOCFromYou.Name = "ckOOCFromYou"
        Me.ckOOCFromYou.Size = New System.Drawing.Size(150, 17)
        Me.ckOOCFromYou.TabIndex = 28
        Me.ckOOCFromYou.Text = "Out of character"
        Me.ckOOCFromYou.UseVisualStyleBackColor = True
        '
        'cBtn_ChannelFromYou
        '
        Me.cBtn_ChannelFromYou.BackColor = System.Drawing.Color.Wheat
        Me.cBtn_ChannelFromYou.Location = New System.Drawing.Point(12, 274)
        Me.cBtn_ChannelFromYou.Name = "cBtn_ChannelFromYou"
        Me.cBtn_ChannelFromYou.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_ChannelFromYou.TabIndex = 29
        Me.cBtn_ChannelFromYou.UseVisualStyleBackColor = False
        '
        'ckChannelFromYou
        '
        Me.ckChannelFromYou.AutoSize = True
        Me.ckChannelFromYou.Location = New System.Drawing.Point(36, 275)
        Me.ckChannelFromYou.Name = "ckChannelFromYou"
        Me.ckChannelFromYou.Size = New System.Drawing.Size(150, 17)
        Me.ckChannelFromYou.TabIndex = 30
        Me.ckChannelFromYou.Text = "Channels"
        Me.ckChannelFromYou.UseVisualStyleBackColor = True
        '
        'cBtn_Say
        '
        Me.cBtn_Say.BackColor = System.Drawing.Color.White
        Me.cBtn_Say.Location = New System.Drawing.Point(220, 98)
        Me.cBtn_Say.Name = "cBtn_Say"
        Me.cBtn_Say.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Say.TabIndex = 31
        Me.cBtn_Say.UseVisualStyleBackColor = False
        '
        'ckSay
        '
        Me.ckSay.AutoSize = True
        Me.ckSay.Location = New System.Drawing.Point(244, 99)
        Me.ckSay.Name = "ckSay"
        Me.ckSay.Size = New System.Drawing.Size(150, 17)
        Me.ckSay.TabIndex = 32
        Me.ckSay.Text = "Say"
        Me.ckSay.UseVisualStyleBackColor = True
        '
        'cBtn_Tells
        '
        Me.cBtn_Tells.BackColor = System.Drawing.Color.Violet
        Me.cBtn_Tells.Location = New System.Drawing.Point(220, 120)
        Me.cBtn_Tells.Name = "cBtn_Tells"
        Me.cBtn_Tells.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Tells.TabIndex = 33
        Me.cBtn_Tells.UseVisualStyleBackColor = False
        '
        'ckTells
        '
        Me.ckTells.AutoSize = True
        Me.ckTells.Location = New System.Drawing.Point(244, 121)
        Me.ckTells.Name = "ckTells"
        Me.ckTells.Size = New System.Drawing.Size(150, 17)
        Me.ckTells.TabIndex = 34
        Me.ckTells.Text = "Tells"
        Me.ckTells.UseVisualStyleBackColor = True
        '
        'cBtn_GroupChat
        '
        Me.cBtn_GroupChat.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.cBtn_GroupChat.Location = New System.Drawing.Point(220, 142)
        Me.cBtn_GroupChat.Name = "cBtn_GroupChat"
        Me.cBtn_GroupChat.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_GroupChat.TabIndex = 35
        Me.cBtn_GroupChat.UseVisualStyleBackColor = False
        '
        'ckGroupChat
        '
        Me.ckGroupChat.AutoSize = True
        Me.ckGroupChat.Location = New System.Drawing.Point(244, 143)
        Me.ckGroupChat.Name = "ckGroupChat"
        Me.ckGroupChat.Size = New System.Drawing.Size(150, 17)
        Me.ckGroupChat.TabIndex = 36
        Me.ckGroupChat.Text = "Group"
        Me.ckGroupChat.UseVisualStyleBackColor = True
        '
        'cBtn_RaidChat
        '
        Me.cBtn_RaidChat.BackColor = System.Drawing.Color.Orange
        Me.cBtn_RaidChat.Location = New System.Drawing.Point(220, 164)
        Me.cBtn_RaidChat.Name = "cBtn_RaidChat"
        Me.cBtn_RaidChat.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_RaidChat.TabIndex = 37
        Me.cBtn_RaidChat.UseVisualStyleBackColor = False
        '
        'ckRaidChat
        '
        Me.ckRaidChat.AutoSize = True
        Me.ckRaidChat.Location = New System.Drawing.Point(244, 165)
        Me.ckRaidChat.Name = "ckRaidChat"
        Me.ckRaidChat.Size = New System.Drawing.Size(150, 17)
        Me.ckRaidChat.TabIndex = 38
        Me.ckRaidChat.Text = "Raid"
        Me.ckRaidChat.UseVisualStyleBackColor = True
        '
        'cBtn_GuildChat
        '
        Me.cBtn_GuildChat.BackColor = System.Drawing.Color.Lime
        Me.cBtn_GuildChat.Location = New System.Drawing.Point(220, 186)
        Me.cBtn_GuildChat.Name = "cBtn_GuildChat"
        Me.cBtn_GuildChat.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_GuildChat.TabIndex = 39
        Me.cBtn_GuildChat.UseVisualStyleBackColor = False
        '
        'ckGuildChat
        '
        Me.ckGuildChat.AutoSize = True
        Me.ckGuildChat.Location = New System.Drawing.Point(244, 187)
        Me.ckGuildChat.Name = "ckGuildChat"
        Me.ckGuildChat.Size = New System.Drawing.Size(150, 17)
        Me.ckGuildChat.TabIndex = 40
        Me.ckGuildChat.Text = "Guild"
        Me.ckGuildChat.UseVisualStyleBackColor = True
        '
        'cBtn_Officer
        '
        Me.cBtn_Officer.BackColor = System.Drawing.Color.Cyan
        Me.cBtn_Officer.Location = New System.Drawing.Point(220, 208)
        Me.cBtn_Officer.Name = "cBtn_Officer"
        Me.cBtn_Officer.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Officer.TabIndex = 41
        Me.cBtn_Officer.UseVisualStyleBackColor = False
        '
        'ckOfficer
        '
        Me.ckOfficer.AutoSize = True
        Me.ckOfficer.Location = New System.Drawing.Point(244, 209)
        Me.ckOfficer.Name = "ckOfficer"
        Me.ckOfficer.Size = New System.Drawing.Size(150, 17)
        Me.ckOfficer.TabIndex = 42
        Me.ckOfficer.Text = "Officers"
        Me.ckOfficer.UseVisualStyleBackColor = True
        '
        'cBtn_Shout
        '
        Me.cBtn_Shout.BackColor = System.Drawing.Color.Red
        Me.cBtn_Shout.Location = New System.Drawing.Point(220, 230)
        Me.cBtn_Shout.Name = "cBtn_Shout"
        Me.cBtn_Shout.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Shout.TabIndex = 43
        Me.cBtn_Shout.UseVisualStyleBackColor = False
        '
        'ckShout
        '
        Me.ckShout.AutoSize = True
        Me.ckShout.Location = New System.Drawing.Point(244, 231)
        Me.ckShout.Name = "ckShout"
        Me.ckShout.Size = New System.Drawing.Size(150, 17)
        Me.ckShout.TabIndex = 44
        Me.ckShout.Text = "Shout"
        Me.ckShout.UseVisualStyleBackColor = True
        '
        'cBtn_OOC
        '
        Me.cBtn_OOC.BackColor = System.Drawing.Color.Khaki
        Me.cBtn_OOC.Location = New System.Drawing.Point(220, 252)
        Me.cBtn_OOC.Name = "cBtn_OOC"
        Me.cBtn_OOC.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_OOC.TabIndex = 45
        Me.cBtn_OOC.UseVisualStyleBackColor = False
        '
        'ckOOC
        '
        Me.ckOOC.AutoSize = True
        Me.ckOOC.Location = New System.Drawing.Point(244, 253)
        Me.ckOOC.Name = "ckOOC"
        Me.ckOOC.Size = New System.Drawing.Size(150, 17)
        Me.ckOOC.TabIndex = 46
        Me.ckOOC.Text = "Out of character"
        Me.ckOOC.UseVisualStyleBackColor = True
        '
        'cBtn_Channel
        '
        Me.cBtn_Channel.BackColor = System.Drawing.Color.Tan
        Me.cBtn_Channel.Location = New System.Drawing.Point(220, 274)
        Me.cBtn_Channel.Name = "cBtn_Channel"
        Me.cBtn_Channel.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Channel.TabIndex = 47
        Me.cBtn_Channel.UseVisualStyleBackColor = False
        '
        'ckChannel
        '
        Me.ckChannel.AutoSize = True
        Me.ckChannel.Location = New System.Drawing.Point(244, 275)
        Me.ckChannel.Name = "ckChannel"
        Me.ckChannel.Size = New System.Drawing.Size(150, 17)
        Me.ckChannel.TabIndex = 48
        Me.ckChannel.Text = "Channels"
        Me.ckChannel.UseVisualStyleBackColor = True
        '
        'cBtn_Loot
        '
        Me.cBtn_Loot.BackColor = System.Drawing.Color.Gold
        Me.cBtn_Loot.Location = New System.Drawing.Point(428, 98)
        Me.cBtn_Loot.Name = "cBtn_Loot"
        Me.cBtn_Loot.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Loot.TabIndex = 49
        Me.cBtn_Loot.UseVisualStyleBackColor = False
        '
        'ckLoot
        '
        Me.ckLoot.AutoSize = True
        Me.ckLoot.Location = New System.Drawing.Point(452, 99)
        Me.ckLoot.Name = "ckLoot"
        Me.ckLoot.Size = New System.Drawing.Size(150, 17)
        Me.ckLoot.TabIndex = 50
        Me.ckLoot.Text = "Loot"
        Me.ckLoot.UseVisualStyleBackColor = True
        '
        'cBtn_Banking
        '
        Me.cBtn_Banking.BackColor = System.Drawing.Color.Goldenrod
        Me.cBtn_Banking.Location = New System.Drawing.Point(428, 120)
        Me.cBtn_Banking.Name = "cBtn_Banking"
        Me.cBtn_Banking.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Banking.TabIndex = 51
        Me.cBtn_Banking.UseVisualStyleBackColor = False
        '
        'ckBanking
        '
        Me.ckBanking.AutoSize = True
        Me.ckBanking.Location = New System.Drawing.Point(452, 121)
        Me.ckBanking.Name = "ckBanking"
        Me.ckBanking.Size = New System.Drawing.Size(150, 17)
        Me.ckBanking.TabIndex = 52
        Me.ckBanking.Text = "Banking"
        Me.ckBanking.UseVisualStyleBackColor = True
        '
        'cBtn_Broker
        '
        Me.cBtn_Broker.BackColor = System.Drawing.Color.SandyBrown
        Me.cBtn_Broker.Location = New System.Drawing.Point(428, 142)
        Me.cBtn_Broker.Name = "cBtn_Broker"
        Me.cBtn_Broker.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Broker.TabIndex = 53
        Me.cBtn_Broker.UseVisualStyleBackColor = False
        '
        'ckBroker
        '
        Me.ckBroker.AutoSize = True
        Me.ckBroker.Location = New System.Drawing.Point(452, 143)
        Me.ckBroker.Name = "ckBroker"
        Me.ckBroker.Size = New System.Drawing.Size(150, 17)
        Me.ckBroker.TabIndex = 54
        Me.ckBroker.Text = "Broker"
        Me.ckBroker.UseVisualStyleBackColor = True
        '
        'cBtn_Vendor
        '
        Me.cBtn_Vendor.BackColor = System.Drawing.Color.Peru
        Me.cBtn_Vendor.Location = New System.Drawing.Point(428, 164)
        Me.cBtn_Vendor.Name = "cBtn_Vendor"
        Me.cBtn_Vendor.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Vendor.TabIndex = 55
        Me.cBtn_Vendor.UseVisualStyleBackColor = False
        '
        'ckVendor
        '
        Me.ckVendor.AutoSize = True
        Me.ckVendor.Location = New System.Drawing.Point(452, 165)
        Me.ckVendor.Name = "ckVendor"
        Me.ckVendor.Size = New System.Drawing.Size(150, 17)
        Me.ckVendor.TabIndex = 56
        Me.ckVendor.Text = "Vendor"
        Me.ckVendor.UseVisualStyleBackColor = True
        '
        'cBtn_XP
        '
        Me.cBtn_XP.BackColor = System.Drawing.Color.MediumPurple
        Me.cBtn_XP.Location = New System.Drawing.Point(428, 186)
        Me.cBtn_XP.Name = "cBtn_XP"
        Me.cBtn_XP.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_XP.TabIndex = 57
        Me.cBtn_XP.UseVisualStyleBackColor = False
        '
        'ckXP
        '
        Me.ckXP.AutoSize = True
        Me.ckXP.Location = New System.Drawing.Point(452, 187)
        Me.ckXP.Name = "ckXP"
        Me.ckXP.Size = New System.Drawing.Size(150, 17)
        Me.ckXP.TabIndex = 58
        Me.ckXP.Text = "Experience"
        Me.ckXP.UseVisualStyleBackColor = True
        '
        'cBtn_Harvest
        '
        Me.cBtn_Harvest.BackColor = System.Drawing.Color.YellowGreen
        Me.cBtn_Harvest.Location = New System.Drawing.Point(428, 208)
        Me.cBtn_Harvest.Name = "cBtn_Harvest"
        Me.cBtn_Harvest.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Harvest.TabIndex = 59
        Me.cBtn_Harvest.UseVisualStyleBackColor = False
        '
        'ckHarvest
        '
        Me.ckHarvest.AutoSize = True
        Me.ckHarvest.Location = New System.Drawing.Point(452, 209)
        Me.ckHarvest.Name = "ckHarvest"
        Me.ckHarvest.Size = New System.Drawing.Size(150, 17)
        Me.ckHarvest.TabIndex = 60
        Me.ckHarvest.Text = "Harvesting"
        Me.ckHarvest.UseVisualStyleBackColor = True
        '
        'cBtn_Skillup
        '
        Me.cBtn_Skillup.BackColor = System.Drawing.Color.SkyBlue
        Me.cBtn_Skillup.Location = New System.Drawing.Point(428, 230)
        Me.cBtn_Skillup.Name = "cBtn_Skillup"
        Me.cBtn_Skillup.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Skillup.TabIndex = 61
        Me.cBtn_Skillup.UseVisualStyleBackColor = False
        '
        'ckSkillup
        '
        Me.ckSkillup.AutoSize = True
        Me.ckSkillup.Location = New System.Drawing.Point(452, 231)
        Me.ckSkillup.Name = "ckSkillup"
        Me.ckSkillup.Size = New System.Drawing.Size(150, 17)
        Me.ckSkillup.TabIndex = 62
        Me.ckSkillup.Text = "Skill-ups"
        Me.ckSkillup.UseVisualStyleBackColor = True
        '
        'cBtn_Disco
        '
        Me.cBtn_Disco.BackColor = System.Drawing.Color.Aquamarine
        Me.cBtn_Disco.Location = New System.Drawing.Point(428, 252)
        Me.cBtn_Disco.Name = "cBtn_Disco"
        Me.cBtn_Disco.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Disco.TabIndex = 63
        Me.cBtn_Disco.UseVisualStyleBackColor = False
        '
        'ckDisco
        '
        Me.ckDisco.AutoSize = True
        Me.ckDisco.Location = New System.Drawing.Point(452, 253)
        Me.ckDisco.Name = "ckDisco"
        Me.ckDisco.Size = New System.Drawing.Size(150, 17)
        Me.ckDisco.TabIndex = 64
        Me.ckDisco.Text = "Discoveries"
        Me.ckDisco.UseVisualStyleBackColor = True
        '
        'cBtn_Achieve
        '
        Me.cBtn_Achieve.BackColor = System.Drawing.Color.HotPink
        Me.cBtn_Achieve.Location = New System.Drawing.Point(428, 274)
        Me.cBtn_Achieve.Name = "cBtn_Achieve"
        Me.cBtn_Achieve.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Achieve.TabIndex = 65
        Me.cBtn_Achieve.UseVisualStyleBackColor = False
        '
        'ckAchieve
        '
        Me.ckAchieve.AutoSize = True
        Me.ckAchieve.Location = New System.Drawing.Point(452, 275)
        Me.ckAchieve.Name = "ckAchieve"
        Me.ckAchieve.Size = New System.Drawing.Size(150, 17)
        Me.ckAchieve.TabIndex = 66
        Me.ckAchieve.Text = "Achievements"
        Me.ckAchieve.UseVisualStyleBackColor = True
        '
        'cBtn_Collect
        '
        Me.cBtn_Collect.BackColor = System.Drawing.Color.MediumAquamarine
        Me.cBtn_Collect.Location = New System.Drawing.Point(428, 296)
        Me.cBtn_Collect.Name = "cBtn_Collect"
        Me.cBtn_Collect.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Collect.TabIndex = 67
        Me.cBtn_Collect.UseVisualStyleBackColor = False
        '
        'ckCollect
        '
        Me.ckCollect.AutoSize = True
        Me.ckCollect.Location = New System.Drawing.Point(452, 297)
        Me.ckCollect.Name = "ckCollect"
        Me.ckCollect.Size = New System.Drawing.Size(150, 17)
        Me.ckCollect.TabIndex = 68
        Me.ckCollect.Text = "Collections"
        Me.ckCollect.UseVisualStyleBackColor = True
        '
        'cBtn_Random
        '
        Me.cBtn_Random.BackColor = System.Drawing.Color.Silver
        Me.cBtn_Random.Location = New System.Drawing.Point(428, 318)
        Me.cBtn_Random.Name = "cBtn_Random"
        Me.cBtn_Random.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Random.TabIndex = 69
        Me.cBtn_Random.UseVisualStyleBackColor = False
        '
        'ckRandom
        '
        Me.ckRandom.AutoSize = True
        Me.ckRandom.Location = New System.Drawing.Point(452, 319)
        Me.ckRandom.Name = "ckRandom"
        Me.ckRandom.Size = New System.Drawing.Size(150, 17)
        Me.ckRandom.TabIndex = 70
        Me.ckRandom.Text = "Random rolls"
        Me.ckRandom.UseVisualStyleBackColor = True
        '
        'cBtn_Login
        '
        Me.cBtn_Login.BackColor = System.Drawing.Color.DarkGray
        Me.cBtn_Login.Location = New System.Drawing.Point(428, 340)
        Me.cBtn_Login.Name = "cBtn_Login"
        Me.cBtn_Login.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Login.TabIndex = 71
        Me.cBtn_Login.UseVisualStyleBackColor = False
        '
        'ckLogin
        '
        Me.ckLogin.AutoSize = True
        Me.ckLogin.Location = New System.Drawing.Point(452, 341)
        Me.ckLogin.Name = "ckLogin"
        Me.ckLogin.Size = New System.Drawing.Size(150, 17)
        Me.ckLogin.TabIndex = 72
        Me.ckLogin.Text = "Log in and out"
        Me.ckLogin.UseVisualStyleBackColor = True
        '
        'cBtn_Zoning
        '
        Me.cBtn_Zoning.BackColor = System.Drawing.Color.CornflowerBlue
        Me.cBtn_Zoning.Location = New System.Drawing.Point(428, 362)
        Me.cBtn_Zoning.Name = "cBtn_Zoning"
        Me.cBtn_Zoning.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Zoning.TabIndex = 73
        Me.cBtn_Zoning.UseVisualStyleBackColor = False
        '
        'ckZoning
        '
        Me.ckZoning.AutoSize = True
        Me.ckZoning.Location = New System.Drawing.Point(452, 363)
        Me.ckZoning.Name = "ckZoning"
        Me.ckZoning.Size = New System.Drawing.Size(150, 17)
        Me.ckZoning.TabIndex = 74
        Me.ckZoning.Text = "Zoning"
        Me.ckZoning.UseVisualStyleBackColor = True
        '
        'cBtn_Death
        '
        Me.cBtn_Death.BackColor = System.Drawing.Color.Crimson
        Me.cBtn_Death.Location = New System.Drawing.Point(428, 384)
        Me.cBtn_Death.Name = "cBtn_Death"
        Me.cBtn_Death.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Death.TabIndex = 75
        Me.cBtn_Death.UseVisualStyleBackColor = False
        '
        'ckDeath
        '
        Me.ckDeath.AutoSize = True
        Me.ckDeath.Location = New System.Drawing.Point(452, 385)
        Me.ckDeath.Name = "ckDeath"
        Me.ckDeath.Size = New System.Drawing.Size(150, 17)
        Me.ckDeath.TabIndex = 76
        Me.ckDeath.Text = "Deaths"
        Me.ckDeath.UseVisualStyleBackColor = True
        '
        'Guideline2
        '
        Me.Guideline2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Guideline2.Location = New System.Drawing.Point(12, 302)
        Me.Guideline2.Name = "Guideline2"
        Me.Guideline2.Size = New System.Drawing.Size(400, 2)
        Me.Guideline2.TabIndex = 77
        '
        'cBtn_Key1
        '
        Me.cBtn_Key1.BackColor = System.Drawing.Color.Yellow
        Me.cBtn_Key1.Location = New System.Drawing.Point(12, 312)
        Me.cBtn_Key1.Name = "cBtn_Key1"
        Me.cBtn_Key1.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Key1.TabIndex = 78
        Me.cBtn_Key1.UseVisualStyleBackColor = False
        '
        'ckKey1
        '
        Me.ckKey1.AutoSize = True
        Me.ckKey1.Location = New System.Drawing.Point(36, 313)
        Me.ckKey1.Name = "ckKey1"
        Me.ckKey1.Size = New System.Drawing.Size(80, 17)
        Me.ckKey1.TabIndex = 79
        Me.ckKey1.Text = "Keyword 1"
        Me.ckKey1.UseVisualStyleBackColor = True
        '
        'ckKeyWord1
        '
        Me.ckKeyWord1.Location = New System.Drawing.Point(130, 311)
        Me.ckKeyWord1.Name = "ckKeyWord1"
        Me.ckKeyWord1.Size = New System.Drawing.Size(270, 20)
        Me.ckKeyWord1.TabIndex = 80
        '
        'cBtn_Key2
        '
        Me.cBtn_Key2.BackColor = System.Drawing.Color.LawnGreen
        Me.cBtn_Key2.Location = New System.Drawing.Point(12, 336)
        Me.cBtn_Key2.Name = "cBtn_Key2"
        Me.cBtn_Key2.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Key2.TabIndex = 81
        Me.cBtn_Key2.UseVisualStyleBackColor = False
        '
        'ckKey2
        '
        Me.ckKey2.AutoSize = True
        Me.ckKey2.Location = New System.Drawing.Point(36, 337)
        Me.ckKey2.Name = "ckKey2"
        Me.ckKey2.Size = New System.Drawing.Size(80, 17)
        Me.ckKey2.TabIndex = 82
        Me.ckKey2.Text = "Keyword 2"
        Me.ckKey2.UseVisualStyleBackColor = True
        '
        'ckKeyWord2
        '
        Me.ckKeyWord2.Location = New System.Drawing.Point(130, 335)
        Me.ckKeyWord2.Name = "ckKeyWord2"
        Me.ckKeyWord2.Size = New System.Drawing.Size(270, 20)
        Me.ckKeyWord2.TabIndex = 83
        '
        'cBtn_Key3
        '
        Me.cBtn_Key3.BackColor = System.Drawing.Color.Fuchsia
        Me.cBtn_Key3.Location = New System.Drawing.Point(12, 360)
        Me.cBtn_Key3.Name = "cBtn_Key3"
        Me.cBtn_Key3.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Key3.TabIndex = 84
        Me.cBtn_Key3.UseVisualStyleBackColor = False
        '
        'ckKey3
        '
        Me.ckKey3.AutoSize = True
        Me.ckKey3.Location = New System.Drawing.Point(36, 361)
        Me.ckKey3.Name = "ckKey3"
        Me.ckKey3.Size = New System.Drawing.Size(80, 17)
        Me.ckKey3.TabIndex = 85
        Me.ckKey3.Text = "Keyword 3"
        Me.ckKey3.UseVisualStyleBackColor = True
        '
        'ckKeyWord3
        '
        Me.ckKeyWord3.Location = New System.Drawing.Point(130, 359)
        Me.ckKeyWord3.Name = "ckKeyWord3"
        Me.ckKeyWord3.Size = New System.Drawing.Size(270, 20)
        Me.ckKeyWord3.TabIndex = 86
        '
        'cBtn_Not
        '
        Me.cBtn_Not.BackColor = System.Drawing.Color.Gray
        Me.cBtn_Not.Location = New System.Drawing.Point(12, 384)
        Me.cBtn_Not.Name = "cBtn_Not"
        Me.cBtn_Not.Size = New System.Drawing.Size(18, 18)
        Me.cBtn_Not.TabIndex = 87
        Me.cBtn_Not.UseVisualStyleBackColor = False
        '
        'ckKey0
        '
        Me.ckKey0.AutoSize = True
        Me.ckKey0.Location = New System.Drawing.Point(36, 385)
        Me.ckKey0.Name = "ckKey0"
        Me.ckKey0.Size = New System.Drawing.Size(80, 17)
        Me.ckKey0.TabIndex = 88
        Me.ckKey0.Text = "Not"
        Me.ckKey0.UseVisualStyleBackColor = True
        '
        'ckKeyWord0
        '
        Me.ckKeyWord0.Location = New System.Drawing.Point(130, 383)
        Me.ckKeyWord0.Name = "ckKeyWord0"
        Me.ckKeyWord0.Size = New System.Drawing.Size(270, 20)
        Me.ckKeyWord0.TabIndex = 89
        '
        'Guideline3
        '
        Me.Guideline3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Guideline3.Location = New System.Drawing.Point(12, 414)
        Me.Guideline3.Name = "Guideline3"
        Me.Guideline3.Size = New System.Drawing.Size(616, 2)
        Me.Guideline3.TabIndex = 90
        '
        'AllDates
        '
        Me.AllDates.AutoSize = True
        Me.AllDates.Location = New System.Drawing.Point(12, 426)
        Me.AllDates.Name = "AllDates"
        Me.AllDates.Size = New System.Drawing.Size(80, 17)
        Me.AllDates.TabIndex = 91
        Me.AllDates.Text = "All dates"
        Me.AllDates.UseVisualStyleBackColor = True
        '
        'FromDateLabel
        '
        Me.FromDateLabel.AutoSize = True
        Me.FromDateLabel.Location = New System.Drawing.Point(100, 428)
        Me.FromDateLabel.Name = "FromDateLabel"
        Me.FromDateLabel.Size = New System.Drawing.Size(33, 13)
        Me.FromDateLabel.TabIndex = 92
        Me.FromDateLabel.Text = "From:"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "ddd MMM dd yyyy  HH:mm:ss"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(140, 424)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePicker1.TabIndex = 93
        '
        'MorningButton
        '
        Me.MorningButton.Location = New System.Drawing.Point(346, 422)
        Me.MorningButton.Name = "MorningButton"
        Me.MorningButton.Size = New System.Drawing.Size(75, 23)
        Me.MorningButton.TabIndex = 94
        Me.MorningButton.Text = "Morning"
        Me.MorningButton.UseVisualStyleBackColor = True
        '
        'ToDateLabel
        '
        Me.ToDateLabel.AutoSize = True
        Me.ToDateLabel.Location = New System.Drawing.Point(100, 456)
        Me.ToDateLabel.Name = "ToDateLabel"
        Me.ToDateLabel.Size = New System.Drawing.Size(23, 13)
        Me.ToDateLabel.TabIndex = 95
        Me.ToDateLabel.Text = "To:"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "ddd MMM dd yyyy  HH:mm:ss"
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(140, 452)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(200, 20)
        Me.DateTimePicker2.TabIndex = 96
        '
        'NightButton
        '
        Me.NightButton.Location = New System.Drawing.Point(346, 450)
        Me.NightButton.Name = "NightButton"
        Me.NightButton.Size = New System.Drawing.Size(75, 23)
        Me.NightButton.TabIndex = 97
        Me.NightButton.Text = "Night"
        Me.NightButton.UseVisualStyleBackColor = True
        '
        'Date1Label
        '
        Me.Date1Label.AutoSize = True
        Me.Date1Label.Location = New System.Drawing.Point(428, 428)
        Me.Date1Label.Name = "Date1Label"
        Me.Date1Label.Size = New System.Drawing.Size(0, 13)
        Me.Date1Label.TabIndex = 98
        Me.Date1Label.Text = ""
        Me.Date1Label.Visible = False
        '
        'Date2Label
        '
        Me.Date2Label.AutoSize = True
        Me.Date2Label.Location = New System.Drawing.Point(428, 456)
        Me.Date2Label.Name = "Date2Label"
        Me.Date2Label.Size = New System.Drawing.Size(0, 13)
        Me.Date2Label.TabIndex = 99
        Me.Date2Label.Text = ""
        Me.Date2Label.Visible = False
        '
        'ckDateStamp
        '
        Me.ckDateStamp.AutoSize = True
        Me.ckDateStamp.Location = New System.Drawing.Point(428, 424)
        Me.ckDateStamp.Name = "ckDateStamp"
        Me.ckDateStamp.Size = New System.Drawing.Size(150, 17)
        Me.ckDateStamp.TabIndex = 100
        Me.ckDateStamp.Text = "Show date stamp"
        Me.ckDateStamp.UseVisualStyleBackColor = True
        '
        'ckDateString
        '
        Me.ckDateString.AutoSize = True
        Me.ckDateString.Location = New System.Drawing.Point(428, 446)
        Me.ckDateString.Name = "ckDateString"
        Me.ckDateString.Size = New System.Drawing.Size(150, 17)
        Me.ckDateString.TabIndex = 101
        Me.ckDateString.Text = "Show date string"
        Me.ckDateString.UseVisualStyleBackColor = True
        '
        'AllLines
        '
        Me.AllLines.AutoSize = True
        Me.AllLines.Location = New System.Drawing.Point(428, 468)
        Me.AllLines.Name = "AllLines"
        Me.AllLines.Size = New System.Drawing.Size(150, 17)
        Me.AllLines.TabIndex = 102
        Me.AllLines.Text = "All lines (unfiltered)"
        Me.AllLines.UseVisualStyleBackColor = True
        '
        'Guideline4
        '
        Me.Guideline4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Guideline4.Location = New System.Drawing.Point(12, 494)
        Me.Guideline4.Name = "Guideline4"
        Me.Guideline4.Size = New System.Drawing.Size(616, 2)
        Me.Guideline4.TabIndex = 103
        '
        'FontButton
        '
        Me.FontButton.Location = New System.Drawing.Point(12, 502)
        Me.FontButton.Name = "FontButton"
        Me.FontButton.Size = New System.Drawing.Size(75, 23)
        Me.FontButton.TabIndex = 104
        Me.FontButton.Text = "Font..."
        Me.FontButton.UseVisualStyleBackColor = True
        '
        'FontSample
        '
        Me.FontSample.BackColor = System.Drawing.Color.Black
        Me.FontSample.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.FontSample.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FontSample.ForeColor = System.Drawing.Color.White
        Me.FontSample.Location = New System.Drawing.Point(93, 502)
        Me.FontSample.Name = "FontSample"
        Me.FontSample.Size = New System.Drawing.Size(150, 23)
        Me.FontSample.TabIndex = 105
        Me.FontSample.Text = "AaBbCc 123"
        Me.FontSample.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cBtn2_Background
        '
        Me.cBtn2_Background.BackColor = System.Drawing.Color.Black
        Me.cBtn2_Background.Location = New System.Drawing.Point(260, 505)
        Me.cBtn2_Background.Name = "cBtn2_Background"
        Me.cBtn2_Background.Size = New System.Drawing.Size(18, 18)
        Me.cBtn2_Background.TabIndex = 106
        Me.cBtn2_Background.UseVisualStyleBackColor = False
        '
        'BkgLabel
        '
        Me.BkgLabel.AutoSize = True
        Me.BkgLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BkgLabel.Location = New System.Drawing.Point(284, 507)
        Me.BkgLabel.Name = "BkgLabel"
        Me.BkgLabel.Size = New System.Drawing.Size(65, 13)
        Me.BkgLabel.TabIndex = 107
        Me.BkgLabel.Text = "Background"
        '
        'cBtn2_Hilite
        '
        Me.cBtn2_Hilite.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.cBtn2_Hilite.Location = New System.Drawing.Point(380, 505)
        Me.cBtn2_Hilite.Name = "cBtn2_Hilite"
        Me.cBtn2_Hilite.Size = New System.Drawing.Size(18, 18)
        Me.cBtn2_Hilite.TabIndex = 108
        Me.cBtn2_Hilite.UseVisualStyleBackColor = False
        '
        'HiliteLabel
        '
        Me.HiliteLabel.AutoSize = True
        Me.HiliteLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.HiliteLabel.Location = New System.Drawing.Point(404, 507)
        Me.HiliteLabel.Name = "HiliteLabel"
        Me.HiliteLabel.Size = New System.Drawing.Size(48, 13)
        Me.HiliteLabel.TabIndex = 109
        Me.HiliteLabel.Text = "Highlight"
        '
        'LogLanguageButton
        '
        Me.LogLanguageButton.Location = New System.Drawing.Point(12, 538)
        Me.LogLanguageButton.Name = "LogLanguageButton"
        Me.LogLanguageButton.Size = New System.Drawing.Size(100, 23)
        Me.LogLanguageButton.TabIndex = 110
        Me.LogLanguageButton.Text = "Language..."
        Me.LogLanguageButton.UseVisualStyleBackColor = True
        '
        'SplitButton
        '
        Me.SplitButton.Location = New System.Drawing.Point(118, 538)
        Me.SplitButton.Name = "SplitButton"
        Me.SplitButton.Size = New System.Drawing.Size(140, 23)
        Me.SplitButton.TabIndex = 111
        Me.SplitButton.Text = "Split large log files..."
        Me.SplitButton.UseVisualStyleBackColor = True
        '
        'SplitHelpIcon
        '
        Me.SplitHelpIcon.BackgroundImage = Global.PelleNo.My.Resources.Resources.helpicon_small
        Me.SplitHelpIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SplitHelpIcon.Location = New System.Drawing.Point(264, 542)
        Me.SplitHelpIcon.Name = "SplitHelpIcon"
        Me.SplitHelpIcon.Size = New System.Drawing.Size(14, 14)
        Me.SplitHelpIcon.TabIndex = 112
        Me.SplitHelpIcon.TabStop = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.SetToolTip(Me.TotalLineCount, "Lines in the log")
        '
        'TextSettingsDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(640, 600)
        Me.Controls.Add(Me.SplitHelpIcon)
        Me.Controls.Add(Me.SplitButton)
        Me.Controls.Add(Me.LogLanguageButton)
        Me.Controls.Add(Me.HiliteLabel)
        Me.Controls.Add(Me.cBtn2_Hilite)
        Me.Controls.Add(Me.BkgLabel)
        Me.Controls.Add(Me.cBtn2_Background)
        Me.Controls.Add(Me.FontSample)
        Me.Controls.Add(Me.FontButton)
        Me.Controls.Add(Me.Guideline4)
        Me.Controls.Add(Me.AllLines)
        Me.Controls.Add(Me.ckDateString)
        Me.Controls.Add(Me.ckDateStamp)
        Me.Controls.Add(Me.Date2Label)
        Me.Controls.Add(Me.Date1Label)
        Me.Controls.Add(Me.NightButton)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.ToDateLabel)
        Me.Controls.Add(Me.MorningButton)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.FromDateLabel)
        Me.Controls.Add(Me.AllDates)
        Me.Controls.Add(Me.Guideline3)
        Me.Controls.Add(Me.ckKeyWord0)
        Me.Controls.Add(Me.ckKey0)
        Me.Controls.Add(Me.cBtn_Not)
        Me.Controls.Add(Me.ckKeyWord3)
        Me.Controls.Add(Me.ckKey3)
        Me.Controls.Add(Me.cBtn_Key3)
        Me.Controls.Add(Me.ckKeyWord2)
        Me.Controls.Add(Me.ckKey2)
        Me.Controls.Add(Me.cBtn_Key2)
        Me.Controls.Add(Me.ckKeyWord1)
        Me.Controls.Add(Me.ckKey1)
        Me.Controls.Add(Me.cBtn_Key1)
        Me.Controls.Add(Me.Guideline2)
        Me.Controls.Add(Me.ckDeath)
        Me.Controls.Add(Me.cBtn_Death)
        Me.Controls.Add(Me.ckZoning)
        Me.Controls.Add(Me.cBtn_Zoning)
        Me.Controls.Add(Me.ckLogin)
        Me.Controls.Add(Me.cBtn_Login)
        Me.Controls.Add(Me.ckRandom)
        Me.Controls.Add(Me.cBtn_Random)
        Me.Controls.Add(Me.ckCollect)
        Me.Controls.Add(Me.cBtn_Collect)
        Me.Controls.Add(Me.ckAchieve)
        Me.Controls.Add(Me.cBtn_Achieve)
        Me.Controls.Add(Me.ckDisco)
        Me.Controls.Add(Me.cBtn_Disco)
        Me.Controls.Add(Me.ckSkillup)
        Me.Controls.Add(Me.cBtn_Skillup)
        Me.Controls.Add(Me.ckHarvest)
        Me.Controls.Add(Me.cBtn_Harvest)
        Me.Controls.Add(Me.ckXP)
        Me.Controls.Add(Me.cBtn_XP)
        Me.Controls.Add(Me.ckVendor)
        Me.Controls.Add(Me.cBtn_Vendor)
        Me.Controls.Add(Me.ckBroker)
        Me.Controls.Add(Me.cBtn_Broker)
        Me.Controls.Add(Me.ckBanking)
        Me.Controls.Add(Me.cBtn_Banking)
        Me.Controls.Add(Me.ckLoot)
        Me.Controls.Add(Me.cBtn_Loot)
        Me.Controls.Add(Me.ckChannel)
        Me.Controls.Add(Me.cBtn_Channel)
        Me.Controls.Add(Me.ckOOC)
        Me.Controls.Add(Me.cBtn_OOC)
        Me.Controls.Add(Me.ckShout)
        Me.Controls.Add(Me.cBtn_Shout)
        Me.Controls.Add(Me.ckOfficer)
        Me.Controls.Add(Me.cBtn_Officer)
        Me.Controls.Add(Me.ckGuildChat)
        Me.Controls.Add(Me.cBtn_GuildChat)
        Me.Controls.Add(Me.ckRaidChat)
        Me.Controls.Add(Me.cBtn_RaidChat)
        Me.Controls.Add(Me.ckGroupChat)
        Me.Controls.Add(Me.cBtn_GroupChat)
        Me.Controls.Add(Me.ckTells)
        Me.Controls.Add(Me.cBtn_Tells)
        Me.Controls.Add(Me.ckSay)
        Me.Controls.Add(Me.cBtn_Say)
        Me.Controls.Add(Me.ckChannelFromYou)
        Me.Controls.Add(Me.cBtn_ChannelFromYou)
        Me.Controls.Add(Me.ckOOCFromYou)
        Me.Controls.Add(Me.cBtn_OOCFromYou)
        Me.Controls.Add(Me.ckShoutFromYou)
        Me.Controls.Add(Me.cBtn_ShoutFromYou)
        Me.Controls.Add(Me.ckOfficerFromYou)
        Me.Controls.Add(Me.cBtn_OfficerFromYou)
        Me.Controls.Add(Me.ckGuildChatFromYou)
        Me.Controls.Add(Me.cBtn_GuildChatFromYou)
        Me.Controls.Add(Me.ckRaidChatFromYou)
        Me.Controls.Add(Me.cBtn_RaidChatFromYou)
        Me.Controls.Add(Me.ckGroupChatFromYou)
        Me.Controls.Add(Me.cBtn_GroupChatFromYou)
        Me.Controls.Add(Me.ckTellsFromYou)
        Me.Controls.Add(Me.cBtn_TellsFromYou)
        Me.Controls.Add(Me.ckSayFromYou)
        Me.Controls.Add(Me.cBtn_SayFromYou)
        Me.Controls.Add(Me.ckFromAll)
        Me.Controls.Add(Me.ckFromOthers)
        Me.Controls.Add(Me.ckFromYou)
        Me.Controls.Add(Me.Guideline1)
        Me.Controls.Add(Me.LogPathBrowseButton)
        Me.Controls.Add(Me.LogPathLabel)
        Me.Controls.Add(Me.TotalLineCount)
        Me.Controls.Add(Me.TextCharacterLabel)
        Me.Controls.Add(Me.SelectLogLabel)
        Me.Controls.Add(Me.LoadLogBtn)
        Me.Controls.Add(Me.TextLogLabel)
        Me.Controls.Add(Me.ChatLogLabel)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TextSettingsDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Chat Log Settings"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.SplitHelpIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ckRandom As System.Windows.Forms.CheckBox
    Friend WithEvents ckRaidChatFromYou As System.Windows.Forms.CheckBox
    Friend WithEvents ckRaidChat As System.Windows.Forms.CheckBox
    Friend WithEvents ckGuildChatFromYou As System.Windows.Forms.CheckBox
    Friend WithEvents ckGuildChat As System.Windows.Forms.CheckBox
    Friend WithEvents ckTellsFromYou As System.Windows.Forms.CheckBox
    Friend WithEvents ckTells As System.Windows.Forms.CheckBox
    Friend WithEvents AllDates As System.Windows.Forms.CheckBox
    Friend WithEvents ToDateLabel As System.Windows.Forms.Label
    Friend WithEvents FromDateLabel As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ckSayFromYou As System.Windows.Forms.CheckBox
    Friend WithEvents ckSay As System.Windows.Forms.CheckBox
    Friend WithEvents ckDateStamp As System.Windows.Forms.CheckBox
    Friend WithEvents ckDateString As System.Windows.Forms.CheckBox
    Friend WithEvents LogPathBrowseButton As System.Windows.Forms.Button
    Friend WithEvents LogPathLabel As System.Windows.Forms.TextBox
    Friend WithEvents ChatLogLabel As System.Windows.Forms.Label
    Friend WithEvents LoadLogBtn As System.Windows.Forms.Button
    Friend WithEvents TextLogLabel As System.Windows.Forms.TextBox
    Friend WithEvents Date1Label As System.Windows.Forms.Label
    Friend WithEvents Date2Label As System.Windows.Forms.Label
    Friend WithEvents ckLoot As System.Windows.Forms.CheckBox
    Friend WithEvents ckShoutFromYou As System.Windows.Forms.CheckBox
    Friend WithEvents ckShout As System.Windows.Forms.CheckBox
    Friend WithEvents ckOOC As System.Windows.Forms.CheckBox
    Friend WithEvents ckOOCFromYou As System.Windows.Forms.CheckBox
    Friend WithEvents ckBanking As System.Windows.Forms.CheckBox
    Friend WithEvents ckKey1 As System.Windows.Forms.CheckBox
    Friend WithEvents ckKey2 As System.Windows.Forms.CheckBox
    Friend WithEvents ckKey3 As System.Windows.Forms.CheckBox
    Friend WithEvents ckKeyWord1 As System.Windows.Forms.TextBox
    Friend WithEvents ckKeyWord2 As System.Windows.Forms.TextBox
    Friend WithEvents ckKeyWord3 As System.Windows.Forms.TextBox
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents cBtn_SayFromYou As System.Windows.Forms.Button
    Friend WithEvents cBtn_TellsFromYou As System.Windows.Forms.Button
    Friend WithEvents cBtn_RaidChatFromYou As System.Windows.Forms.Button
    Friend WithEvents cBtn_GuildChatFromYou As System.Windows.Forms.Button
    Friend WithEvents cBtn_OOCFromYou As System.Windows.Forms.Button
    Friend WithEvents cBtn_ShoutFromYou As System.Windows.Forms.Button
    Friend WithEvents cBtn_Shout As System.Windows.Forms.Button
    Friend WithEvents cBtn_OOC As System.Windows.Forms.Button
    Friend WithEvents cBtn_GuildChat As System.Windows.Forms.Button
    Friend WithEvents cBtn_RaidChat As System.Windows.Forms.Button
    Friend WithEvents cBtn_Tells As System.Windows.Forms.Button
    Friend WithEvents cBtn_Say As System.Windows.Forms.Button
End Class
