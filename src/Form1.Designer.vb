Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ExpandLabel = New System.Windows.Forms.Label()
        Me.SearchText = New System.Windows.Forms.TextBox()
        Me.SearchButton = New System.Windows.Forms.Button()
        Me.BankBkg = New System.Windows.Forms.Label()
        Me.ClearSearch = New System.Windows.Forms.Button()
        Me.SearchStatus = New System.Windows.Forms.Label()
        Me.ExportButton = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SettingsButton = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExpandCharacterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpandAllCharacterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CollapseCharacterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RemoveCharacterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExpandToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpandAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CollapseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CharLabel = New System.Windows.Forms.Label()
        Me.BankLabel = New System.Windows.Forms.Label()
        Me.SBankLabel = New System.Windows.Forms.Label()
        Me.VaultLabel = New System.Windows.Forms.Label()
        Me.HelpBtn = New System.Windows.Forms.Button()
        Me.XShow0000 = New System.Windows.Forms.Label()
        Me.Show0100 = New System.Windows.Forms.Label()
        Me.Show0101 = New System.Windows.Forms.Label()
        Me.Show0102 = New System.Windows.Forms.Label()
        Me.Show0103 = New System.Windows.Forms.Label()
        Me.Show0104 = New System.Windows.Forms.Label()
        Me.Show0105 = New System.Windows.Forms.Label()
        Me.Show0200 = New System.Windows.Forms.Label()
        Me.Show0201 = New System.Windows.Forms.Label()
        Me.Show0202 = New System.Windows.Forms.Label()
        Me.Show0203 = New System.Windows.Forms.Label()
        Me.Show0204 = New System.Windows.Forms.Label()
        Me.Show0205 = New System.Windows.Forms.Label()
        Me.Show0206 = New System.Windows.Forms.Label()
        Me.Show0207 = New System.Windows.Forms.Label()
        Me.Show0208 = New System.Windows.Forms.Label()
        Me.Show0209 = New System.Windows.Forms.Label()
        Me.Show0210 = New System.Windows.Forms.Label()
        Me.Show0211 = New System.Windows.Forms.Label()
        Me.Show0300 = New System.Windows.Forms.Label()
        Me.Show0301 = New System.Windows.Forms.Label()
        Me.Show0302 = New System.Windows.Forms.Label()
        Me.Show0303 = New System.Windows.Forms.Label()
        Me.Show0304 = New System.Windows.Forms.Label()
        Me.Show0305 = New System.Windows.Forms.Label()
        Me.Show0306 = New System.Windows.Forms.Label()
        Me.Show0307 = New System.Windows.Forms.Label()
        Me.Show0400 = New System.Windows.Forms.Label()
        Me.Show0401 = New System.Windows.Forms.Label()
        Me.Show0402 = New System.Windows.Forms.Label()
        Me.Show0403 = New System.Windows.Forms.Label()
        Me.Show0404 = New System.Windows.Forms.Label()
        Me.Show0405 = New System.Windows.Forms.Label()
        Me.Marker = New System.Windows.Forms.PictureBox()
        Me.pic_Persona = New System.Windows.Forms.PictureBox()
        Me.pic_Bank = New System.Windows.Forms.PictureBox()
        Me.pic_SBank = New System.Windows.Forms.PictureBox()
        Me.pic_Vault = New System.Windows.Forms.PictureBox()
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ZamToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EQ2WikiaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LootDBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClipboardLinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinkLabel = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.avatar_svr = New System.Windows.Forms.Label()
        Me.avatar_char = New System.Windows.Forms.Label()
        Me.PaperDoll = New System.Windows.Forms.PictureBox()
        Me.ResultsOnly = New System.Windows.Forms.CheckBox()
        Me.TreeView4 = New System.Windows.Forms.TreeView()
        Me.Show0000 = New System.Windows.Forms.PictureBox()
        Me.pic_Inventory = New System.Windows.Forms.PictureBox()
        Me.Marker2 = New System.Windows.Forms.PictureBox()
        Me.Show00 = New System.Windows.Forms.Label()
        Me.Show01 = New System.Windows.Forms.Label()
        Me.Show02 = New System.Windows.Forms.Label()
        Me.Show03 = New System.Windows.Forms.Label()
        Me.Show04 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TextClearSearch = New System.Windows.Forms.Button()
        Me.TextSearchText = New System.Windows.Forms.TextBox()
        Me.TextSearchButton = New System.Windows.Forms.Button()
        Me.Prev = New System.Windows.Forms.Button()
        Me.Seek = New System.Windows.Forms.Button()
        Me.TextResultsOnly = New System.Windows.Forms.CheckBox()
        Me.ChatLogProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.TextSearchStatus = New System.Windows.Forms.Label()
        Me.TextSettingsButton = New System.Windows.Forms.Button()
        Me.TextExportButton = New System.Windows.Forms.Button()
        Me.TextHelpBtn = New System.Windows.Forms.Button()
        Me.TextStatusBar = New System.Windows.Forms.Label()
        Me.TreeView3 = New System.Windows.Forms.TreeView()
        Me.TreeView2 = New System.Windows.Forms.TreeView()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        CType(Me.Marker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Persona, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Bank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_SBank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Vault, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.PaperDoll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Show0000, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic_Inventory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Marker2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        Me.OpenFileDialog1.Filter = "Text files|*.txt|All files|*.*"
        '
        'TreeView1
        '
        Me.TreeView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeView1.Location = New System.Drawing.Point(243, 31)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(375, 598)
        Me.TreeView1.TabIndex = _Broker3
        '
        'ExpandLabel
        '
        Me.ExpandLabel.AutoSize = True
        Me.ExpandLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ExpandLabel.Location = New System.Drawing.Point(274, 10)
        Me.ExpandLabel.Name = "ExpandLabel"
        Me.ExpandLabel.Size = New System.Drawing.Size(_Login2, 13)
        Me.ExpandLabel.TabIndex = 3
        Me.ExpandLabel.Text = "+ Expand All"
        '
        'SearchText
        '
        Me.SearchText.Location = New System.Drawing.Point(27, 7)
        Me.SearchText.Name = "SearchText"
        Me.SearchText.Size = New System.Drawing.Size(155, 20)
        Me.SearchText.TabIndex = 1
        '
        'SearchButton
        '
        Me.SearchButton.Location = New System.Drawing.Point(186, 6)
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.Size = New System.Drawing.Size(_Harvest2, 21)
        Me.SearchButton.TabIndex = 2
        Me.SearchButton.Text = "Search"
        Me.SearchButton.UseVisualStyleBackColor = True
        '
        'BankBkg
        '
        Me.BankBkg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.BankBkg.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BankBkg.Location = New System.Drawing.Point(0, 31)
        Me.BankBkg.Name = "BankBkg"
        Me.BankBkg.Size = New System.Drawing.Size(237, 620)
        Me.BankBkg.TabIndex = _XP5
        '
        'ClearSearch
        '
        Me.ClearSearch.BackgroundImage = CType(resources.GetObject("ClearSearch.BackgroundImage"), System.Drawing.Image)
        Me.ClearSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClearSearch.Location = New System.Drawing.Point(3, 6)
        Me.ClearSearch.Name = "ClearSearch"
        Me.ClearSearch.Size = New System.Drawing.Size(21, 21)
        Me.ClearSearch.TabIndex = 0
        Me.ClearSearch.UseVisualStyleBackColor = True
        '
        'SearchStatus
        '
        Me.SearchStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchStatus.Location = New System.Drawing.Point(346, 7)
        Me.SearchStatus.Name = "SearchStatus"
        Me.SearchStatus.Size = New System.Drawing.Size(180, 19)
        Me.SearchStatus.TabIndex = _Disco2
        Me.SearchStatus.Text = "999 matches found."
        Me.SearchStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ExportButton
        '
        Me.ExportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExportButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.ExportButton.BackgroundImage = My.Resources.Resources.diskicon
        Me.ExportButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ExportButton.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.ExportButton.FlatAppearance.BorderSize = 0
        Me.ExportButton.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.ExportButton.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.ExportButton.Location = New System.Drawing.Point(560, 4)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(25, 25)
        Me.ExportButton.TabIndex = 5
        Me.ExportButton.UseVisualStyleBackColor = True
        '
        'SettingsButton
        '
        Me.SettingsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SettingsButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.SettingsButton.BackgroundImage = My.Resources.Resources.gearicon
        Me.SettingsButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SettingsButton.Location = New System.Drawing.Point(532, 4)
        Me.SettingsButton.Name = "SettingsButton"
        Me.SettingsButton.Size = New System.Drawing.Size(25, 25)
        Me.SettingsButton.TabIndex = 4
        Me.SettingsButton.UseVisualStyleBackColor = True
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "Select your EverQuest II game folder:"
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExpandCharacterToolStripMenuItem, Me.ExpandAllCharacterToolStripMenuItem, Me.CollapseCharacterToolStripMenuItem, Me.ToolStripSeparator1, Me.RemoveCharacterToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(128, 98)
        '
        'ExpandCharacterToolStripMenuItem
        '
        Me.ExpandCharacterToolStripMenuItem.Name = "ExpandCharacterToolStripMenuItem"
        Me.ExpandCharacterToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.ExpandCharacterToolStripMenuItem.Text = "Expand"
        '
        'ExpandAllCharacterToolStripMenuItem
        '
        Me.ExpandAllCharacterToolStripMenuItem.Name = "ExpandAllCharacterToolStripMenuItem"
        Me.ExpandAllCharacterToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.ExpandAllCharacterToolStripMenuItem.Text = "Expand all"
        '
        'CollapseCharacterToolStripMenuItem
        '
        Me.CollapseCharacterToolStripMenuItem.Name = "CollapseCharacterToolStripMenuItem"
        Me.CollapseCharacterToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.CollapseCharacterToolStripMenuItem.Text = "Collapse"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(124, 6)
        '
        'RemoveCharacterToolStripMenuItem
        '
        Me.RemoveCharacterToolStripMenuItem.Name = "RemoveCharacterToolStripMenuItem"
        Me.RemoveCharacterToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.RemoveCharacterToolStripMenuItem.Text = "Remove"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExpandToolStripMenuItem, Me.ExpandAllToolStripMenuItem, Me.CollapseToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(128, _Death2)
        '
        'ExpandToolStripMenuItem
        '
        Me.ExpandToolStripMenuItem.Name = "ExpandToolStripMenuItem"
        Me.ExpandToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.ExpandToolStripMenuItem.Text = "Expand"
        '
        'ExpandAllToolStripMenuItem
        '
        Me.ExpandAllToolStripMenuItem.Name = "ExpandAllToolStripMenuItem"
        Me.ExpandAllToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.ExpandAllToolStripMenuItem.Text = "Expand all"
        '
        'CollapseToolStripMenuItem
        '
        Me.CollapseToolStripMenuItem.Name = "CollapseToolStripMenuItem"
        Me.CollapseToolStripMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.CollapseToolStripMenuItem.Text = "Collapse"
        '
        'CharLabel
        '
        Me.CharLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CharLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CharLabel.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CharLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(220, Byte), Integer), _Death2)
        Me.CharLabel.Location = New System.Drawing.Point(8, 436)
        Me.CharLabel.Name = "CharLabel"
        Me.CharLabel.Size = New System.Drawing.Size(34, 23)
        Me.CharLabel.TabIndex = 7
        Me.CharLabel.Text = "no character"
        Me.CharLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CharLabel.Visible = False
        '
        'BankLabel
        '
        Me.BankLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.BankLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.BankLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BankLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(220, Byte), Integer), _Death2)
        Me.BankLabel.Location = New System.Drawing.Point(_Achieve, 354)
        Me.BankLabel.Name = "BankLabel"
        Me.BankLabel.Size = New System.Drawing.Size(139, 18)
        Me.BankLabel.TabIndex = 15
        Me.BankLabel.Text = "Bank"
        Me.BankLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SBankLabel
        '
        Me.SBankLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.SBankLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SBankLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SBankLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(220, Byte), Integer), _Death2)
        Me.SBankLabel.Location = New System.Drawing.Point(_Achieve, 479)
        Me.SBankLabel.Name = "SBankLabel"
        Me.SBankLabel.Size = New System.Drawing.Size(139, 18)
        Me.SBankLabel.TabIndex = 28
        Me.SBankLabel.Text = "Shared"
        Me.SBankLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'VaultLabel
        '
        Me.VaultLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.VaultLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.VaultLabel.Font = New System.Drawing.Font("Times New Roman", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VaultLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(220, Byte), Integer), _Death2)
        Me.VaultLabel.Location = New System.Drawing.Point(21, 578)
        Me.VaultLabel.Name = "VaultLabel"
        Me.VaultLabel.Size = New System.Drawing.Size(195, 18)
        Me.VaultLabel.TabIndex = _Harvest8
        Me.VaultLabel.Text = "House Vault"
        Me.VaultLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'HelpBtn
        '
        Me.HelpBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpBtn.BackgroundImage = My.Resources.Resources.helpicon
        Me.HelpBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.HelpBtn.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.HelpBtn.FlatAppearance.BorderSize = 0
        Me.HelpBtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.HelpBtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.HelpBtn.Location = New System.Drawing.Point(588, 4)
        Me.HelpBtn.Name = "HelpBtn"
        Me.HelpBtn.Size = New System.Drawing.Size(25, 25)
        Me.HelpBtn.TabIndex = 6
        Me.HelpBtn.Text = " "
        Me.HelpBtn.UseVisualStyleBackColor = True
        '
        'XShow0000
        '
        Me.XShow0000.Cursor = System.Windows.Forms.Cursors.Hand
        Me.XShow0000.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XShow0000.ForeColor = System.Drawing.Color.LimeGreen
        Me.XShow0000.Location = New System.Drawing.Point(10, 474)
        Me.XShow0000.Name = "XShow0000"
        Me.XShow0000.Size = New System.Drawing.Size(27, 31)
        Me.XShow0000.TabIndex = 8
        Me.XShow0000.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.XShow0000.Visible = False
        '
        'Show0100
        '
        Me.Show0100.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0100.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0100.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0100.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0100.Image = My.Resources.Resources.backpack
        Me.Show0100.Location = New System.Drawing.Point(27, 308)
        Me.Show0100.Name = "Show0100"
        Me.Show0100.Size = New System.Drawing.Size(26, 26)
        Me.Show0100.TabIndex = 9
        Me.Show0100.Text = "1"
        Me.Show0100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0101
        '
        Me.Show0101.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0101.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0101.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0101.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0101.Image = CType(resources.GetObject("Show0101.Image"), System.Drawing.Image)
        Me.Show0101.Location = New System.Drawing.Point(_Harvest10, 308)
        Me.Show0101.Name = "Show0101"
        Me.Show0101.Size = New System.Drawing.Size(26, 26)
        Me.Show0101.TabIndex = 10
        Me.Show0101.Text = "2"
        Me.Show0101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0102
        '
        Me.Show0102.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0102.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0102.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0102.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0102.Image = CType(resources.GetObject("Show0102.Image"), System.Drawing.Image)
        Me.Show0102.Location = New System.Drawing.Point(91, 308)
        Me.Show0102.Name = "Show0102"
        Me.Show0102.Size = New System.Drawing.Size(26, 26)
        Me.Show0102.TabIndex = 11
        Me.Show0102.Text = "3"
        Me.Show0102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0103
        '
        Me.Show0103.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0103.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0103.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0103.Image = CType(resources.GetObject("Show0103.Image"), System.Drawing.Image)
        Me.Show0103.Location = New System.Drawing.Point(123, 308)
        Me.Show0103.Name = "Show0103"
        Me.Show0103.Size = New System.Drawing.Size(26, 26)
        Me.Show0103.TabIndex = 12
        Me.Show0103.Text = "4"
        Me.Show0103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0104
        '
        Me.Show0104.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0104.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0104.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0104.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0104.Image = CType(resources.GetObject("Show0104.Image"), System.Drawing.Image)
        Me.Show0104.Location = New System.Drawing.Point(155, 308)
        Me.Show0104.Name = "Show0104"
        Me.Show0104.Size = New System.Drawing.Size(26, 26)
        Me.Show0104.TabIndex = 13
        Me.Show0104.Text = "5"
        Me.Show0104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0105
        '
        Me.Show0105.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0105.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0105.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0105.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0105.Image = CType(resources.GetObject("Show0105.Image"), System.Drawing.Image)
        Me.Show0105.Location = New System.Drawing.Point(187, 308)
        Me.Show0105.Name = "Show0105"
        Me.Show0105.Size = New System.Drawing.Size(26, 26)
        Me.Show0105.TabIndex = 14
        Me.Show0105.Text = "6"
        Me.Show0105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0200
        '
        Me.Show0200.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0200.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0200.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0200.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0200.Image = CType(resources.GetObject("Show0200.Image"), System.Drawing.Image)
        Me.Show0200.Location = New System.Drawing.Point(_Harvest9, 375)
        Me.Show0200.Name = "Show0200"
        Me.Show0200.Size = New System.Drawing.Size(26, 26)
        Me.Show0200.TabIndex = 16
        Me.Show0200.Text = "1"
        Me.Show0200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0201
        '
        Me.Show0201.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0201.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0201.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0201.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0201.Image = CType(resources.GetObject("Show0201.Image"), System.Drawing.Image)
        Me.Show0201.Location = New System.Drawing.Point(90, 375)
        Me.Show0201.Name = "Show0201"
        Me.Show0201.Size = New System.Drawing.Size(26, 26)
        Me.Show0201.TabIndex = 17
        Me.Show0201.Text = "2"
        Me.Show0201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0202
        '
        Me.Show0202.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0202.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0202.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0202.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0202.Image = CType(resources.GetObject("Show0202.Image"), System.Drawing.Image)
        Me.Show0202.Location = New System.Drawing.Point(122, 375)
        Me.Show0202.Name = "Show0202"
        Me.Show0202.Size = New System.Drawing.Size(26, 26)
        Me.Show0202.TabIndex = 18
        Me.Show0202.Text = "3"
        Me.Show0202.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0203
        '
        Me.Show0203.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0203.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0203.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0203.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0203.Image = CType(resources.GetObject("Show0203.Image"), System.Drawing.Image)
        Me.Show0203.Location = New System.Drawing.Point(154, 375)
        Me.Show0203.Name = "Show0203"
        Me.Show0203.Size = New System.Drawing.Size(26, 26)
        Me.Show0203.TabIndex = 19
        Me.Show0203.Text = "4"
        Me.Show0203.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0204
        '
        Me.Show0204.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0204.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0204.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0204.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0204.Image = CType(resources.GetObject("Show0204.Image"), System.Drawing.Image)
        Me.Show0204.Location = New System.Drawing.Point(_Harvest10, 405)
        Me.Show0204.Name = "Show0204"
        Me.Show0204.Size = New System.Drawing.Size(26, 26)
        Me.Show0204.TabIndex = 20
        Me.Show0204.Text = "5"
        Me.Show0204.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0205
        '
        Me.Show0205.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0205.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0205.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0205.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0205.Image = CType(resources.GetObject("Show0205.Image"), System.Drawing.Image)
        Me.Show0205.Location = New System.Drawing.Point(91, 405)
        Me.Show0205.Name = "Show0205"
        Me.Show0205.Size = New System.Drawing.Size(26, 26)
        Me.Show0205.TabIndex = 21
        Me.Show0205.Text = "6"
        Me.Show0205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0206
        '
        Me.Show0206.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0206.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0206.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0206.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0206.Image = CType(resources.GetObject("Show0206.Image"), System.Drawing.Image)
        Me.Show0206.Location = New System.Drawing.Point(123, 405)
        Me.Show0206.Name = "Show0206"
        Me.Show0206.Size = New System.Drawing.Size(26, 26)
        Me.Show0206.TabIndex = 22
        Me.Show0206.Text = "7"
        Me.Show0206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0207
        '
        Me.Show0207.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0207.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0207.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0207.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0207.Image = CType(resources.GetObject("Show0207.Image"), System.Drawing.Image)
        Me.Show0207.Location = New System.Drawing.Point(155, 405)
        Me.Show0207.Name = "Show0207"
        Me.Show0207.Size = New System.Drawing.Size(26, 26)
        Me.Show0207.TabIndex = 23
        Me.Show0207.Text = "8"
        Me.Show0207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0208
        '
        Me.Show0208.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0208.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0208.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0208.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0208.Image = CType(resources.GetObject("Show0208.Image"), System.Drawing.Image)
        Me.Show0208.Location = New System.Drawing.Point(_Harvest10, 436)
        Me.Show0208.Name = "Show0208"
        Me.Show0208.Size = New System.Drawing.Size(26, 26)
        Me.Show0208.TabIndex = 24
        Me.Show0208.Text = "9"
        Me.Show0208.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0209
        '
        Me.Show0209.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0209.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0209.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0209.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0209.Image = CType(resources.GetObject("Show0209.Image"), System.Drawing.Image)
        Me.Show0209.Location = New System.Drawing.Point(91, 436)
        Me.Show0209.Name = "Show0209"
        Me.Show0209.Size = New System.Drawing.Size(26, 26)
        Me.Show0209.TabIndex = 25
        Me.Show0209.Text = "10"
        Me.Show0209.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0210
        '
        Me.Show0210.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0210.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0210.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0210.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0210.Image = CType(resources.GetObject("Show0210.Image"), System.Drawing.Image)
        Me.Show0210.Location = New System.Drawing.Point(123, 436)
        Me.Show0210.Name = "Show0210"
        Me.Show0210.Size = New System.Drawing.Size(26, 26)
        Me.Show0210.TabIndex = 26
        Me.Show0210.Text = "11"
        Me.Show0210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0211
        '
        Me.Show0211.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0211.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0211.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0211.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0211.Image = CType(resources.GetObject("Show0211.Image"), System.Drawing.Image)
        Me.Show0211.Location = New System.Drawing.Point(155, 436)
        Me.Show0211.Name = "Show0211"
        Me.Show0211.Size = New System.Drawing.Size(26, 26)
        Me.Show0211.TabIndex = 27
        Me.Show0211.Text = "12"
        Me.Show0211.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0300
        '
        Me.Show0300.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0300.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0300.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0300.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0300.Image = CType(resources.GetObject("Show0300.Image"), System.Drawing.Image)
        Me.Show0300.Location = New System.Drawing.Point(_Harvest9, 501)
        Me.Show0300.Name = "Show0300"
        Me.Show0300.Size = New System.Drawing.Size(26, 26)
        Me.Show0300.TabIndex = 29
        Me.Show0300.Text = "1"
        Me.Show0300.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0301
        '
        Me.Show0301.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0301.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0301.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0301.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0301.Image = CType(resources.GetObject("Show0301.Image"), System.Drawing.Image)
        Me.Show0301.Location = New System.Drawing.Point(90, 501)
        Me.Show0301.Name = "Show0301"
        Me.Show0301.Size = New System.Drawing.Size(26, 26)
        Me.Show0301.TabIndex = 30
        Me.Show0301.Text = "2"
        Me.Show0301.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0302
        '
        Me.Show0302.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0302.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0302.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0302.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0302.Image = CType(resources.GetObject("Show0302.Image"), System.Drawing.Image)
        Me.Show0302.Location = New System.Drawing.Point(122, 501)
        Me.Show0302.Name = "Show0302"
        Me.Show0302.Size = New System.Drawing.Size(26, 26)
        Me.Show0302.TabIndex = 31
        Me.Show0302.Text = "3"
        Me.Show0302.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0303
        '
        Me.Show0303.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0303.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0303.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0303.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0303.Image = CType(resources.GetObject("Show0303.Image"), System.Drawing.Image)
        Me.Show0303.Location = New System.Drawing.Point(154, 501)
        Me.Show0303.Name = "Show0303"
        Me.Show0303.Size = New System.Drawing.Size(26, 26)
        Me.Show0303.TabIndex = 32
        Me.Show0303.Text = "4"
        Me.Show0303.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0304
        '
        Me.Show0304.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0304.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0304.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0304.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0304.Image = CType(resources.GetObject("Show0304.Image"), System.Drawing.Image)
        Me.Show0304.Location = New System.Drawing.Point(_Harvest8, 532)
        Me.Show0304.Name = "Show0304"
        Me.Show0304.Size = New System.Drawing.Size(26, 26)
        Me.Show0304.TabIndex = 33
        Me.Show0304.Text = "5"
        Me.Show0304.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0305
        '
        Me.Show0305.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0305.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0305.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0305.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0305.Image = CType(resources.GetObject("Show0305.Image"), System.Drawing.Image)
        Me.Show0305.Location = New System.Drawing.Point(89, 532)
        Me.Show0305.Name = "Show0305"
        Me.Show0305.Size = New System.Drawing.Size(26, 26)
        Me.Show0305.TabIndex = 34
        Me.Show0305.Text = "6"
        Me.Show0305.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0306
        '
        Me.Show0306.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0306.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0306.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0306.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0306.Image = CType(resources.GetObject("Show0306.Image"), System.Drawing.Image)
        Me.Show0306.Location = New System.Drawing.Point(121, 532)
        Me.Show0306.Name = "Show0306"
        Me.Show0306.Size = New System.Drawing.Size(26, 26)
        Me.Show0306.TabIndex = 35
        Me.Show0306.Text = "7"
        Me.Show0306.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0307
        '
        Me.Show0307.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0307.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0307.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0307.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0307.Image = CType(resources.GetObject("Show0307.Image"), System.Drawing.Image)
        Me.Show0307.Location = New System.Drawing.Point(153, 532)
        Me.Show0307.Name = "Show0307"
        Me.Show0307.Size = New System.Drawing.Size(26, 26)
        Me.Show0307.TabIndex = _Broker2
        Me.Show0307.Text = "8"
        Me.Show0307.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0400
        '
        Me.Show0400.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0400.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0400.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0400.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0400.Image = CType(resources.GetObject("Show0400.Image"), System.Drawing.Image)
        Me.Show0400.Location = New System.Drawing.Point(25, 600)
        Me.Show0400.Name = "Show0400"
        Me.Show0400.Size = New System.Drawing.Size(26, 26)
        Me.Show0400.TabIndex = 30
        Me.Show0400.Text = "1"
        Me.Show0400.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0401
        '
        Me.Show0401.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0401.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0401.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0401.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0401.Image = CType(resources.GetObject("Show0401.Image"), System.Drawing.Image)
        Me.Show0401.Location = New System.Drawing.Point(_Harvest8, 600)
        Me.Show0401.Name = "Show0401"
        Me.Show0401.Size = New System.Drawing.Size(26, 26)
        Me.Show0401.TabIndex = 31
        Me.Show0401.Text = "2"
        Me.Show0401.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0402
        '
        Me.Show0402.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0402.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0402.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0402.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0402.Image = CType(resources.GetObject("Show0402.Image"), System.Drawing.Image)
        Me.Show0402.Location = New System.Drawing.Point(89, 600)
        Me.Show0402.Name = "Show0402"
        Me.Show0402.Size = New System.Drawing.Size(26, 26)
        Me.Show0402.TabIndex = 32
        Me.Show0402.Text = "3"
        Me.Show0402.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0403
        '
        Me.Show0403.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0403.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0403.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0403.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0403.Image = CType(resources.GetObject("Show0403.Image"), System.Drawing.Image)
        Me.Show0403.Location = New System.Drawing.Point(121, 600)
        Me.Show0403.Name = "Show0403"
        Me.Show0403.Size = New System.Drawing.Size(26, 26)
        Me.Show0403.TabIndex = 33
        Me.Show0403.Text = "4"
        Me.Show0403.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0404
        '
        Me.Show0404.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0404.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0404.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0404.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0404.Image = CType(resources.GetObject("Show0404.Image"), System.Drawing.Image)
        Me.Show0404.Location = New System.Drawing.Point(153, 600)
        Me.Show0404.Name = "Show0404"
        Me.Show0404.Size = New System.Drawing.Size(26, 26)
        Me.Show0404.TabIndex = 34
        Me.Show0404.Text = "5"
        Me.Show0404.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Show0405
        '
        Me.Show0405.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.Show0405.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0405.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Show0405.ForeColor = System.Drawing.Color.LimeGreen
        Me.Show0405.Image = CType(resources.GetObject("Show0405.Image"), System.Drawing.Image)
        Me.Show0405.Location = New System.Drawing.Point(185, 600)
        Me.Show0405.Name = "Show0405"
        Me.Show0405.Size = New System.Drawing.Size(26, 26)
        Me.Show0405.TabIndex = 35
        Me.Show0405.Text = "6"
        Me.Show0405.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Marker
        '
        Me.Marker.BackColor = System.Drawing.Color.Yellow
        Me.Marker.Location = New System.Drawing.Point(7, 351)
        Me.Marker.Name = "Marker"
        Me.Marker.Size = New System.Drawing.Size(30, 30)
        Me.Marker.TabIndex = _Harvest5
        Me.Marker.TabStop = False
        Me.Marker.Visible = False
        '
        'pic_Persona
        '
        Me.pic_Persona.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.pic_Persona.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_Persona.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pic_Persona.Location = New System.Drawing.Point(20, _XP3)
        Me.pic_Persona.Name = "pic_Persona"
        Me.pic_Persona.Size = New System.Drawing.Size(200, 300)
        Me.pic_Persona.TabIndex = 4
        Me.pic_Persona.TabStop = False
        '
        'pic_Bank
        '
        Me.pic_Bank.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.pic_Bank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_Bank.Location = New System.Drawing.Point(_Disco2, 351)
        Me.pic_Bank.Name = "pic_Bank"
        Me.pic_Bank.Size = New System.Drawing.Size(143, 119)
        Me.pic_Bank.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic_Bank.TabIndex = 6
        Me.pic_Bank.TabStop = False
        '
        'pic_SBank
        '
        Me.pic_SBank.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.pic_SBank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_SBank.Location = New System.Drawing.Point(_Disco2, 477)
        Me.pic_SBank.Name = "pic_SBank"
        Me.pic_SBank.Size = New System.Drawing.Size(143, 91)
        Me.pic_SBank.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic_SBank.TabIndex = _Skillup
        Me.pic_SBank.TabStop = False
        '
        'pic_Vault
        '
        Me.pic_Vault.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.pic_Vault.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pic_Vault.Location = New System.Drawing.Point(18, 575)
        Me.pic_Vault.Name = "pic_Vault"
        Me.pic_Vault.Size = New System.Drawing.Size(200, _Collect3)
        Me.pic_Vault.TabIndex = 5
        Me.pic_Vault.TabStop = False
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ZamToolStripMenuItem, Me.EQ2WikiaToolStripMenuItem, Me.LootDBToolStripMenuItem, Me.ToolStripSeparator2, Me.ClipboardLinkToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(146, 98)
        '
        'ZamToolStripMenuItem
        '
        Me.ZamToolStripMenuItem.Name = "ZamToolStripMenuItem"
        Me.ZamToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ZamToolStripMenuItem.Text = "ZAM"
        '
        'EQ2WikiaToolStripMenuItem
        '
        Me.EQ2WikiaToolStripMenuItem.Name = "EQ2WikiaToolStripMenuItem"
        Me.EQ2WikiaToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.EQ2WikiaToolStripMenuItem.Text = "EQ2i Wikia"
        '
        'LootDBToolStripMenuItem
        '
        Me.LootDBToolStripMenuItem.Name = "LootDBToolStripMenuItem"
        Me.LootDBToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.LootDBToolStripMenuItem.Text = "LootDB"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(142, 6)
        '
        'ClipboardLinkToolStripMenuItem
        '
        Me.ClipboardLinkToolStripMenuItem.Name = "ClipboardLinkToolStripMenuItem"
        Me.ClipboardLinkToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.ClipboardLinkToolStripMenuItem.Text = "In-Game Link"
        Me.ClipboardLinkToolStripMenuItem.ToolTipText = "To paste a link to this item in-game, [Ctrl + V] in the chat window"
        '
        'LinkLabel
        '
        Me.LinkLabel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel.Location = New System.Drawing.Point(238, 632)
        Me.LinkLabel.Name = "LinkLabel"
        Me.LinkLabel.Size = New System.Drawing.Size(378, 17)
        Me.LinkLabel.TabIndex = _Harvest9
        Me.LinkLabel.Text = "Right-click an item name for Web link choices."
        Me.LinkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(0, 0)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(624, 674)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.avatar_svr)
        Me.TabPage1.Controls.Add(Me.avatar_char)
        Me.TabPage1.Controls.Add(Me.PaperDoll)
        Me.TabPage1.Controls.Add(Me.ResultsOnly)
        Me.TabPage1.Controls.Add(Me.ClearSearch)
        Me.TabPage1.Controls.Add(Me.SearchText)
        Me.TabPage1.Controls.Add(Me.SearchButton)
        Me.TabPage1.Controls.Add(Me.ExpandLabel)
        Me.TabPage1.Controls.Add(Me.SearchStatus)
        Me.TabPage1.Controls.Add(Me.SettingsButton)
        Me.TabPage1.Controls.Add(Me.ExportButton)
        Me.TabPage1.Controls.Add(Me.HelpBtn)
        Me.TabPage1.Controls.Add(Me.TreeView4)
        Me.TabPage1.Controls.Add(Me.TreeView1)
        Me.TabPage1.Controls.Add(Me.LinkLabel)
        Me.TabPage1.Controls.Add(Me.CharLabel)
        Me.TabPage1.Controls.Add(Me.BankLabel)
        Me.TabPage1.Controls.Add(Me.SBankLabel)
        Me.TabPage1.Controls.Add(Me.VaultLabel)
        Me.TabPage1.Controls.Add(Me.Show0000)
        Me.TabPage1.Controls.Add(Me.XShow0000)
        Me.TabPage1.Controls.Add(Me.Show0100)
        Me.TabPage1.Controls.Add(Me.Show0101)
        Me.TabPage1.Controls.Add(Me.Show0102)
        Me.TabPage1.Controls.Add(Me.Show0103)
        Me.TabPage1.Controls.Add(Me.Show0104)
        Me.TabPage1.Controls.Add(Me.Show0105)
        Me.TabPage1.Controls.Add(Me.Show0200)
        Me.TabPage1.Controls.Add(Me.Show0201)
        Me.TabPage1.Controls.Add(Me.Show0202)
        Me.TabPage1.Controls.Add(Me.Show0203)
        Me.TabPage1.Controls.Add(Me.Show0204)
        Me.TabPage1.Controls.Add(Me.Show0205)
        Me.TabPage1.Controls.Add(Me.Show0206)
        Me.TabPage1.Controls.Add(Me.Show0207)
        Me.TabPage1.Controls.Add(Me.Show0208)
        Me.TabPage1.Controls.Add(Me.Show0209)
        Me.TabPage1.Controls.Add(Me.Show0210)
        Me.TabPage1.Controls.Add(Me.Show0211)
        Me.TabPage1.Controls.Add(Me.Show0300)
        Me.TabPage1.Controls.Add(Me.Show0301)
        Me.TabPage1.Controls.Add(Me.Show0302)
        Me.TabPage1.Controls.Add(Me.Show0303)
        Me.TabPage1.Controls.Add(Me.Show0304)
        Me.TabPage1.Controls.Add(Me.Show0305)
        Me.TabPage1.Controls.Add(Me.Show0306)
        Me.TabPage1.Controls.Add(Me.Show0307)
        Me.TabPage1.Controls.Add(Me.Show0400)
        Me.TabPage1.Controls.Add(Me.Show0401)
        Me.TabPage1.Controls.Add(Me.Show0402)
        Me.TabPage1.Controls.Add(Me.Show0403)
        Me.TabPage1.Controls.Add(Me.Show0404)
        Me.TabPage1.Controls.Add(Me.Show0405)
        Me.TabPage1.Controls.Add(Me.Marker)
        Me.TabPage1.Controls.Add(Me.pic_Inventory)
        Me.TabPage1.Controls.Add(Me.pic_Bank)
        Me.TabPage1.Controls.Add(Me.pic_SBank)
        Me.TabPage1.Controls.Add(Me.pic_Vault)
        Me.TabPage1.Controls.Add(Me.Marker2)
        Me.TabPage1.Controls.Add(Me.pic_Persona)
        Me.TabPage1.Controls.Add(Me.Show00)
        Me.TabPage1.Controls.Add(Me.Show01)
        Me.TabPage1.Controls.Add(Me.Show02)
        Me.TabPage1.Controls.Add(Me.Show03)
        Me.TabPage1.Controls.Add(Me.Show04)
        Me.TabPage1.Controls.Add(Me.BankBkg)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(616, 648)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "  Inventory  "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'avatar_svr
        '
        Me.avatar_svr.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(19, Byte), Integer), CType(CType(19, Byte), Integer))
        Me.avatar_svr.Cursor = System.Windows.Forms.Cursors.Hand
        Me.avatar_svr.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.avatar_svr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(220, Byte), Integer), _Death2)
        Me.avatar_svr.Location = New System.Drawing.Point(_Harvest5, 244)
        Me.avatar_svr.Name = "avatar_svr"
        Me.avatar_svr.Size = New System.Drawing.Size(130, 25)
        Me.avatar_svr.TabIndex = _Death1
        Me.avatar_svr.Text = "Server"
        Me.avatar_svr.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'avatar_char
        '
        Me.avatar_char.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Me.avatar_char.Cursor = System.Windows.Forms.Cursors.Hand
        Me.avatar_char.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.avatar_char.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(220, Byte), Integer), _Death2)
        Me.avatar_char.Location = New System.Drawing.Point(_Harvest5, _Random2)
        Me.avatar_char.Name = "avatar_char"
        Me.avatar_char.Size = New System.Drawing.Size(130, 24)
        Me.avatar_char.TabIndex = _Zoning
        Me.avatar_char.Text = "Character"
        Me.avatar_char.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PaperDoll
        '
        Me.PaperDoll.BackgroundImage = My.Resources.Resources.charbkg
        Me.PaperDoll.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PaperDoll.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PaperDoll.ErrorImage = Nothing
        Me.PaperDoll.InitialImage = Nothing
        Me.PaperDoll.Location = New System.Drawing.Point(_Harvest5, _Random7)
        Me.PaperDoll.Name = "PaperDoll"
        Me.PaperDoll.Size = New System.Drawing.Size(130, 186)
        Me.PaperDoll.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PaperDoll.TabIndex = _Death3
        Me.PaperDoll.TabStop = False
        Me.PaperDoll.WaitOnLoad = True
        Me.PaperDoll.Visible = False
        '
        'ResultsOnly
        '
        Me.ResultsOnly.Appearance = System.Windows.Forms.Appearance.Button
        Me.ResultsOnly.BackgroundImage = CType(resources.GetObject("ResultsOnly.BackgroundImage"), System.Drawing.Image)
        Me.ResultsOnly.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.ResultsOnly.Location = New System.Drawing.Point(242, 6)
        Me.ResultsOnly.Name = "ResultsOnly"
        Me.ResultsOnly.Size = New System.Drawing.Size(25, 21)
        Me.ResultsOnly.TabIndex = _Login3
        Me.ResultsOnly.UseVisualStyleBackColor = True
        '
        'TreeView4
        '
        Me.TreeView4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeView4.Location = New System.Drawing.Point(243, 31)
        Me.TreeView4.Name = "TreeView4"
        Me.TreeView4.ShowPlusMinus = False
        Me.TreeView4.ShowRootLines = False
        Me.TreeView4.Size = New System.Drawing.Size(375, 598)
        Me.TreeView4.TabIndex = _Harvest10
        Me.TreeView4.Visible = False
        '
        'Show0000
        '
        Me.Show0000.BackgroundImage = My.Resources.Resources.Character
        Me.Show0000.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Show0000.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Show0000.Location = New System.Drawing.Point(22, _XP5)
        Me.Show0000.Name = "Show0000"
        Me.Show0000.Size = New System.Drawing.Size(196, 255)
        Me.Show0000.TabIndex = _Death2
        Me.Show0000.TabStop = False
        '
        'pic_Inventory
        '
        Me.pic_Inventory.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer), CType(CType(24, Byte), Integer))
        Me.pic_Inventory.Location = New System.Drawing.Point(24, 305)
        Me.pic_Inventory.Name = "pic_Inventory"
        Me.pic_Inventory.Size = New System.Drawing.Size(192, 32)
        Me.pic_Inventory.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pic_Inventory.TabIndex = _Login2
        Me.pic_Inventory.TabStop = False
        '
        'Marker2
        '
        Me.Marker2.BackColor = System.Drawing.Color.Yellow
        Me.Marker2.Location = New System.Drawing.Point(7, 387)
        Me.Marker2.Name = "Marker2"
        Me.Marker2.Size = New System.Drawing.Size(30, 30)
        Me.Marker2.TabIndex = _Random1
        Me.Marker2.TabStop = False
        Me.Marker2.Visible = False
        '
        'Show00
        '
        Me.Show00.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Show00.Location = New System.Drawing.Point(22, _XP5)
        Me.Show00.Name = "Show00"
        Me.Show00.Size = New System.Drawing.Size(196, 255)
        Me.Show00.TabIndex = _Login1
        '
        'Show01
        '
        Me.Show01.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Show01.Location = New System.Drawing.Point(24, 305)
        Me.Show01.Name = "Show01"
        Me.Show01.Size = New System.Drawing.Size(192, 32)
        Me.Show01.TabIndex = _Collect4
        '
        'Show02
        '
        Me.Show02.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Show02.Location = New System.Drawing.Point(_Disco2, 351)
        Me.Show02.Name = "Show02"
        Me.Show02.Size = New System.Drawing.Size(143, 119)
        Me.Show02.TabIndex = _Collect1
        '
        'Show03
        '
        Me.Show03.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Show03.Location = New System.Drawing.Point(_Disco2, 477)
        Me.Show03.Name = "Show03"
        Me.Show03.Size = New System.Drawing.Size(143, 91)
        Me.Show03.TabIndex = _Collect2
        '
        'Show04
        '
        Me.Show04.BackColor = System.Drawing.Color.FromArgb(CType(CType(32, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Show04.Location = New System.Drawing.Point(18, 575)
        Me.Show04.Name = "Show04"
        Me.Show04.Size = New System.Drawing.Size(200, _Collect3)
        Me.Show04.TabIndex = _Collect3
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TextClearSearch)
        Me.TabPage2.Controls.Add(Me.TextSearchText)
        Me.TabPage2.Controls.Add(Me.TextSearchButton)
        Me.TabPage2.Controls.Add(Me.Prev)
        Me.TabPage2.Controls.Add(Me.Seek)
        Me.TabPage2.Controls.Add(Me.TextResultsOnly)
        Me.TabPage2.Controls.Add(Me.ChatLogProgressBar1)
        Me.TabPage2.Controls.Add(Me.TextSearchStatus)
        Me.TabPage2.Controls.Add(Me.TextSettingsButton)
        Me.TabPage2.Controls.Add(Me.TextExportButton)
        Me.TabPage2.Controls.Add(Me.TextHelpBtn)
        Me.TabPage2.Controls.Add(Me.TextStatusBar)
        Me.TabPage2.Controls.Add(Me.TreeView3)
        Me.TabPage2.Controls.Add(Me.TreeView2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(616, 648)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "  Chat Log  "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TextClearSearch
        '
        Me.TextClearSearch.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TextClearSearch.BackgroundImage = CType(resources.GetObject("TextClearSearch.BackgroundImage"), System.Drawing.Image)
        Me.TextClearSearch.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TextClearSearch.Location = New System.Drawing.Point(3, 6)
        Me.TextClearSearch.Name = "TextClearSearch"
        Me.TextClearSearch.Size = New System.Drawing.Size(21, 21)
        Me.TextClearSearch.TabIndex = 0
        Me.TextClearSearch.UseVisualStyleBackColor = True
        '
        'TextSearchText
        '
        Me.TextSearchText.Location = New System.Drawing.Point(27, 7)
        Me.TextSearchText.Name = "TextSearchText"
        Me.TextSearchText.Size = New System.Drawing.Size(155, 20)
        Me.TextSearchText.TabIndex = 1
        '
        'TextSearchButton
        '
        Me.TextSearchButton.Location = New System.Drawing.Point(186, 6)
        Me.TextSearchButton.Name = "TextSearchButton"
        Me.TextSearchButton.Size = New System.Drawing.Size(_Harvest2, 21)
        Me.TextSearchButton.TabIndex = 2
        Me.TextSearchButton.Text = "Search"
        Me.TextSearchButton.UseVisualStyleBackColor = True
        '
        'Prev
        '
        Me.Prev.BackgroundImage = My.Resources.Resources.leftarrow
        Me.Prev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Prev.Location = New System.Drawing.Point(270, 6)
        Me.Prev.Name = "Prev"
        Me.Prev.Size = New System.Drawing.Size(16, 21)
        Me.Prev.TabIndex = 3
        Me.Prev.UseVisualStyleBackColor = True
        '
        'Seek
        '
        Me.Seek.BackgroundImage = CType(resources.GetObject("Seek.BackgroundImage"), System.Drawing.Image)
        Me.Seek.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Seek.Location = New System.Drawing.Point(285, 6)
        Me.Seek.Name = "Seek"
        Me.Seek.Size = New System.Drawing.Size(16, 21)
        Me.Seek.TabIndex = _Death2
        Me.Seek.UseVisualStyleBackColor = True
        '
        'TextResultsOnly
        '
        Me.TextResultsOnly.Appearance = System.Windows.Forms.Appearance.Button
        Me.TextResultsOnly.BackgroundImage = CType(resources.GetObject("TextResultsOnly.BackgroundImage"), System.Drawing.Image)
        Me.TextResultsOnly.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.TextResultsOnly.Location = New System.Drawing.Point(242, 6)
        Me.TextResultsOnly.Name = "TextResultsOnly"
        Me.TextResultsOnly.Size = New System.Drawing.Size(25, 21)
        Me.TextResultsOnly.TabIndex = 4
        Me.TextResultsOnly.UseVisualStyleBackColor = True
        '
        'ChatLogProgressBar1
        '
        Me.ChatLogProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ChatLogProgressBar1.Location = New System.Drawing.Point(304, 6)
        Me.ChatLogProgressBar1.Maximum = 2147483647
        Me.ChatLogProgressBar1.Name = "ChatLogProgressBar1"
        Me.ChatLogProgressBar1.Size = New System.Drawing.Size(222, 21)
        Me.ChatLogProgressBar1.TabIndex = 5
        Me.ChatLogProgressBar1.Visible = False
        '
        'TextSearchStatus
        '
        Me.TextSearchStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextSearchStatus.Location = New System.Drawing.Point(304, 7)
        Me.TextSearchStatus.Name = "TextSearchStatus"
        Me.TextSearchStatus.Size = New System.Drawing.Size(222, 19)
        Me.TextSearchStatus.TabIndex = _Zoning
        Me.TextSearchStatus.Text = "999 matches found."
        Me.TextSearchStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextSettingsButton
        '
        Me.TextSettingsButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextSettingsButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TextSettingsButton.BackgroundImage = My.Resources.Resources.gearicon
        Me.TextSettingsButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TextSettingsButton.Location = New System.Drawing.Point(532, 4)
        Me.TextSettingsButton.Name = "TextSettingsButton"
        Me.TextSettingsButton.Size = New System.Drawing.Size(25, 25)
        Me.TextSettingsButton.TabIndex = 6
        Me.TextSettingsButton.UseVisualStyleBackColor = True
        '
        'TextExportButton
        '
        Me.TextExportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextExportButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.TextExportButton.BackgroundImage = My.Resources.Resources.diskicon
        Me.TextExportButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TextExportButton.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.TextExportButton.FlatAppearance.BorderSize = 0
        Me.TextExportButton.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.TextExportButton.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.TextExportButton.Location = New System.Drawing.Point(560, 4)
        Me.TextExportButton.Name = "TextExportButton"
        Me.TextExportButton.Size = New System.Drawing.Size(25, 25)
        Me.TextExportButton.TabIndex = 7
        Me.TextExportButton.UseVisualStyleBackColor = True
        '
        'TextHelpBtn
        '
        Me.TextHelpBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextHelpBtn.BackgroundImage = My.Resources.Resources.helpicon
        Me.TextHelpBtn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TextHelpBtn.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.TextHelpBtn.FlatAppearance.BorderSize = 0
        Me.TextHelpBtn.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.Control
        Me.TextHelpBtn.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.Control
        Me.TextHelpBtn.Location = New System.Drawing.Point(588, 4)
        Me.TextHelpBtn.Name = "TextHelpBtn"
        Me.TextHelpBtn.Size = New System.Drawing.Size(25, 25)
        Me.TextHelpBtn.TabIndex = 8
        Me.TextHelpBtn.Text = " "
        Me.TextHelpBtn.UseVisualStyleBackColor = True
        '
        'TextStatusBar
        '
        Me.TextStatusBar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TextStatusBar.AutoSize = True
        Me.TextStatusBar.Location = New System.Drawing.Point(3, 633)
        Me.TextStatusBar.Name = "TextStatusBar"
        Me.TextStatusBar.Size = New System.Drawing.Size(22, 13)
        Me.TextStatusBar.TabIndex = _Death1
        Me.TextStatusBar.Text = "     "
        '
        'TreeView3
        '
        Me.TreeView3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeView3.BackColor = System.Drawing.Color.Black
        Me.TreeView3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeView3.ForeColor = System.Drawing.Color.White
        Me.TreeView3.HideSelection = False
        Me.TreeView3.Location = New System.Drawing.Point(0, 31)
        Me.TreeView3.Name = "TreeView3"
        Me.TreeView3.ShowPlusMinus = False
        Me.TreeView3.ShowRootLines = False
        Me.TreeView3.Size = New System.Drawing.Size(616, 598)
        Me.TreeView3.TabIndex = 9
        Me.TreeView3.Visible = False
        '
        'TreeView2
        '
        Me.TreeView2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeView2.BackColor = System.Drawing.Color.Black
        Me.TreeView2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TreeView2.ForeColor = System.Drawing.Color.White
        Me.TreeView2.HideSelection = False
        Me.TreeView2.Location = New System.Drawing.Point(0, 31)
        Me.TreeView2.Name = "TreeView2"
        Me.TreeView2.ShowPlusMinus = False
        Me.TreeView2.ShowRootLines = False
        Me.TreeView2.Size = New System.Drawing.Size(616, 598)
        Me.TreeView2.TabIndex = _Login2
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 674)
        Me.Controls.Add(Me.TabControl1)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(640, 710)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "EQ2Inventory"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        CType(Me.Marker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Persona, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Bank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_SBank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Vault, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.PaperDoll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Show0000, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic_Inventory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Marker2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
