''' <summary>
''' The inventory tab's jobs, each through the program's own buttons, menus and dialogs.
''' </summary>
Public Class InventoryTests

    ''' <summary>
    ''' Bob's Jan 5 snapshot holds a bank bag item, and two rings in inventory bag 2 under the
    ''' backpack in inventory slot 2 that names that bag. It also holds a shared bank item, a house
    ''' vault item and a worn helm, so every branch of the tree gets something.
    ''' </summary>
    Private Shared ReadOnly Bob As String = Header(Day1, "Bob") &
        Found(Day1, "Iron Sword", "bank bag 3, slot 5") &
        Found(Day1, "Gold Ring", "inventory bag 2, slot 1") &
        Found(Day1, "Silver Ring", "inventory bag 2, slot 2") &
        Found(Day1, "Small Backpack", "inventory slot 2") &
        Found(Day1, "Shared Gem", "shared bank bag 1, slot 4") &
        Found(Day1, "Vault Shield", "house vault bag 2, slot 4") &
        Found(Day1, "Iron Helm", "Head equipment slot")

    ''' <summary>
    ''' Walks an index path from a root: (f, 0, 2, 2, 0) is the first root, then Bank, then Bag 3,
    ''' then its first slot node. An index out of range throws.
    ''' </summary>
    Private Shared Function Node(ByVal f As PelleNo.Form1, ByVal ParamArray path() As Integer) As TreeNode
        Dim n As TreeNode = f.TreeView1.Nodes(path(0))
        For i As Integer = 1 To UBound(path)
            n = n.Nodes(path(i))
        Next
        Return n
    End Function

    ''' <summary>
    ''' On a first start, the form asks for the logs folder, shows a one-time hint, then opens the
    ''' settings dialog.
    ''' </summary>
    <Fact>
    Public Sub First_start_asks_for_the_logs_folder_then_opens_the_settings_with_the_hint_once()
        Dim logs As String = MakeLogs()
        Run(Sub()
                ' Resetting the settings leaves no logs folder saved, so showing a new form starts
                ' as a first start.
                ResetSettings()
                PelleNo.SettingsDialog.WarnMe = False
                Forms.Form1.Clear_TreeView()
                Dim hint As String = Nothing
                ' A new form is built here rather than taken from Main, because the questions come
                ' when a form is shown. Using disposes it afterwards.
                Using f As New PelleNo.Form1
                    ' The nesting follows the order in which the start shows things. Show raises
                    ' the folder browser, which Choose answers with logs. Then comes the hint in
                    ' an OKDialog, then the settings dialog, which is cancelled. DoEvents runs the
                    ' pending messages while all three answers wait.
                    Dim settingsShown As String = Answer(Forms.SettingsDialog, DialogResult.Cancel,
                        Sub() hint = Answer(Forms.OKDialog, DialogResult.OK,
                            Sub() Choose(f.FolderBrowserDialog1, logs,
                                Sub()
                                    f.Show()
                                    Application.DoEvents()
                                End Sub)))
                    Assert.NotNull(settingsShown)
                End Using
                Assert.Equal(logs, Settings.LogPath)
                Assert.Contains("place a check mark", hint)
                ' WarnedOnce is saved, which is what limits the hint to the first start.
                Assert.True(Settings.WarnedOnce)
            End Sub)
    End Sub

    <Fact>
    Public Sub Settings_dialog_lists_each_inventory_log_by_server_and_name()
        ' Two inventory logs on two servers plus a chat log for Sue. The list holds exactly the
        ' two server:name entries, compared sorted because their order is not fixed. Only Sue is
        ' checked, as Main was told.
        Dim logs As String = MakeLogs("Antonia/EQ2INV_Bob.txt", Bob, "Halls/EQ2INV_Sue.txt", Header(Day1, "Sue"),
                                      "Halls/eq2log_Sue.txt", Day1 & "You say, ""hi""" & vbLf)
        Run(Sub()
                Dim f As PelleNo.Form1 = Main(logs, "Halls:Sue")
                Answer(Forms.SettingsDialog, DialogResult.Cancel, Sub() f.SettingsButton.PerformClick())
                Dim list As CheckedListBox = Forms.SettingsDialog.CLB_AutoLoad
                Assert.Equal({"Antonia:Bob", "Halls:Sue"}, list.Items.Cast(Of String)().OrderBy(Function(s) s))
                Assert.Equal({"Halls:Sue"}, list.CheckedItems.Cast(Of String)())
            End Sub)
    End Sub

    <Fact>
    Public Sub Load_checked_builds_the_tree_of_each_character()
        Dim logs As String = MakeLogs("Antonia/EQ2INV_Bob.txt", Bob, "Halls/EQ2INV_Sue.txt", Header(Day2, "Sue") & Found(Day2, "Old Hat", "Head equipment slot"))
        Run(Sub()
                Dim f As PelleNo.Form1 = Main(logs)
                InSettings(f, Sub()
                                  Dim list As CheckedListBox = Forms.SettingsDialog.CLB_AutoLoad
                                  list.SetItemChecked(list.Items.IndexOf("Antonia:Bob"), True)
                                  list.SetItemChecked(list.Items.IndexOf("Halls:Sue"), True)
                                  Forms.SettingsDialog.LoadNowButton.PerformClick()
                              End Sub)
                ' The order of the roots is not relied on; Bob's index is found by his server
                ' prefix.
                Dim bob As Integer = If(Node(f, 0).Text.StartsWith("Antonia"), 0, 1)
                ' A root reads server:name followed by its header's date in brackets.
                Assert.Equal("Antonia:Bob [Sun Jan 05 12:34:56 2014]", Node(f, bob).Text)
                Assert.Equal("Halls:Sue [Mon Jan 06 09:20:00 2014]", Node(f, 1 - bob).Text)
                ' Five fixed branches in this order, used by index below: 0 Equipment, 1
                ' Inventory, 2 Bank, 3 Shared Bank, 4 Vault.
                Assert.Equal({"Equipment", "Inventory", "Bank", "Shared Bank", "Vault"}, Node(f, bob).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                ' Bags sit at index bag − 1, so inventory bag 2 is index 1. It is named after the
                ' item in inventory slot 2 and shows its count of 2.
                Assert.Equal("Bag 2: Small Backpack  (2 items)", Node(f, bob, 1, 1).Text)
                Assert.Equal("Slot 5: Iron Sword", Node(f, bob, 2, 2, 0).Text)
                ' Bank bag 3 has no named container, so it shows its number and a singular "item"
                ' count.
                Assert.Equal("Bag 3  (1 item)", Node(f, bob, 2, 2).Text)
                Assert.Equal("Slot 4: Shared Gem", Node(f, bob, 3, 0, 0).Text)
                Assert.Equal("Slot 4: Vault Shield", Node(f, bob, 4, 1, 0).Text)
                Assert.Equal("Head: Old Hat", Node(f, 1 - bob, 0, 0).Text)
                Assert.Equal(Split(Node(f, 0).Text, ":")(0), f.avatar_svr.Text)

                ' With date stamps, item counts and bag names turned off, the same nodes show bare
                ' text.
                Settings.CheckDateStamp = False
                Settings.CheckItemCount = False
                Settings.CheckBagName = False
                InSettings(f, Sub() Forms.SettingsDialog.LoadNowButton.PerformClick())
                bob = If(Node(f, 0).Text.StartsWith("Antonia"), 0, 1)
                Assert.Equal("Antonia:Bob", Node(f, bob).Text)
                Assert.Equal("Bag 2", Node(f, bob, 1, 1).Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Add_log_lists_a_chat_log_as_server_and_name_and_refuses_an_inventory_log()
        Dim logs As String = MakeLogs("Antonia/EQ2INV_Bob.txt", Bob, "Antonia/eq2log_Bob.txt", Found(Day2, "Chat Sword", "inventory bag 1, slot 1"))
        Run(Sub()
                Dim f As PelleNo.Form1 = Main(logs)
                ' Adding a chat log lists it as server/name with a slash and ticks it. It becomes
                ' the whole auto-load list, since nothing else was ticked.
                InSettings(f, Sub() Choose(f.OpenFileDialog1, logs & "/Antonia/eq2log_Bob.txt", Sub() Forms.SettingsDialog.AddLogButton.PerformClick()))
                Assert.Contains("Antonia/Bob", Forms.SettingsDialog.CLB_AutoLoad.CheckedItems.Cast(Of String)())
                Assert.Equal("Antonia/Bob", Settings.AutoLoadList)
                InSettings(f, Sub() Forms.SettingsDialog.LoadNowButton.PerformClick())
                ' The chat log has no inventory header, so its root reads "[no datestamp]". Its
                ' Found line is still placed, in inventory bag 1, slot 1.
                Assert.Equal("Antonia/Bob [no datestamp]", Node(f, 0).Text)
                Assert.Equal("Slot 1: Chat Sword", Node(f, 0, 1, 0, 0).Text)

                ' Adding Bob's inventory log is refused as already listed, and the auto-load list
                ' stays as it was.
                Dim refused As String = Answer(Forms.OKDialog, DialogResult.OK,
                    Sub() InSettings(f, Sub() Choose(f.OpenFileDialog1, logs & "/Antonia/EQ2INV_Bob.txt", Sub() Forms.SettingsDialog.AddLogButton.PerformClick())))
                Assert.Contains("already listed", refused)
                Assert.Equal("Antonia/Bob", Settings.AutoLoadList)
            End Sub)
    End Sub

    <Fact>
    Public Sub Prune_rewrites_a_log_to_its_latest_snapshot()
        ' A Jan 5 snapshot with a hat and boots, followed by a Jan 6 snapshot listing New Hat
        ' twice.
        Dim logs As String = MakeLogs("Halls/EQ2INV_Sue.txt", Header(Day1, "Sue") & Found(Day1, "Old Hat", "Head equipment slot") &
                                      Found(Day1, "Old Boots", "bank bag 1, slot 1") & Header(Day2, "Sue") & Found(Day2, "New Hat", "Head equipment slot") &
                                      Found(Day2, "New Hat", "Head equipment slot"))
        Run(Sub()
                Dim f As PelleNo.Form1 = Main(logs, "Halls:Sue")
                Settings.CheckPrune = True
                InSettings(f, Sub() Forms.SettingsDialog.LoadNowButton.PerformClick())
                ' After a load with Prune on, the file holds only the Jan 6 header and one New Hat
                ' line. The Jan 5 lines and the repeat are gone. Blank lines are ignored by the
                ' check.
                Dim pruned As String() = File.ReadAllText(logs & "/Halls/EQ2INV_Sue.txt").Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
                Assert.Equal({Header(Day2, "Sue").TrimEnd(), "] Found \aITEM 123 456:New Hat\/a in Head equipment slot."}, pruned.Select(Function(l) l.Trim()).Where(Function(l) l <> ""))
                Assert.Equal("Head: New Hat", Node(f, 0, 0, 0).Text)
                ' Bank bag 1 is empty because the boots were only in the older snapshot.
                Assert.Equal(0, Node(f, 0, 2, 0).Nodes.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Prune_log_answers_for_logs_it_leaves_alone()
        Dim logs As String = MakeLogs("Halls/EQ2INV_Sue.txt", Found(Day1, "Hat", "Head equipment slot"),
                                      "Halls/eq2log_Sue.txt", Header(Day1, "Sue") & Header(Day2, "Sue"),
                                      "Halls/EQ2INV_Ann.txt", Header(Day1, "Ann") & Found(Day1, "Hat", "Head equipment slot"))
        Run(Sub()
                Dim f As PelleNo.Form1 = Main(logs)
                Settings.CheckPrune = True
                ' A log with no header line gets "[no datestamp]".
                Assert.Equal("[no datestamp]", f.Prune_Log(0, logs & "/Halls/EQ2INV_Sue.txt"))
                ' A chat log with logging headers only is tagged as non-inventory.
                Assert.Equal("[non-EQ2Inventory log]", f.Prune_Log(0, logs & "/Halls/eq2log_Sue.txt"))
                ' A log with one snapshot returns its date, and the file keeps its content; only
                ' the line endings differ.
                Assert.Equal("[Sun Jan 05 12:34:56 2014]", f.Prune_Log(0, logs & "/Halls/EQ2INV_Ann.txt"))
                Assert.Equal(Header(Day1, "Ann") & Found(Day1, "Hat", "Head equipment slot"), File.ReadAllText(logs & "/Halls/EQ2INV_Ann.txt").Replace(vbCrLf, vbLf))
            End Sub)
    End Sub

    <Fact>
    Public Sub Parse_line_places_each_kind_of_location()
        ' Covers each way a location is written, a repeated item, a Found line with no location,
        ' and two lines that place no slot node: inventory slot 9 and inventory bag 18.
        Dim logs As String = MakeLogs("Antonia/EQ2INV_Bob.txt", Header(Day1, "Bob") &
            Found(Day1, "Left Bracer", "Wrist equipment slot") & Found(Day1, "Left Bracer", "Wrist equipment slot") &
            Found(Day1, "Right Bracer", "Wrist equipment slot") & Found(Day1, "Fine Cloak", "Cloak equipment slot") &
            Day1 & "Found \aITEM 1 2:Odd Thing\/a." & vbLf & Found(Day1, "Stray Bag", "inventory slot 9") &
            Found(Day1, "Lost Item", "inventory bag 18, slot 1") & Found(Day1, "Bank Box", "bank slot 3") &
            Found(Day1, "Shared Chest", "shared bank slot 1") & Found(Day1, "Vault Crate", "house vault slot 2") &
            Found(Day1, "Sack Item", "inventory bag 6, slot 12"))
        Run(Sub()
                Dim f As PelleNo.Form1 = Main(logs, "Antonia:Bob")
                ' The first wrist item goes to Wrist1 and the next different one to Wrist2, so the
                ' repeated Left Bracer is counted once. The cloak is listed as Back.
                Assert.Equal({"Wrist1: Left Bracer", "Wrist2: Right Bracer", "Back: Fine Cloak"}, Node(f, 0, 0).Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                ' "bank slot 3" names bank Bag 3 after its item. Shared bank slot 1 and vault slot
                ' 2 work the same way.
                Assert.Equal("Bag 3: Bank Box", Node(f, 0, 2, 2).Text)
                Assert.Equal("Bag 1: Shared Chest", Node(f, 0, 3, 0).Text)
                Assert.Equal("Bag 2: Vault Crate", Node(f, 0, 4, 1).Text)
                ' Bag 6 slot 12 becomes bag index 5 with a "Slot 12" node under it.
                Assert.Equal("Slot 12: Sack Item", Node(f, 0, 1, 5, 0).Text)
                ' Across all inventory bags only Sack Item becomes a slot node. The no-location
                ' line, the slot 9 bag and the bag 18 item add none.
                Assert.Equal(1, Node(f, 0, 1).Nodes.Cast(Of TreeNode)().Sum(Function(n) n.Nodes.Count))
                ' The only character sits at slot 0 and the tree has one root.
                Assert.Equal(0, f.Get_CharSlot("Antonia:Bob"))
                Assert.Equal(1, f.TreeView1.Nodes.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub Clicks_outline_and_open_bags_and_the_menus_expand_and_collapse()
        Dim logs As String = MakeLogs("Antonia/EQ2INV_Bob.txt", Bob)
        Run(Sub()
                Dim f As PelleNo.Form1 = Main(logs, "Antonia:Bob")
                ' A left click on bank Bag 3 shows Marker 2 px up-left of Show0202 and Marker2 1
                ' px up-left of Show02.
                Raise(f.TreeView1, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(Node(f, 0, 2, 2), MouseButtons.Left, 1, 0, 0))
                Assert.True(f.Marker.Visible)
                Assert.Equal(f.Show0202.Location - New Size(2, 2), f.Marker.Location)
                Assert.Equal(f.Show02.Location - New Size(1, 1), f.Marker2.Location)

                ' Clicking Show0301 selects the second shared bank bag and moves Marker to that
                ' label.
                Raise(f.Show0301, "OnClick", EventArgs.Empty)
                Assert.Same(Node(f, 0, 3, 1), f.TreeView1.SelectedNode)
                ' The bag may hold no slots, in which case it need not be expanded.
                Assert.True(Node(f, 0, 3, 1).IsExpanded Or Node(f, 0, 3, 1).Nodes.Count = 0)
                Assert.Equal(f.Show0301.Location - New Size(2, 2), f.Marker.Location)
                ' The Bank label selects and expands Bank, and the expand label then reads
                ' Collapse All.
                Raise(f.BankLabel, "OnClick", EventArgs.Empty)
                Assert.Same(Node(f, 0, 2), f.TreeView1.SelectedNode)
                Assert.True(Node(f, 0, 2).IsExpanded)
                Assert.Equal("- Collapse All", f.ExpandLabel.Text)

                ' The expand label toggles: collapse all (label becomes Expand All, root closed),
                ' expand all (inventory bag 2 open), then collapse again.
                Raise(f.ExpandLabel, "OnClick", EventArgs.Empty)
                Assert.Equal("+ Expand All", f.ExpandLabel.Text)
                Assert.False(Node(f, 0).IsExpanded)
                Raise(f.ExpandLabel, "OnClick", EventArgs.Empty)
                Assert.Equal("- Collapse All", f.ExpandLabel.Text)
                Assert.True(Node(f, 0, 1, 1).IsExpanded)
                Raise(f.ExpandLabel, "OnClick", EventArgs.Empty)

                ' A right click on a root gives ContextMenuStrip2, whose items expand all,
                ' collapse and expand. A right click on an item node gives ContextMenuStrip3.
                Raise(f.TreeView1, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(Node(f, 0), MouseButtons.Right, 1, 0, 0))
                Assert.Same(f.ContextMenuStrip2, f.TreeView1.ContextMenuStrip)
                f.ExpandAllToolStripMenuItem.PerformClick()
                Assert.True(Node(f, 0, 4, 1).IsExpanded)
                Assert.Equal("- Collapse All", f.ExpandLabel.Text)
                f.CollapseToolStripMenuItem.PerformClick()
                Assert.False(Node(f, 0).IsExpanded)
                Assert.Equal("+ Expand All", f.ExpandLabel.Text)
                f.ExpandToolStripMenuItem.PerformClick()
                Assert.True(Node(f, 0).IsExpanded)
                Raise(f.TreeView1, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(Node(f, 0, 2, 2, 0), MouseButtons.Right, 1, 0, 0))
                Assert.Same(f.ContextMenuStrip3, f.TreeView1.ContextMenuStrip)
            End Sub)
    End Sub

    <Fact>
    Public Sub Search_highlights_counts_lists_and_clears_the_matches()
        Dim logs As String = MakeLogs("Antonia/EQ2INV_Bob.txt", Bob)
        Run(Sub()
                Dim f As PelleNo.Form1 = Main(logs, "Antonia:Bob")
                ' The capitalised query matches both rings, ignoring case.
                f.SearchText.Text = "RING"
                f.SearchButton.PerformClick()
                Assert.Equal("2 matches found.", f.SearchStatus.Text)
                ' The hit is painted LightSkyBlue and its bag is expanded but not painted. The
                ' Bank branch stays closed.
                Assert.Equal(Color.LightSkyBlue, Node(f, 0, 1, 1, 1).BackColor)
                Assert.True(Node(f, 0, 1, 1).IsExpanded)
                Assert.False(Node(f, 0, 2).IsExpanded)
                Assert.Equal(Color.Empty, Node(f, 0, 1, 1).BackColor)
                f.ResultsOnly.Checked = True
                Assert.True(f.TreeView4.Visible)
                ' The results list holds each hit's full path joined by backslashes, then a spacer
                ' row.
                Assert.Equal({"Antonia:Bob [Sun Jan 05 12:34:56 2014]\Inventory\Bag 2: Small Backpack  (2 items)\Slot 1: Gold Ring",
                              "Antonia:Bob [Sun Jan 05 12:34:56 2014]\Inventory\Bag 2: Small Backpack  (2 items)\Slot 2: Silver Ring", " "},
                             f.TreeView4.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                ' Right-clicking the result rows leaves the selection in TreeView1 where it was.
                f.TreeView1.SelectedNode = Node(f, 0)
                For Each row As TreeNode In f.TreeView4.Nodes
                    Raise(f.TreeView4, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(row, MouseButtons.Right, 1, 0, 0))
                Next
                Assert.Same(Node(f, 0), f.TreeView1.SelectedNode)

                ' An empty search here keeps the last count instead of clearing it, unlike the
                ' chat tab.
                f.SearchText.Text = ""
                f.SearchButton.PerformClick()
                Assert.Equal("2 matches found.", f.SearchStatus.Text)

                ' Clear empties the status, hides the results list and removes the highlight.
                f.ClearSearch.PerformClick()
                Assert.Equal("", f.SearchStatus.Text)
                Assert.False(f.TreeView4.Visible)
                Assert.Equal(Color.Empty, Node(f, 0, 1, 1, 1).BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub Export_shows_the_text_or_csv_report_and_saves_it()
        Dim logs As String = MakeLogs("Antonia/EQ2INV_Bob.txt", Header(Day1, "Bob") & Found(Day1, "Iron Helm", "Head equipment slot") & Found(Day1, "Iron Sword", "bank bag 3, slot 5"))
        Dim saved As String = Path.Combine(Path.GetDirectoryName(logs), "report.csv")
        Run(Sub()
                Dim f As PelleNo.Form1 = Main(logs, "Antonia:Bob")
                ' Two presses of the TabSpaces down arrow. After the restart, Settings.TabSpaces
                ' reads 2.
                InSettings(f, Sub()
                                  Forms.SettingsDialog.TabSpaces.DownButton()
                                  Forms.SettingsDialog.TabSpaces.DownButton()
                              End Sub)
                Dim report As String = Nothing, csv As String = Nothing
                ' The export dialog first shows the text report. Ticking CSV swaps the pane to
                ' CSV, which is then saved, and the dialog is cancelled.
                Answer(Forms.ExportDialog, DialogResult.Cancel, Sub() f.ExportButton.PerformClick(),
                    Sub()
                        report = Forms.ExportDialog.ResultsPane.Text
                        Forms.ExportDialog.CSVCheckbox.Checked = True
                        csv = Forms.ExportDialog.ResultsPane.Text
                        Choose(f.SaveFileDialog1, saved, Sub() Forms.ExportDialog.Save_Button.PerformClick())
                    End Sub)
                ' The report starts with a 40-dash rule and the character, and each deeper level
                ' is indented further.
                Assert.StartsWith("----------------------------------------" & vbNewLine & " Antonia:Bob" & vbNewLine, report)
                Assert.Contains(vbNewLine & "  Equipment" & vbNewLine & "    Head: Iron Helm" & vbNewLine, report)
                Assert.Contains(vbNewLine & "    Bag 3  (1 item)" & vbNewLine & "      Slot 5: Iron Sword" & vbNewLine, report)
                ' One CSV row per item: server, name, branch, bag, slot, item. Worn items put
                ' "Worn" in the bag column.
                Assert.Equal("Antonia,Bob,Equipment,Worn,Head,Iron Helm" & vbNewLine & "Antonia,Bob,Bank,Bag 3,Slot 5,Iron Sword" & vbNewLine, csv)
                ' The saved file matches the pane apart from trailing whitespace.
                Assert.Equal(csv, File.ReadAllText(saved).TrimEnd() & vbNewLine)
                ' Ticking CSV in the dialog is saved as the CSV setting.
                Assert.True(Settings.CSVformat)

                f.Clear_TreeView()
                Dim empty As String = Answer(Forms.OKDialog, DialogResult.OK, Sub() f.ExportButton.PerformClick())
                Assert.StartsWith("Nothing to export.", empty)
                ' The restart shows that the TabSpaces change was saved.
                Restart()
                Assert.Equal(2, Settings.TabSpaces)
            End Sub)
    End Sub

    <Fact>
    Public Sub Csv_columns_follow_the_settings_and_the_separator_leaves_item_names()
        Dim logs As String = MakeLogs("Antonia/EQ2INV_Bob.txt", Header(Day1, "Bob") & Found(Day1, "Helm; of Might", "Head equipment slot") &
                                      Found(Day1, "Iron Sword", "bank bag 3, slot 5"))
        Run(Sub()
                Dim f As PelleNo.Form1 = Main(logs, "Antonia:Bob")
                ' ";" is the separator, and the server and slot columns are turned off.
                Settings.CSVSeparator = ";"
                Settings.CheckSvr = False
                Settings.CheckSlot = False
                ' exportResults is emptied first because Do_PrintCSV's output is compared whole.
                PelleNo.Form1.exportResults = ""
                f.Do_PrintCSV()
                ' The ";" inside "Helm; of Might" is removed so it cannot split the row.
                Assert.Equal("Bob;Equipment;Worn;Helm of Might" & vbNewLine & "Bob;Bank;Bag 3;Iron Sword" & vbNewLine, PelleNo.Form1.exportResults)

                ' A blank separator box alone keeps the saved ";". A blank box plus a click on
                ' CheckBag sets the separator back to ",".
                InSettings(f, Sub() Forms.SettingsDialog.CSVSeparator.Text = "")
                Assert.Equal(";", Settings.CSVSeparator)
                InSettings(f, Sub()
                                  Forms.SettingsDialog.CSVSeparator.Text = ""
                                  Raise(Forms.SettingsDialog.CheckBag, "OnClick", EventArgs.Empty)
                              End Sub)
                Assert.Equal(",", Settings.CSVSeparator)
            End Sub)
    End Sub

    <Fact>
    Public Sub Item_lookups_open_the_browser_window_and_copy_link_fills_the_clipboard()
        Dim logs As String = MakeLogs("Antonia/EQ2INV_Bob.txt", Bob)
        Run(Sub()
                Dim f As PelleNo.Form1 = Main(logs, "Antonia:Bob")
                ' The first browser window opens at BrowserLoc. After it is moved and closed, the
                ' next lookup opens where it was left.
                Settings.BrowserLoc = New Point(70, 40)
                ' The selected node is the Iron Sword in bank Bag 3.
                f.TreeView1.SelectedNode = Node(f, 0, 2, 2, 0)
                f.ZamToolStripMenuItem.PerformClick()
                Assert.True(Forms.BrowserDialog.Visible)
                Assert.Equal(New Point(70, 40), Forms.BrowserDialog.Location)
                Forms.BrowserDialog.Location = New Point(90, 60)
                Forms.BrowserDialog.Close()
                f.EQ2WikiaToolStripMenuItem.PerformClick()
                Assert.Equal(New Point(90, 60), Forms.BrowserDialog.Location)
                Forms.BrowserDialog.Close()

                ' Copy link puts the item link on the clipboard with a leading space.
                f.ClipboardLinkToolStripMenuItem.PerformClick()
                Assert.Equal(" \aITEM 123 456:Iron Sword\/a", Clipboard.GetText())
            End Sub)
    End Sub

    <Fact>
    Public Sub Log_language_tags_are_saved_and_read_by_the_next_load()
        ' A German log: a logging header "Protokoll an 'x' ist AN." and a Found line using
        ' "Gefunden ... im".
        Dim logs As String = MakeLogs("Antonia/EQ2INV_Bob.txt", "(1)[Sun Jan 05 12:34:56 2014] Protokoll an 'x' ist AN." & vbLf &
                                      "(1)[Sun Jan 05 12:34:56 2014] Gefunden \aITEM 1 2:Helm\/a im Head equipment slot." & vbLf)
        Run(Sub()
                Dim f As PelleNo.Form1 = Main(logs, "Antonia:Bob")
                Dim d As PelleNo.LogLanguageDialog = Forms.LogLanguageDialog
                InSettings(f, Sub() Answer(d, DialogResult.OK, Sub() Forms.SettingsDialog.LogLanguageButton.PerformClick(),
                    Sub()
                        ' Logging1 and Logging2 hold the words around the header's channel; Found1
                        ' and Found2 hold the words around the found line's item.
                        d.Logging1.Text = "Protokoll an"
                        d.Logging2.Text = "ist AN"
                        d.Found1.Text = "Gefunden"
                        d.Found2.Text = "im"
                        d.OK_Button.PerformClick()
                    End Sub))
                ' The tags are saved on OK.
                Assert.Equal("Gefunden", Settings.dTag_Found1)
                InSettings(f, Sub() Forms.SettingsDialog.LoadNowButton.PerformClick())
                ' The next load reads the German header's date and places the Helm in Head.
                Assert.Equal("Antonia:Bob [Sun Jan 05 12:34:56 2014]", Node(f, 0).Text)
                Assert.Equal("Head: Helm", Node(f, 0, 0, 0).Text)

                InSettings(f, Sub() Answer(d, DialogResult.OK, Sub() Forms.SettingsDialog.LogLanguageButton.PerformClick(),
                    Sub()
                        ' English restores the English tags, as the two checks that follow show.
                        d.EnglishButton.PerformClick()
                        d.OK_Button.PerformClick()
                    End Sub))
                Assert.Equal("Found", Settings.dTag_Found1)
                Assert.Equal("is now *ON*", Settings.dTag_Logging2)
            End Sub)
    End Sub

    <Fact>
    Public Sub Paper_doll_shows_the_selected_characters_screenshot()
        Dim logs As String = MakeLogs("Antonia/EQ2INV_Bob.txt", Bob, "Antonia/EQ2INV_Ann.txt", Header(Day1, "Ann"))
        ' The screenshots folder sits next to the logs folder. Only Bob has a file, named in lower
        ' case.
        Dim shots As String = Path.Combine(Path.GetDirectoryName(logs), "screenshots")
        Directory.CreateDirectory(shots)
        Using b As New Bitmap(4, 6)
            b.Save(Path.Combine(shots, "paperdoll_bob.png"), Imaging.ImageFormat.Png)
        End Using
        Run(Sub()
                Dim f As PelleNo.Form1 = Main(logs, "Antonia:Bob", "Antonia:Ann")
                ' With paper dolls ticked, clicking each root shows the doll only for Bob, with
                ' his 4×6 image.
                Forms.SettingsDialog.PaperDolls.Checked = True
                For Each root As TreeNode In f.TreeView1.Nodes
                    Raise(f.TreeView1, "OnNodeMouseClick", New TreeNodeMouseClickEventArgs(root, MouseButtons.Left, 1, 0, 0))
                    Assert.Equal(root.Text.StartsWith("Antonia:Bob"), f.PaperDoll.Visible)
                    If f.PaperDoll.Visible Then Assert.Equal(New Size(4, 6), f.PaperDoll.Image.Size)
                Next
                ' Paper dolls are unticked so later tests do not see them.
                Forms.SettingsDialog.PaperDolls.Checked = False
            End Sub)
    End Sub

    <Fact>
    Public Sub Selected_tab_and_window_place_come_back_at_the_next_start()
        Dim logs As String = MakeLogs("Antonia/EQ2INV_Bob.txt", Bob)
        Run(Sub()
                Dim f As PelleNo.Form1 = Main(logs, "Antonia:Bob")
                ' The tab and window placement are saved and restored at the next start. The final
                ' tab click selects 1, so 1 is what gets saved.
                f.TabControl1.SelectedIndex = 1
                Raise(f.TabControl1, "OnClick", EventArgs.Empty)
                f.Location = New Point(33, 44)
                f.Size = New Size(700, 720)
                Raise(f, "OnResizeEnd", EventArgs.Empty)
                f.TabControl1.SelectedIndex = 0
                Raise(f.TabControl1, "OnClick", EventArgs.Empty)
                f.TabControl1.SelectedIndex = 1
                Raise(f.TabControl1, "OnClick", EventArgs.Empty)
                f.Clear_TreeView()
                ' A second form opens on tab 1 at the saved place and size.
                Using again As New PelleNo.Form1
                    again.Show()
                    Assert.Equal(1, again.TabControl1.SelectedIndex)
                    Assert.Equal(New Point(33, 44), again.Location)
                    Assert.Equal(New Size(700, 720), again.Size)
                End Using
                ' Tab 0 is saved again for later tests.
                f.TabControl1.SelectedIndex = 0
                Raise(f.TabControl1, "OnClick", EventArgs.Empty)
            End Sub)
    End Sub
End Class
