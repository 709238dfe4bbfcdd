Imports System.Globalization

''' <summary>
''' The chat log tab's jobs, each through the program's own buttons and dialogs. The log's date
''' strings are five hours behind its stamps, as a player's local time is.
''' </summary>
Public Class ChatTests

    ''' <summary>
    ''' Builds one log line in the shape the game writes: a Unix stamp of 1389000000 plus offset
    ''' seconds in parentheses, then that moment five hours earlier in brackets, then the text and a
    ''' bare line feed. Offset 0 gives "(1389000000)[Mon Jan 06 04:20:00 2014] " followed by the
    ''' text, while the same stamp reads 09:20:00 in UTC. This is why the picker checks below expect
    ''' 04:20 and not 09:20.
    ''' </summary>
    Private Shared Function Said(ByVal offset As Integer, ByVal text As String) As String
        Dim stamp As Long = 1389000000 + offset
        ' The invariant culture keeps the day and month names English and the field order fixed,
        ' so the bracket text does not change with the locale of the machine running the tests.
        Dim shown As Date = New Date(1970, 1, 1).AddSeconds(stamp).AddHours(-5)
        Return "(" & stamp & ")[" & shown.ToString("ddd MMM dd HH:mm:ss yyyy", CultureInfo.InvariantCulture) & "] " & text & vbLf
    End Function

    ''' <summary>
    ''' Makes count plain "You say" lines at offsets 0 to count − 1, one second apart and each
    ''' numbered by i. It is used where only the size of a log matters: 14,000 lines to get past the
    ''' split size floor, or 20,000 so a parse runs long enough to be interrupted.
    ''' </summary>
    Private Shared Function Many(ByVal count As Integer) As String
        Return String.Concat(Enumerable.Range(0, count).Select(Function(i) Said(i, "You say, ""line " & i & " of a large log""")))
    End Function

    ''' <summary>
    ''' Thirteen lines. Eleven fall a minute apart from offset 0 on Jan 6, from 04:20 to 04:30. The
    ''' last two fall on Jan 7 at offsets 86400 and 86500, which show as 04:20:00 and 04:21:40. "The
    ''' wind howls." is the one line the default parse leaves out, which is why 12 of 13 lines are
    ''' kept below. Three lines mention Ann and three mention a rat, and the keyword and search
    ''' checks count on those numbers.
    ''' </summary>
    Private Shared ReadOnly Log As String =
        Said(0, "\aPC -1 Bob:Bob\/a says to the group, ""hello""") &
        Said(60, "You say to the group, ""hi all""") &
        Said(120, "\aPC -1 Ann:Ann\/a tells you, ""psst""") &
        Said(180, "You tell Ann, ""hey""") &
        Said(240, "\aPC -1 Cid:Cid\/a says to the guild, ""guild news""") &
        Said(300, "You looted \aITEM 1 2:Rusty Dagger\/a from the corpse of a rat.") &
        Said(360, "You gain experience!") &
        Said(420, "You mine 2 \aITEM 3 4:iron cluster\/a.") &
        Said(480, "You have killed a rat.") &
        Said(540, "\aPC -1 Bob:Bob\/a says, ""rat spotted""") &
        Said(600, "The wind howls.") &
        Said(86400, "\aPC -1 Ann:Ann\/a says to the group, ""next day""") &
        Said(86500, "You have entered The Commonlands.")

    ''' <summary>
    ''' Opens Chat Log Settings from the chat tab, selects the log there and works inside it.
    ''' </summary>
    Private Shared Function InChatSettings(ByVal f As PelleNo.Form1, ByVal file As String, ByVal inside As Action) As String
        ' The chat settings button sits on the chat tab, so that tab is selected before the button
        ' is clicked.
        f.TabControl1.SelectedTab = f.TabPage2
        ' Answer gets the settings dialog, Cancel as its result, the click that opens the dialog,
        ' and the steps to run while it is open. The string it returns is passed back, though most
        ' callers ignore it.
        Return Answer(Forms.TextSettingsDialog, DialogResult.Cancel, Sub() f.TextSettingsButton.PerformClick(),
            Sub()
                ' An empty file name skips Load Log, so later calls reuse the log the dialog
                ' already holds. A named file is picked through the open-file dialog first, so
                ' inside sees its counts and dates.
                If file <> "" Then Choose(f.OpenFileDialog1, file, Sub() Forms.TextSettingsDialog.LoadLogBtn.PerformClick())
                inside()
            End Sub)
    End Function

    ''' <summary>
    ''' Rows whose text is a single space are spacer rows. They also appear at the end of the export
    ''' pane and of the results list. They are dropped here so counts and comparisons see only log
    ''' lines.
    ''' </summary>
    Private Shared Function Parsed(ByVal f As PelleNo.Form1) As String()
        Return f.TreeView2.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text).Where(Function(t) t <> " ").ToArray()
    End Function

    ''' <summary>
    ''' First picks the first row containing part and throws if none does. So each part is chosen to
    ''' hit a single line: for example "says to the group, ""hello""" and not just "says to the
    ''' group", which the Jan 7 line shares.
    ''' </summary>
    Private Shared Function ColourOf(ByVal f As PelleNo.Form1, ByVal part As String) As Color
        Return f.TreeView2.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text.Contains(part)).ForeColor
    End Function

    ''' <summary>
    ''' Writes Bob's inventory log beside a chat log (Log, unless text is given) and starts the main
    ''' form with Antonia:Bob checked. It then sets the shared settings dialog to fixed choices, so
    ''' each test starts the same whatever an earlier one left: the whole date range, category
    ''' filters only, both stamp parts shown and no keywords. logs is ByRef, so the caller gets the
    ''' folder back.
    ''' </summary>
    Private Shared Function Start(ByRef logs As String, Optional ByVal text As String = Nothing) As PelleNo.Form1
        logs = MakeLogs("Antonia/EQ2INV_Bob.txt", Header(Day1, "Bob"), "Antonia/eq2log_Bob.txt", If(text, Log))
        Dim f As PelleNo.Form1 = Main(logs, "Antonia:Bob")
        Dim d As PelleNo.TextSettingsDialog = Forms.TextSettingsDialog
        d.AllDates.Checked = True
        d.AllLines.Checked = False
        d.ckDateStamp.Checked = True
        d.ckDateString.Checked = True
        For Each k As TextBox In {d.ckKeyWord0, d.ckKeyWord1, d.ckKeyWord2, d.ckKeyWord3}
            k.Text = ""
        Next
        ' Ticks every checkbox whose name starts with "ck", the two date toggles included, and
        ' leaves alone those starting with "ckKey".
        For Each c As CheckBox In d.Controls.OfType(Of CheckBox)().Where(Function(b) b.Name.StartsWith("ck") And Not b.Name.StartsWith("ckKey"))
            c.Checked = True
        Next
        Return f
    End Function

    ''' <summary>
    ''' Loading a chat log fills in the character, the total line count, and the first and last
    ''' stamps with their pickers, and it stores the log's folder. An inventory log and an empty
    ''' file are both refused with the same message.
    ''' </summary>
    <Fact>
    Public Sub Select_shows_the_character_line_count_and_first_and_last_dates()
        Dim logs As String = Nothing
        Run(Sub()
                Dim f As PelleNo.Form1 = Start(logs)
                Dim d As PelleNo.TextSettingsDialog = Forms.TextSettingsDialog
                ' The inside step does nothing, so the dialog only loads the log and is then
                ' cancelled.
                InChatSettings(f, logs & "/Antonia/eq2log_Bob.txt", Sub() Return)
                Assert.Equal("Antonia\Bob", d.TextCharacterLabel.Text)
                ' Thirteen is every line of Log, kept or not.
                Assert.Equal("13", d.TotalLineCount.Text)
                ' Offset 0 shows five hours behind its stamp, at 04:20:00 on Jan 6. The last line,
                ' offset 86500 (one day plus 100 seconds), gives 04:21:40 on Jan 7.
                Assert.Equal(New Date(2014, 1, 6, 4, 20, 0), d.DateTimePicker1.Value)
                Assert.Equal(New Date(2014, 1, 7, 4, 21, 40), d.DateTimePicker2.Value)
                Assert.Equal("1389000000", d.Date1Label.Text)
                Assert.Equal("1389086500", d.Date2Label.Text)
                ' The folder holding the log is stored, not the file itself.
                Assert.Equal(logs & "/Antonia", Settings.TextLogPath)

                Dim refused As String = Nothing
                ' The refusal appears in an OKDialog raised by Load Log, so the OKDialog answer
                ' wraps the file choice and refused receives its text.
                InChatSettings(f, "", Sub() refused = Answer(Forms.OKDialog, DialogResult.OK,
                    Sub() Choose(f.OpenFileDialog1, logs & "/Antonia/EQ2INV_Bob.txt", Sub() d.LoadLogBtn.PerformClick())))
                Assert.StartsWith("Cannot parse start and end datestamps", refused)
                ' A refused load leaves both All Dates and All Lines ticked, although Start turned
                ' All Lines off.
                Assert.True(d.AllDates.Checked And d.AllLines.Checked)
                ' A zero-byte log has no stamps to read, so it gets the same refusal.
                IO.File.WriteAllText(logs & "/Antonia/eq2log_Empty.txt", "")
                InChatSettings(f, "", Sub() refused = Answer(Forms.OKDialog, DialogResult.OK,
                    Sub() Choose(f.OpenFileDialog1, logs & "/Antonia/eq2log_Empty.txt", Sub() d.LoadLogBtn.PerformClick())))
                Assert.StartsWith("Cannot parse start and end datestamps", refused)
            End Sub)
    End Sub

    ''' <summary>
    ''' Parse_DateStamp keeps only the bracket text and moves the year in front of the time: "Sun
    ''' Jan 05 12:34:56 2014" becomes "Sun Jan 05 2014 12:34:56". The parenthesised stamp and the
    ''' chat text are dropped.
    ''' </summary>
    <Fact>
    Public Sub Parse_date_stamp_puts_the_year_before_the_time()
        Run(Sub() Assert.Equal("Sun Jan 05 2014 12:34:56", Forms.TextSettingsDialog.Parse_DateStamp("(1388925296)[Sun Jan 05 12:34:56 2014] You say, ""hi""")))
    End Sub

    ''' <summary>
    ''' With every category ticked, each kept line takes the colour of its category's button in the
    ''' dialog.
    ''' </summary>
    <Fact>
    Public Sub OK_files_each_line_under_its_first_category_in_its_colour()
        Dim logs As String = Nothing
        Run(Sub()
                Dim f As PelleNo.Form1 = Start(logs)
                Dim d As PelleNo.TextSettingsDialog = Forms.TextSettingsDialog
                InChatSettings(f, logs & "/Antonia/eq2log_Bob.txt", Sub() d.OK_Button.PerformClick())
                ' 12 of 13 lines are kept; the wind line fits no category.
                Assert.Equal(12, Parsed(f).Length)
                Assert.Equal(d.cBtn_GroupChat.BackColor, ColourOf(f, "says to the group, ""hello"""))
                Assert.Equal(d.cBtn_GroupChatFromYou.BackColor, ColourOf(f, "You say to the group"))
                Assert.Equal(d.cBtn_Tells.BackColor, ColourOf(f, "tells you"))
                Assert.Equal(d.cBtn_TellsFromYou.BackColor, ColourOf(f, "You tell Ann"))
                Assert.Equal(d.cBtn_GuildChat.BackColor, ColourOf(f, "guild news"))
                Assert.Equal(d.cBtn_Loot.BackColor, ColourOf(f, "You looted"))
                Assert.Equal(d.cBtn_XP.BackColor, ColourOf(f, "You gain"))
                Assert.Equal(d.cBtn_Harvest.BackColor, ColourOf(f, "You mine"))
                Assert.Equal(d.cBtn_Death.BackColor, ColourOf(f, "You have killed"))
                Assert.Equal(d.cBtn_Say.BackColor, ColourOf(f, "rat spotted"))
                Assert.Equal(d.cBtn_Zoning.BackColor, ColourOf(f, "Commonlands"))
                ' The status bar names the log as server\character and gives parsed versus total
                ' lines. Only the start of the text is checked.
                Assert.StartsWith("Log:  Antonia\Bob.  12 lines parsed out of 13 total lines in ", f.TextStatusBar.Text)

                ' Turning off both group boxes drops "hello", "hi all" and Ann's Jan 7 group line,
                ' so 12 − 3 = 9 lines remain. The dialog still holds the log, so the file name is
                ' "".
                d.ckGroupChatFromYou.Checked = False
                d.ckGroupChat.Checked = False
                InChatSettings(f, "", Sub() d.OK_Button.PerformClick())
                Assert.DoesNotContain(Parsed(f), Function(t) t.Contains("to the group"))
                Assert.Equal(9, Parsed(f).Length)
            End Sub)
    End Sub

    ''' <summary>
    ''' Keywords 1 to 3 colour the lines that contain them, ignoring case, and they bring in lines
    ''' that no category takes. Keyword 0 removes every line that contains it.
    ''' </summary>
    <Fact>
    Public Sub Keywords_colour_their_lines_and_the_not_keyword_leaves_lines_out()
        Dim logs As String = Nothing
        Run(Sub()
                Dim f As PelleNo.Form1 = Start(logs)
                Dim d As PelleNo.TextSettingsDialog = Forms.TextSettingsDialog
                InChatSettings(f, logs & "/Antonia/eq2log_Bob.txt",
                    Sub()
                        ' "RAT" in capitals still colours the lowercase "rat" lines, so matching
                        ' ignores case.
                        d.ckKeyWord1.Text = "RAT"
                        ' "wind" brings in the one uncategorised line, making 13 before keyword 0
                        ' removes any.
                        d.ckKeyWord3.Text = "wind"
                        ' "ann" removes Ann's tell, "You tell Ann" and Ann's Jan 7 group line: 13
                        ' − 3 = 10.
                        d.ckKeyWord0.Text = "ann"
                        d.OK_Button.PerformClick()
                    End Sub)
                Assert.Equal(d.cBtn_Key1.BackColor, ColourOf(f, "You have killed"))
                Assert.Equal(d.cBtn_Key1.BackColor, ColourOf(f, "rat spotted"))
                Assert.Equal(d.cBtn_Key3.BackColor, ColourOf(f, "The wind howls"))
                Assert.DoesNotContain(Parsed(f), Function(t) t.ToLower().Contains("ann"))
                Assert.Equal(10, Parsed(f).Length)

                d.ckKeyWord1.Text = ""
                d.ckKeyWord3.Text = ""
                d.ckKeyWord0.Text = ""
                ' With keywords cleared and All Lines ticked, all 13 lines come back and every row
                ' is WhiteSmoke, so category colours are not applied in that mode.
                d.AllLines.Checked = True
                InChatSettings(f, "", Sub() d.OK_Button.PerformClick())
                Assert.Equal(13, Parsed(f).Length)
                Assert.All(f.TreeView2.Nodes.Cast(Of TreeNode)().Where(Function(n) n.Text <> " "), Sub(n) Assert.Equal(Color.WhiteSmoke, n.ForeColor))
            End Sub)
    End Sub

    <Fact>
    Public Sub Date_range_keeps_the_lines_between_its_bounds()
        Dim logs As String = Nothing
        Run(Sub()
                Dim f As PelleNo.Form1 = Start(logs)
                Dim d As PelleNo.TextSettingsDialog = Forms.TextSettingsDialog
                InChatSettings(f, logs & "/Antonia/eq2log_Bob.txt",
                    Sub()
                        ' Unticking All Dates while the pickers still hold the loaded first and
                        ' last stamps keeps the same 12 lines, so both bounds are inclusive.
                        d.AllDates.Checked = False
                        d.OK_Button.PerformClick()
                    End Sub)
                Assert.Equal(12, Parsed(f).Length)

                InChatSettings(f, "",
                    Sub()
                        ' 04:22 to 04:28 on Jan 6 covers offsets 120 to 480, one line a minute:
                        ' seven lines, with both end minutes kept. Zip then checks they arrive in
                        ' log order.
                        d.DateTimePicker1.Value = New Date(2014, 1, 6, 4, 22, 0)
                        d.DateTimePicker2.Value = New Date(2014, 1, 6, 4, 28, 0)
                        d.OK_Button.PerformClick()
                    End Sub)
                Dim inRange As String() = {"tells you", "You tell Ann", "guild news", "You looted", "You gain", "You mine", "You have killed"}
                Assert.Equal(inRange.Length, Parsed(f).Length)
                Assert.All(inRange.Zip(Parsed(f), Function(p, t) t.Contains(p)), Sub(found) Assert.True(found))

                InChatSettings(f, "",
                    Sub()
                        ' Both Jan 7 lines (04:20:00 and 04:21:40) lie before 04:25. So they are
                        ' kept only because the Morning and Night clicks move the bounds off that
                        ' single minute. The zoning line comes second, as in the log.
                        d.DateTimePicker1.Value = New Date(2014, 1, 7, 4, 25, 0)
                        d.DateTimePicker2.Value = New Date(2014, 1, 7, 4, 25, 0)
                        d.MorningButton.PerformClick()
                        d.NightButton.PerformClick()
                        d.OK_Button.PerformClick()
                    End Sub)
                Assert.Equal(2, Parsed(f).Length)
                Assert.Contains("Commonlands", Parsed(f)(1))
            End Sub)
    End Sub

    ''' <summary>
    ''' Process_Line reads the dialog's two ticks on every call. With only the stamp kept, the text
    ''' follows it directly. With only the date string kept, its trailing space stays. With neither,
    ''' just the text is left.
    ''' </summary>
    <Fact>
    Public Sub Process_line_shows_the_stamp_and_date_string_only_while_ticked()
        Run(Sub()
                Dim d As PelleNo.TextSettingsDialog = Forms.TextSettingsDialog
                Dim line As String = "(1389000000)[Mon Jan 06 09:20:00 2014] You say, ""hi"""
                d.ckDateStamp.Checked = True
                d.ckDateString.Checked = False
                Assert.Equal("(1389000000)You say, ""hi""", Forms.Form1.Process_Line(line))
                d.ckDateStamp.Checked = False
                d.ckDateString.Checked = True
                Assert.Equal("[Mon Jan 06 09:20:00 2014] You say, ""hi""", Forms.Form1.Process_Line(line))
                d.ckDateString.Checked = False
                Assert.Equal("You say, ""hi""", Forms.Form1.Process_Line(line))
                ' A line without a stamp comes back unchanged whatever the ticks.
                Assert.Equal("no stamp here", Forms.Form1.Process_Line("no stamp here"))
                ' Both ticks are put back to what Start sets, because the dialog is shared with
                ' later tests.
                d.ckDateStamp.Checked = True
                d.ckDateString.Checked = True
            End Sub)
    End Sub

    <Fact>
    Public Sub Esc_aborts_the_parse_and_prompts_stop_it_before_it_starts()
        Dim logs As String = Nothing
        Run(Sub()
                ' 20,000 lines make the parse take long enough for the 200 ms timer to fire while
                ' it is still running.
                Dim f As PelleNo.Form1 = Start(logs, Many(20000))
                Dim d As PelleNo.TextSettingsDialog = Forms.TextSettingsDialog
                ' A Windows Forms timer ticks on the UI thread, so the Escape key-up it raises can
                ' only reach the form if the parse lets window messages through.
                Dim esc As New Windows.Forms.Timer With {.Interval = 200}
                AddHandler esc.Tick, Sub()
                                         esc.Stop()
                                         Raise(f, "OnKeyUp", New KeyEventArgs(Keys.Escape))
                                     End Sub
                InChatSettings(f, logs & "/Antonia/eq2log_Bob.txt",
                    Sub()
                        esc.Start()
                        d.OK_Button.PerformClick()
                    End Sub)
                ' The abort leaves its message as the last row, after at least one parsed line and
                ' no more than the 20,000 the log holds.
                Assert.Contains("*** User aborted parse operation. ***", Parsed(f).Last())
                Assert.InRange(Parsed(f).Length, 1, 20000)

                ' Clearing the log label leaves no log chosen, so OK points the user to the
                ' settings window instead of parsing.
                d.TextLogLabel.Text = ""
                InChatSettings(f, "", Sub() d.OK_Button.PerformClick())
                Assert.Equal("Select a log from the Settings window -->", f.TextSearchStatus.Text)

                ' Every "ck" box except the two date toggles is turned off. The log is chosen
                ' again, so the refusal that follows is about the missing filters and not the
                ' missing log.
                For Each c As CheckBox In d.Controls.OfType(Of CheckBox)().Where(Function(b) b.Name.StartsWith("ck") And Not b.Name.StartsWith("ckDate"))
                    c.Checked = False
                Next
                Dim none As String = Nothing
                InChatSettings(f, logs & "/Antonia/eq2log_Bob.txt",
                    Sub() none = Answer(Forms.OKDialog, DialogResult.OK, Sub() d.OK_Button.PerformClick()))
                Assert.StartsWith("No parse filters have been selected.", none)
            End Sub)
    End Sub

    <Fact>
    Public Sub Colours_background_highlight_and_font_are_saved_and_used_after_a_restart()
        Dim logs As String = Nothing
        Run(Sub()
                Dim f As PelleNo.Form1 = Start(logs)
                Dim d As PelleNo.TextSettingsDialog = Forms.TextSettingsDialog
                ' A 12-point monospace font, so the size check afterwards has a value that differs
                ' from the view's usual font.
                Dim big As New Font(FontFamily.GenericMonospace, 12)
                InChatSettings(f, logs & "/Antonia/eq2log_Bob.txt",
                    Sub()
                        ' Each Choose primes the colour or font dialog with a value, then clicks
                        ' the button that opens it.
                        Choose(d.ColorDialog1, Color.Orchid, Sub() d.cBtn_Say.PerformClick())
                        Choose(d.ColorDialog1, Color.Navy, Sub() d.cBtn2_Background.PerformClick())
                        Choose(d.ColorDialog1, Color.Maroon, Sub() d.cBtn2_Hilite.PerformClick())
                        Choose(d.FontDialog1, big, Sub() d.FontButton.PerformClick())
                    End Sub)
                ' The settings take the new values at once, before any restart.
                Assert.Equal(Color.Orchid.ToArgb(), Settings.cSay.ToArgb())
                Assert.Equal(Color.Navy.ToArgb(), Settings.cBackground.ToArgb())
                Assert.Equal(12.0F, Settings.TextLogFont.Size)

                ' Restart returns a new main form. d is read again from Forms so the checks use
                ' the dialog that exists after the restart.
                Dim again As PelleNo.Form1 = Restart()
                d = Forms.TextSettingsDialog
                Assert.Equal(Color.Orchid.ToArgb(), d.cBtn_Say.BackColor.ToArgb())
                InChatSettings(again, logs & "/Antonia/eq2log_Bob.txt", Sub() d.OK_Button.PerformClick())
                ' The saved say colour, background and font reach the parsed view after the
                ' restart. A search then shows the saved highlight colour on a hit.
                Assert.Equal(Color.Orchid.ToArgb(), ColourOf(again, "rat spotted").ToArgb())
                Assert.Equal(Color.Navy.ToArgb(), again.TreeView2.BackColor.ToArgb())
                Assert.Equal(12.0F, again.TreeView2.Font.Size)
                again.TextSearchText.Text = "rat"
                again.TextSearchButton.PerformClick()
                Assert.Equal(Color.Maroon.ToArgb(), again.TreeView2.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text.Contains("rat spotted")).BackColor.ToArgb())
                ' Resetting the settings and dropping the dialog keep these colours and this font
                ' from carrying into later tests.
                ResetSettings()
                Forms.TextSettingsDialog = Nothing
            End Sub)
    End Sub

    <Fact>
    Public Sub Search_highlights_steps_through_lists_and_clears_the_matches()
        Dim logs As String = Nothing
        Run(Sub()
                Dim f As PelleNo.Form1 = Start(logs)
                Dim d As PelleNo.TextSettingsDialog = Forms.TextSettingsDialog
                InChatSettings(f, logs & "/Antonia/eq2log_Bob.txt", Sub() d.OK_Button.PerformClick())
                Dim rows As List(Of TreeNode) = f.TreeView2.Nodes.Cast(Of TreeNode)().ToList()
                ' The hit indexes are worked out from the row texts, ignoring case. They are the
                ' loot line, the kill line and "rat spotted", in tree order.
                Dim hits As Integer() = rows.Where(Function(n) n.Text.ToLower().Contains("rat")).Select(Function(n) n.Index).ToArray()
                f.TextSearchText.Text = "RAT"
                f.TextSearchButton.PerformClick()
                ' The capitalised query finds the same three rows.
                Assert.Equal("3 matches found.", f.TextSearchStatus.Text)
                Assert.Equal(d.cBtn2_Hilite.BackColor, rows(hits(0)).BackColor)
                ' Row 0, Bob's group hello, is not a hit and keeps an empty back colour.
                Assert.Equal(Color.Empty, rows(0).BackColor)
                Assert.Equal(hits(0), f.TreeView2.SelectedNode.Index)
                ' Seek selects the next hit and Prev the one before, starting from the first hit,
                ' which the search selects.
                f.Seek.PerformClick()
                Assert.Equal(hits(1), f.TreeView2.SelectedNode.Index)
                f.Seek.PerformClick()
                Assert.Equal(hits(2), f.TreeView2.SelectedNode.Index)
                f.Prev.PerformClick()
                Assert.Equal(hits(1), f.TreeView2.SelectedNode.Index)
                f.TextResultsOnly.Checked = True
                Assert.True(f.TreeView3.Visible)
                ' The results list holds the three hits plus a spacer row, and each hit keeps its
                ' foreground colour.
                Assert.Equal(4, f.TreeView3.Nodes.Count)
                Assert.Equal(rows(hits(2)).ForeColor, f.TreeView3.Nodes(2).ForeColor)

                ' Clear empties the status, hides the results list and removes the highlight.
                f.TextClearSearch.PerformClick()
                Assert.Equal("", f.TextSearchStatus.Text)
                Assert.False(f.TreeView3.Visible)
                Assert.Equal(Color.Empty, rows(hits(0)).BackColor)

                ' An empty search after a real one also clears the status and the highlights.
                f.TextSearchText.Text = "rat"
                f.TextSearchButton.PerformClick()
                f.TextSearchText.Text = ""
                f.TextSearchButton.PerformClick()
                Assert.Equal("", f.TextSearchStatus.Text)
                Assert.Equal(Color.Empty, rows(hits(1)).BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub Export_shows_and_saves_the_parsed_lines_even_with_csv_chosen()
        Dim logs As String = Nothing
        Run(Sub()
                Dim f As PelleNo.Form1 = Start(logs)
                Dim d As PelleNo.TextSettingsDialog = Forms.TextSettingsDialog
                ' With the view emptied, Export refuses with "Nothing to export.".
                f.TreeView2.Nodes.Clear()
                f.TabControl1.SelectedTab = f.TabPage2
                Dim empty As String = Answer(Forms.OKDialog, DialogResult.OK, Sub() f.TextExportButton.PerformClick())
                Assert.StartsWith("Nothing to export.", empty)

                ' CSV format is switched on, yet the chat export ignores it.
                Settings.CSVformat = True
                InChatSettings(f, logs & "/Antonia/eq2log_Bob.txt", Sub() d.OK_Button.PerformClick())
                Dim saved As String = Path.Combine(Path.GetDirectoryName(logs), "chat.txt")
                Dim pane As String = Nothing, box As Boolean = True
                Answer(Forms.ExportDialog, DialogResult.Cancel, Sub() f.TextExportButton.PerformClick(),
                    Sub()
                        pane = Forms.ExportDialog.ResultsPane.Text
                        box = Forms.ExportDialog.CSVCheckbox.Visible
                        Choose(f.SaveFileDialog1, saved, Sub() Forms.ExportDialog.Save_Button.PerformClick())
                    End Sub)
                Dim lines As String() = Parsed(f)
                ' The pane holds every parsed row, one per line, then the view's trailing spacer
                ' row " " and a final line break.
                Assert.Equal(String.Join(vbNewLine, lines) & vbNewLine & " " & vbNewLine, pane)
                ' The CSV checkbox is hidden for chat exports, and the CSV setting keeps its
                ' value.
                Assert.False(box)
                ' The saved file holds the parsed lines in order once blank lines are skipped.
                Assert.Equal(lines, File.ReadAllLines(saved).Where(Function(l) l.Trim() <> ""))
                Assert.True(Settings.CSVformat)
            End Sub)
    End Sub

    ''' <summary>
    ''' Before any parse, entering the chat tab sets the status to point at the settings window. The
    ''' status is cleared first, so the text must come from the enter event.
    ''' </summary>
    <Fact>
    Public Sub Entering_the_chat_tab_before_a_parse_points_to_the_settings()
        Dim logs As String = MakeLogs("Antonia/EQ2INV_Bob.txt", Header(Day1, "Bob"))
        Run(Sub()
                Dim f As PelleNo.Form1 = Main(logs, "Antonia:Bob")
                f.TextSearchStatus.Text = ""
                Raise(f.TabPage2, "OnEnter", EventArgs.Empty)
                Assert.Equal("Select a log from the Settings window -->", f.TextSearchStatus.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub Split_cuts_a_large_log_into_parts_that_hold_every_line()
        Dim logs As String = Nothing
        Run(Sub()
                ' 14,000 lines make a file large enough to split. The dialog shows the count with
                ' a thousands separator.
                Dim f As PelleNo.Form1 = Start(logs, Many(14000))
                Dim d As PelleNo.TextSettingsDialog = Forms.TextSettingsDialog
                Dim s As PelleNo.SplitDialog = Forms.SplitDialog
                Dim file As String = logs & "/Antonia/eq2log_Bob.txt"
                Dim original As String = IO.File.ReadAllText(file)
                InChatSettings(f, "", Sub() Answer(s, DialogResult.Cancel, Sub() d.SplitButton.PerformClick(),
                    Sub()
                        Choose(f.OpenFileDialog1, file, Sub() s.Split_LoadBtn.PerformClick())
                        Assert.Equal("14,000 lines", s.SplitLineCount.Text)
                        s.Split_nud.Value = 3
                        s.OK_Button.PerformClick()
                        Assert.True(s.ViewExplorer.Visible)
                    End Sub))
                ' The parts are named after the log with _1, _2 and _3 placed before ".txt".
                Dim parts As String() = Enumerable.Range(1, 3).Select(Function(n) IO.File.ReadAllText(logs & "/Antonia/eq2log_Bob_" & n & ".txt")).ToArray()
                ' Trailing line feeds are trimmed, and one is put back only after a carriage
                ' return. So each part has to end in CR followed by line feeds; a part ending
                ' mid-line or in a bare LF fails.
                Assert.All(parts, Sub(p) Assert.EndsWith(vbCrLf, p.TrimEnd(ChrW(10)) & If(p.TrimEnd(ChrW(10)).EndsWith(vbCr), vbLf, "")))
                ' The original is split on CRLF and the parts on CRLF or LF, and the two must
                ' match. So every line lands in exactly one part, in order, and stray line feeds
                ' do not count as lines.
                Assert.Equal(original.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries),
                             String.Join("", parts).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries))
                ' Splitting leaves the source log untouched.
                Assert.Equal(original, IO.File.ReadAllText(file))
                ' Each part must be within 1000 characters under and 301 over a third of the
                ' original, so the cuts fall near equal thirds, on line breaks.
                Assert.All(parts, Sub(p) Assert.InRange(p.Length, original.Length \ 3 - 1000, original.Length \ 3 + 301))

                Dim asked As String = Nothing
                ' Part 1's write time is recorded so the cancelled run can be shown to leave it
                ' alone.
                Dim before As Date = IO.File.GetLastWriteTime(logs & "/Antonia/eq2log_Bob_1.txt")
                InChatSettings(f, "", Sub() Answer(s, DialogResult.Cancel, Sub() d.SplitButton.PerformClick(),
                    Sub()
                        Choose(f.OpenFileDialog1, file, Sub() s.Split_LoadBtn.PerformClick())
                        ' Part 1 already exists, so OK asks through the YesNoDialog. Answering
                        ' Cancel stops the split and writes a cancelled status.
                        asked = Answer(Forms.YesNoDialog, DialogResult.Cancel, Sub() s.OK_Button.PerformClick())
                    End Sub))
                Assert.StartsWith("There is already a file named eq2log_Bob_1.txt", asked)
                Assert.Contains("Split operation cancelled.", s.Split_Status.Text)
                Assert.Equal(before, IO.File.GetLastWriteTime(logs & "/Antonia/eq2log_Bob_1.txt"))

                Dim small As String = Nothing
                ' The small inventory log is refused at load, in an OKDialog, before any split is
                ' possible.
                InChatSettings(f, "", Sub() Answer(s, DialogResult.Cancel, Sub() d.SplitButton.PerformClick(),
                    Sub() small = Answer(Forms.OKDialog, DialogResult.OK, Sub() Choose(f.OpenFileDialog1, logs & "/Antonia/EQ2INV_Bob.txt", Sub() s.Split_LoadBtn.PerformClick()))))
                Assert.Equal("EQ2INV_Bob.txt is too small to split. File must be at least 1,000 KB in size.", small)

                Dim longLog As String = logs & "/Antonia/eq2log_Long.log"
                ' 601 CRLF-ended lines of about 2,000 characters make a log over 1,000 KB with a
                ' ".log" extension. Its parts get _1 to _3 added after the extension.
                Dim longText As String = String.Concat(Enumerable.Range(0, 601).Select(Function(i) Said(i, "You say, """ & New String("x"c, 1950) & """"))).Replace(vbLf, vbCrLf)
                IO.File.WriteAllText(longLog, longText)
                InChatSettings(f, "", Sub() Answer(s, DialogResult.Cancel, Sub() d.SplitButton.PerformClick(),
                    Sub()
                        Choose(f.OpenFileDialog1, longLog, Sub() s.Split_LoadBtn.PerformClick())
                        s.Split_nud.Value = 3
                        ' This split raises a YesNoDialog. Answering OK lets it go on, and the
                        ' checks below show the source kept and all its lines in the parts.
                        Answer(Forms.YesNoDialog, DialogResult.OK, Sub() s.OK_Button.PerformClick())
                    End Sub))
                Assert.Equal(longText, IO.File.ReadAllText(longLog))
                Assert.Equal(longText.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries),
                             String.Concat(Enumerable.Range(1, 3).Select(Function(n) IO.File.ReadAllText(longLog & "_" & n))).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries))
            End Sub)
    End Sub

    <Fact>
    Public Sub Selecting_a_very_large_log_suggests_a_split_until_told_not_to()
        Dim logs As String = Nothing
        Run(Sub()
                Dim f As PelleNo.Form1 = Start(logs)
                Dim d As PelleNo.TextSettingsDialog = Forms.TextSettingsDialog
                Dim file As String = logs & "/Antonia/eq2log_Huge.txt"
                ' The file is a first line, a gap of zero bytes made by growing it to 100,000,500
                ' bytes, then a line break and a last line. It is large without writing the text,
                ' and it still has first and last stamps.
                Using w As New FileStream(file, FileMode.Create)
                    Dim first As Byte() = Text.Encoding.ASCII.GetBytes(Said(0, "You say, ""first""").Replace(vbLf, vbCrLf))
                    w.Write(first, 0, first.Length)
                    w.SetLength(100000500)
                    w.Position = w.Length
                    Dim last As Byte() = Text.Encoding.ASCII.GetBytes(vbCrLf & Said(60, "You say, ""last""").Replace(vbLf, vbCrLf))
                    w.Write(last, 0, last.Length)
                End Using
                Dim suggested As String = Nothing
                ' Loading the huge log raises SplitSuggestDialog. Ticking Don't Show before OK
                ' hands the file to the split dialog and saves the choice.
                InChatSettings(f, "", Sub() suggested = Answer(Forms.SplitSuggestDialog, DialogResult.OK,
                    Sub() Choose(f.OpenFileDialog1, file, Sub() d.LoadLogBtn.PerformClick()),
                    Sub() Forms.SplitSuggestDialog.DontShowCheckBox.Checked = True))
                Assert.StartsWith("This file is over 100MB in size.", suggested)
                Assert.Equal(file, Forms.SplitDialog.SplitLogLabel.Text)
                Assert.True(Settings.DontShowSplitSuggestion)

                suggested = Nothing
                ' With the choice saved, a second load shows no suggestion, so suggested stays
                ' Nothing.
                InChatSettings(f, "", Sub() suggested = Answer(Forms.SplitSuggestDialog, DialogResult.OK,
                    Sub() Choose(f.OpenFileDialog1, file, Sub() d.LoadLogBtn.PerformClick())))
                Assert.Null(suggested)
                ' Deleting the file frees the disk space it took.
                IO.File.Delete(file)
            End Sub)
    End Sub

    <Fact>
    Public Sub Chat_phrases_changed_in_the_language_dialog_are_used_by_the_next_parse()
        Dim logs As String = Nothing
        Run(Sub()
                ' Two German lines: a group line from Bob and a say from you. Neither matches the
                ' English phrases.
                Dim f As PelleNo.Form1 = Start(logs, Said(0, "\aPC -1 Bob:Bob\/a sagt der Gruppe, ""hallo""") & Said(60, "Du sagst, ""ja"""))
                Dim d As PelleNo.TextSettingsDialog = Forms.TextSettingsDialog
                Dim l As PelleNo.TextLanguageDialog = Forms.TextLanguageDialog
                InChatSettings(f, logs & "/Antonia/eq2log_Bob.txt", Sub() Answer(l, DialogResult.OK, Sub() d.LogLanguageButton.PerformClick(),
                    Sub()
                        ' Filters holds one phrase per line. Entries 1 and 18 are the ones the
                        ' next parse colours as say-from-you and as group chat.
                        Dim phrases As String() = l.Filters.Lines
                        phrases(1) = "Du sagst,"
                        phrases(18) = "sagt der Gruppe"
                        l.Filters.Lines = phrases
                        l.OK_Button.PerformClick()
                    End Sub))
                ' The phrases are saved into Settings.filters, separated by "|".
                Assert.Contains("|Du sagst,|", Settings.filters)
                InChatSettings(f, "", Sub() d.OK_Button.PerformClick())
                Assert.Equal(d.cBtn_GroupChat.BackColor, ColourOf(f, "sagt der Gruppe"))
                Assert.Equal(d.cBtn_SayFromYou.BackColor, ColourOf(f, "Du sagst"))

                InChatSettings(f, "", Sub() Answer(l, DialogResult.OK, Sub() d.LogLanguageButton.PerformClick(),
                    Sub()
                        l.EnglishButton.PerformClick()
                        l.OK_Button.PerformClick()
                    End Sub))
                ' English restores defaultFilters exactly, so neither German line matches and the
                ' parse comes back empty.
                Assert.Equal(PelleNo.Form1.defaultFilters, Settings.filters)
                InChatSettings(f, "", Sub() d.OK_Button.PerformClick())
                Assert.Empty(Parsed(f))
            End Sub)
    End Sub

    ''' <summary>
    ''' The chat tab's help button opens its own dialog about Chat Log Settings. It is closed so
    ''' later tests do not find it open.
    ''' </summary>
    <Fact>
    Public Sub Chat_log_help_opens()
        Dim logs As String = MakeLogs("Antonia/EQ2INV_Bob.txt", Header(Day1, "Bob"))
        Run(Sub()
                Dim f As PelleNo.Form1 = Main(logs, "Antonia:Bob")
                f.TabControl1.SelectedTab = f.TabPage2
                f.TextHelpBtn.PerformClick()
                Assert.True(Forms.TextHelpDialog.Visible)
                Assert.Contains("Chat Log Settings", Forms.TextHelpDialog.Label1.Text)
                Forms.TextHelpDialog.Close()
            End Sub)
    End Sub
End Class
