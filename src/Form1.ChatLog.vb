' Filters a chat log file into a coloured TreeView2 listing. Parse_TextLog streams the file one
' line at a time and drops lines whose leading numeric stamp falls outside the chosen range. Each
' remaining line goes to the first matching category in an ordered ElseIf chain. If that
' category's box is ticked, the line passes through Process_Line, which keeps or strips the stamp
' and the bracketed date string. Add_Node then adds it in the category's colour unless the "Not"
' keyword vetoes it. Colours, keywords and the font are copied from TextSettingsDialog into form
' fields at the start of every parse, so the chain and Add_Node read those fields rather than the
' dialog buttons.
Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Text.RegularExpressions

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Parsing (Analysis) Procedures"

    ''' <summary>
    ''' Builds the result in one pass with no second read of the file. Progress, abort checks and
    ''' status text are interleaved with the reading, and the status bar ends with a summary of how
    ''' many nodes were added.
    ''' </summary>
    Public Sub Parse_TextLog(ByVal fileName As String)
        ' With no file chosen, only the prompt changes: the previous tree, colours and progress
        ' bar are left as they were.
        If fileName = "" Then
            TextSearchStatus.Text = "Select a log from the Settings window -->"
            Exit Sub
        End If
        Dim tmpLine As String = ""
        Dim IsSelected As Boolean
        ' Inclusive bounds on the numeric stamp; they are only consulted when DatesSelected is
        ' set.
        Dim DateStart As Long = 0
        Dim DateEnd As Long = 0
        Dim DatesSelected As Boolean = False
        Dim LastLine As String = ""
        Dim ProcessedLine As String = ""
        Dim LineText As String = ""
        Dim CurrentNode As Long = 0
        Dim ElapsedText As String

        Dim sRegexPattern As String

        ' Matches a line that begins with digits in parentheses, including an empty "()". Only
        ' whether it matches is used; the captured group is ignored.
        sRegexPattern = "^\(\d*\)(.*)"
        Dim CurrentRegex As New Regex(sRegexPattern)
        Dim CurrentMatches As MatchCollection
        Dim intDate1 As Long = 0

        ' Every colour is re-read on each parse, so changes made in the settings dialog take
        ' effect on the next run without restarting.
        TreeView2.Font = TextSettingsDialog.FontSample.Font
        c_Background = TextSettingsDialog.cBtn2_Background.BackColor
        TreeView2.BackColor = c_Background
        TreeView3.BackColor = c_Background
        c_SayFromYou = TextSettingsDialog.cBtn_SayFromYou.BackColor
        c_Say = TextSettingsDialog.cBtn_Say.BackColor
        c_TellsFromYou = TextSettingsDialog.cBtn_TellsFromYou.BackColor
        c_Tells = TextSettingsDialog.cBtn_Tells.BackColor
        c_RaidChatFromYou = TextSettingsDialog.cBtn_RaidChatFromYou.BackColor
        c_RaidChat = TextSettingsDialog.cBtn_RaidChat.BackColor
        c_GroupChatFromYou = TextSettingsDialog.cBtn_GroupChatFromYou.BackColor
        c_GroupChat = TextSettingsDialog.cBtn_GroupChat.BackColor
        c_GuildChatFromYou = TextSettingsDialog.cBtn_GuildChatFromYou.BackColor
        c_GuildChat = TextSettingsDialog.cBtn_GuildChat.BackColor
        c_OfficerFromYou = TextSettingsDialog.cBtn_OfficerFromYou.BackColor
        c_Officer = TextSettingsDialog.cBtn_Officer.BackColor
        c_ShoutFromYou = TextSettingsDialog.cBtn_ShoutFromYou.BackColor
        c_Shout = TextSettingsDialog.cBtn_Shout.BackColor
        c_OOCFromYou = TextSettingsDialog.cBtn_OOCFromYou.BackColor
        c_OOC = TextSettingsDialog.cBtn_OOC.BackColor
        c_ChannelFromYou = TextSettingsDialog.cBtn_ChannelFromYou.BackColor
        c_Channel = TextSettingsDialog.cBtn_Channel.BackColor
        c_Key1 = TextSettingsDialog.cBtn_Key1.BackColor
        c_Key2 = TextSettingsDialog.cBtn_Key2.BackColor
        c_Key3 = TextSettingsDialog.cBtn_Key3.BackColor
        c_Random = TextSettingsDialog.cBtn_Random.BackColor
        c_Achieve = TextSettingsDialog.cBtn_Achieve.BackColor
        c_Loot = TextSettingsDialog.cBtn_Loot.BackColor
        c_Banking = TextSettingsDialog.cBtn_Banking.BackColor
        c_Broker = TextSettingsDialog.cBtn_Broker.BackColor
        c_Vendor = TextSettingsDialog.cBtn_Vendor.BackColor
        c_XP = TextSettingsDialog.cBtn_XP.BackColor
        c_Login = TextSettingsDialog.cBtn_Login.BackColor
        c_Harvest = TextSettingsDialog.cBtn_Harvest.BackColor
        c_Disco = TextSettingsDialog.cBtn_Disco.BackColor
        c_Zoning = TextSettingsDialog.cBtn_Zoning.BackColor
        c_Death = TextSettingsDialog.cBtn_Death.BackColor

        ChatLogProgressBar1.Value = 0
        ChatLogProgressBar1.Visible = True

        ' Keywords are lower-cased here and lines are lower-cased before each test, so keyword
        ' matching ignores case.
        s_KeyWord0 = LCase(TextSettingsDialog.ckKeyWord0.Text)
        s_KeyWord1 = LCase(TextSettingsDialog.ckKeyWord1.Text)
        s_KeyWord2 = LCase(TextSettingsDialog.ckKeyWord2.Text)
        s_KeyWord3 = LCase(TextSettingsDialog.ckKeyWord3.Text)
        'Set up date checking
        If TextSettingsDialog.AllDates.Checked Then
            ' Checked dates not validated.
        Else
            ' Val returns 0 for a label with no leading number, so an unset start bound lets every
            ' stamp from 0 upward through.
            DateStart = Val(TextSettingsDialog.Date1Label.Text)
            DateEnd = Val(TextSettingsDialog.Date2Label.Text)
            DatesSelected = True
        End If

        IsSelected = True
        ' Each DoEvents lets the label repaint before the next slow step, since the parse runs on
        ' the UI thread.
        TextStatusBar.Text = "Clearing previous results, please wait..."
        My.Application.DoEvents()
        ' The selection is dropped before clearing so the tree holds no reference to a removed
        ' node.
        TreeView2.SelectedNode = Nothing
        TreeView2.Nodes.Clear()
        TextStatusBar.Text = "Parse tree cleared"
        My.Application.DoEvents()
        TextStatusBar.Text = "Press Esc to abort."
        My.Application.DoEvents()
        ' Suspends tree redrawing for the bulk adds; the matching EndUpdate comes after the spacer
        ' nodes at the end.
        TreeView2.BeginUpdate()
        ' Start time for the elapsed-seconds figure in the final status text.
        Dim dtmDate1 As Date = Now
        Dim Elapsed As Long
        ' FileShare.ReadWrite lets the log be opened even while another process still has it open
        ' for writing.
        Dim SourceFile As New System.IO.FileStream(fileName, FileMode.Open,
                                                   FileAccess.Read, FileShare.ReadWrite)
        Dim TextReader As New System.IO.StreamReader(SourceFile)
        ' The total comes from a label filled elsewhere and only drives the status text and the
        ' end-of-scan test below. Reading stops at end of file, not at this count.
        Dim LineCount As Long = Val(TextSettingsDialog.TotalLineCount.Text)
        ' TriState.True adds digit grouping, so 1234567 is shown as "1,234,567" in a culture that
        ' groups with commas.
        Dim strLineCount As String = FormatNumber(LineCount, 0, , , TriState.True)
        While TextReader.Peek <> -1
            ' Messages are pumped every 1000 lines and then on every line in the last 1000. This
            ' is how an Esc press gets handled and the escaping flag gets seen while the loop
            ' runs.
            If (ChatLogProgressBar1.Value Mod 1000 = 0) Or (ChatLogProgressBar1.Value > (LineCount - 1000)) Then
                My.Application.DoEvents()
            End If
            ' The flag is reset before leaving so the next parse starts fresh. The abort notice is
            ' added directly, so the "Not" keyword cannot hide it.
            If escaping Then
                escaping = False
                TreeView2.Nodes.Add("  *** User aborted parse operation. ***   ")
                Exit While
            End If
            ' Skips empty lines while more text follows. An empty final line still falls through
            ' with tmpLine = "", and matches no category unless AllLines is ticked.
            Do
                tmpLine = TextReader.ReadLine()
            Loop While TextReader.Peek <> -1 AndAlso VB.Left(tmpLine, 1) = ""
            ' Every line starts selected, so a line with no stamp is never dropped by the date
            ' filter.
            IsSelected = True
            If DatesSelected Then
                intDate1 = 0
                CurrentMatches = CurrentRegex.Matches(tmpLine)
                If CurrentMatches.Count > 0 Then
                    ' The regex guarantees "(" is the first character, so this takes the text
                    ' between the parentheses. For "(42)You say", ")" is at 4, Mid(line, 2, 2)
                    ' gives "42", and Val gives 42. For "()" the length is 0, which gives 0.
                    intDate1 = Val(Mid(tmpLine, InStr(tmpLine, "(") + 1, InStr(tmpLine, ")") - 2))
                    If intDate1 > DateEnd Or intDate1 < DateStart Then
                        IsSelected = False
                    End If
                End If
            End If
            ' Only the first branch whose pattern matches is used. If that branch's checkbox is
            ' off, the line is dropped and is not tried against later categories. Reordering
            ' branches therefore changes which lines appear.
            If IsSelected = True Then
                ' Show-all bypasses the chain: every selected line is added in WhiteSmoke, subject
                ' only to the "Not" keyword in Add_Node.
                If TextSettingsDialog.AllLines.Checked Then 'show all checkbox
                    ProcessedLine = Process_Line(tmpLine)
                    Add_Node(ProcessedLine, Color.WhiteSmoke)
                ElseIf s_KeyWord1 <> "" And InStr(LCase(tmpLine), s_KeyWord1) And TextSettingsDialog.ckKey1.Checked Then
                    ProcessedLine = Process_Line(tmpLine)
                    Add_Node(ProcessedLine, c_Key1)
                ElseIf s_KeyWord2 <> "" And InStr(LCase(tmpLine), s_KeyWord2) And TextSettingsDialog.ckKey2.Checked Then
                    ProcessedLine = Process_Line(tmpLine)
                    Add_Node(ProcessedLine, c_Key2)
                ElseIf InStr(tmpLine, filt(_OfficerFromYou)) <> 0 Then 'Officer
                    If TextSettingsDialog.ckOfficerFromYou.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_OfficerFromYou)
                    End If
                ElseIf InStr(tmpLine, filt(_Officer)) <> 0 Then
                    If TextSettingsDialog.ckOfficer.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Officer)
                    End If
                ElseIf InStr(tmpLine, filt(_TellsFromYou)) And InStr(tmpLine, "),") = 0 Then 'Tells From You
                    If TextSettingsDialog.ckTellsFromYou.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_TellsFromYou)
                    End If
                ElseIf InStr(tmpLine, filt(_Tells)) <> 0 Then
                    If TextSettingsDialog.ckTells.Checked = True Then 'Tells TO Character
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Tells)
                    End If
                ElseIf (InStr(tmpLine, filt(_ChannelFromYou1)) And InStr(tmpLine, "),") <> 0) Or InStr(tmpLine, filt(_ChannelFromYou2)) _
                    Or InStr(tmpLine, filt(_ChannelFromYou3)) Then
                    If TextSettingsDialog.ckChannelFromYou.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_ChannelFromYou)
                    End If
                ElseIf (InStr(tmpLine, filt(_Channel)) And InStr(tmpLine, "),") <> 0) Then
                    If TextSettingsDialog.ckChannel.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Channel)
                    End If
                ElseIf InStr(tmpLine, filt(_GroupChatFromYou)) <> 0 Then 'Group From You
                    If TextSettingsDialog.ckGroupChatFromYou.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_GroupChatFromYou)
                    End If
                ElseIf InStr(tmpLine, filt(_GroupChat)) <> 0 Then
                    If TextSettingsDialog.ckGroupChat.Checked = True Then 'Group TO Character
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_GroupChat)
                    End If
                ElseIf InStr(tmpLine, filt(_GuildChatFromYou)) <> 0 Then  'Guild From You
                    If TextSettingsDialog.ckGuildChatFromYou.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_GuildChatFromYou)
                    End If
                ElseIf InStr(tmpLine, filt(_GuildChat)) <> 0 Then
                    If TextSettingsDialog.ckGuildChat.Checked = True Then 'Guild TO Character
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_GuildChat)
                    End If
                ElseIf InStr(tmpLine, filt(_RaidChatFromYou)) <> 0 Then 'Raid From You
                    If TextSettingsDialog.ckRaidChatFromYou.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_RaidChatFromYou)
                    End If
                ElseIf InStr(tmpLine, filt(_RaidChat)) <> 0 Then
                    If TextSettingsDialog.ckRaidChat.Checked = True Then 'Raid TO Character
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_RaidChat)
                    End If
                ElseIf (InStr(tmpLine, filt(_SayFromYou1)) Or InStr(tmpLine, filt(_SayFromYou2)) Or InStr(tmpLine, filt(_SayFromYou3))) Then
                    If TextSettingsDialog.ckSayFromYou.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_SayFromYou)
                    End If
                ElseIf (InStr(tmpLine, filt(_Say1)) Or InStr(tmpLine, filt(_Say2))) Then
                    If TextSettingsDialog.ckSay.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Say)
                    End If
                ElseIf (InStr(tmpLine, filt(_ShoutFromYou1)) Or InStr(tmpLine, filt(_ShoutFromYou2))) Then
                    If TextSettingsDialog.ckShoutFromYou.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_ShoutFromYou)
                    End If
                ElseIf (InStr(tmpLine, filt(_Shout1)) Or InStr(tmpLine, filt(_Shout2))) Then
                    If TextSettingsDialog.ckShout.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Shout)
                    End If
                ElseIf InStr(tmpLine, filt(_OOCFromYou)) Then
                    If TextSettingsDialog.ckOOCFromYou.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_OOCFromYou)
                    End If
                ElseIf InStr(tmpLine, filt(_OOC)) Then
                    If TextSettingsDialog.ckOOC.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_OOC)
                    End If
                ElseIf (InStr(tmpLine, filt(_Broker1)) Or InStr(tmpLine, filt(_Broker2)) Or InStr(tmpLine, filt(_Broker3)) Or InStr(tmpLine, filt(_Broker4))) Then
                    If TextSettingsDialog.ckBroker.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Broker)
                    End If
                ElseIf InStr(tmpLine, filt(_Loot1)) + InStr(tmpLine, filt(_Loot2)) + InStr(tmpLine, filt(_Loot3)) + InStr(tmpLine, filt(_Loot4)) + InStr(tmpLine, filt(_Loot5)) + InStr(tmpLine, filt(_Loot6)) > 0 Then
                    If TextSettingsDialog.ckLoot.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Loot)
                    End If
                ElseIf InStr(tmpLine, filt(_Banking1)) + InStr(tmpLine, filt(_Banking2)) + InStr(tmpLine, filt(_Banking3)) + InStr(tmpLine, filt(_Banking4)) + InStr(tmpLine, filt(_Banking5)) > 0 Then
                    If TextSettingsDialog.ckBanking.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Banking)
                    End If
                ElseIf (InStr(tmpLine, filt(_Vendor1)) Or InStr(tmpLine, filt(_Vendor2))) Then
                    If TextSettingsDialog.ckVendor.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Vendor)
                    End If
                ElseIf (InStr(tmpLine, filt(_XP1)) Or InStr(tmpLine, filt(_XP2)) Or InStr(tmpLine, filt(_XP3)) _
                    Or InStr(tmpLine, filt(_XP4)) Or InStr(tmpLine, filt(_XP5))) Then
                    If TextSettingsDialog.ckXP.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_XP)
                    End If
                ElseIf (InStr(tmpLine, filt(_Random1)) Or InStr(tmpLine, filt(_Random2)) Or InStr(tmpLine, filt(_Random3)) Or InStr(tmpLine, filt(_Random4)) Or
                        InStr(tmpLine, filt(_Random5)) Or InStr(tmpLine, filt(_Random6)) Or InStr(tmpLine, filt(_Random7)) Or InStr(tmpLine, filt(_Random8)) Or
                        InStr(tmpLine, filt(_Random9)) Or InStr(tmpLine, filt(_Random10))) Then
                    If TextSettingsDialog.ckRandom.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Random)
                    End If
                ElseIf (InStr(tmpLine, filt(_Disco1)) Or InStr(tmpLine, filt(_Disco2))) Then
                    If TextSettingsDialog.ckDisco.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Disco)
                    End If
                ElseIf InStr(tmpLine, filt(_Zoning)) Then
                    If TextSettingsDialog.ckZoning.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Zoning)
                    End If
                ElseIf (InStr(tmpLine, filt(_Death1)) Or InStr(tmpLine, filt(_Death2)) Or InStr(tmpLine, filt(_Death3))) Then
                    If TextSettingsDialog.ckDeath.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Death)
                    End If
                ElseIf (InStr(tmpLine, filt(_Harvest1)) Or InStr(tmpLine, filt(_Harvest2)) Or InStr(tmpLine, filt(_Harvest3)) Or InStr(tmpLine, filt(_Harvest4)) Or
                        InStr(tmpLine, filt(_Harvest5)) Or InStr(tmpLine, filt(_Harvest6)) Or InStr(tmpLine, filt(_Harvest7)) Or InStr(tmpLine, filt(_Harvest8)) Or
                        InStr(tmpLine, filt(_Harvest9)) Or InStr(tmpLine, filt(_Harvest10)) Or InStr(tmpLine, filt(_Harvest11)) Or InStr(tmpLine, filt(_Harvest12))) Then
                    If TextSettingsDialog.ckHarvest.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Harvest)
                    End If
                ElseIf (InStr(tmpLine, filt(_Collect1)) Or InStr(tmpLine, filt(_Collect2)) Or InStr(tmpLine, filt(_Collect3)) Or InStr(tmpLine, filt(_Collect4))) Then
                    If TextSettingsDialog.ckCollect.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Collect)
                    End If
                ElseIf InStr(tmpLine, filt(_Skillup)) Then
                    If TextSettingsDialog.ckSkillup.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Skillup)
                    End If
                ElseIf (InStr(tmpLine, filt(_Login1)) Or InStr(tmpLine, filt(_Login2)) Or InStr(tmpLine, filt(_Login3))) Then
                    If TextSettingsDialog.ckLogin.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Login)
                    End If
                ElseIf (InStr(tmpLine, filt(_Achieve))) Then
                    If TextSettingsDialog.ckAchieve.Checked = True Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Achieve)
                    End If
                ElseIf s_KeyWord3 <> "" And InStr(LCase(tmpLine), s_KeyWord3) Then
                    If TextSettingsDialog.ckKey3.Checked Then
                        ProcessedLine = Process_Line(tmpLine)
                        Add_Node(ProcessedLine, c_Key3)
                    End If
                End If
            End If
            ' The bar counts loop passes rather than file lines, because skipped blank lines share
            ' a pass. It stops rising at Maximum, and the status text is refreshed every 1000
            ' passes.
            If ChatLogProgressBar1.Value < ChatLogProgressBar1.Maximum Then
                ChatLogProgressBar1.Value += 1
                If ChatLogProgressBar1.Value Mod 1000 = 0 Then
                    LineText = FormatNumber(ChatLogProgressBar1.Value, 0, , , TriState.True)
                    TextStatusBar.Text = "Press Esc to abort.  " & LineText & " lines out of " & strLineCount & " scanned."
                End If
            ElseIf ChatLogProgressBar1.Value >= LineCount Then
                LineText = FormatNumber(ChatLogProgressBar1.Value, 0, , , TriState.True)
                TextStatusBar.Text = "Press Esc to abort.  " & LineText & " lines out of " & strLineCount & " scanned.  Building display, please wait..."
                My.Application.DoEvents()
            End If
        End While
        ' The reader is closed before its underlying stream, which is closed separately.
        TextReader.Close()
        TextReader.Dispose()
        SourceFile.Close()
        SourceFile.Dispose()
        ' One second is added so a run under a second reports "1 second." rather than 0. For
        ' example, 0.4 s gives DateDiff 0 and then 1.
        Elapsed = DateDiff(DateInterval.Second, dtmDate1, Now)
        Elapsed += 1
        LastLine = " seconds."
        If Elapsed = 1 Then LastLine = " second."
        ' A blank spacer node is appended to both trees and selected, leaving the end of each list
        ' reachable.
        TreeView2.Nodes.Add(" ")
        TreeView3.Nodes.Add(" ")
        TreeView2.SelectedNode = TreeView2.Nodes.Item(TreeView2.Nodes.Count - 1)
        TreeView3.SelectedNode = TreeView3.Nodes.Item(TreeView3.Nodes.Count - 1)
        ' Scrolls back to the first result after selecting the last node. Nodes.Item(0) always
        ' exists here because the spacer was just added.
        TreeView2.Nodes.Item(0).EnsureVisible()
        TreeView2.Focus()
        TreeView2.EndUpdate()
        ChatLogProgressBar1.Visible = False
        ' Subtracting 1 excludes the spacer, so the count is the number of result nodes, including
        ' an abort notice if there was one.
        CurrentNode = TreeView2.Nodes.Count - 1
        LineText = FormatNumber(CurrentNode, 0, , , TriState.True)
        ElapsedText = FormatNumber(Elapsed, 0, , , TriState.True)
        TextStatusBar.Text = "Log:  " & TextSettingsDialog.TextCharacterLabel.Text & ".  " & LineText & " lines parsed out of " & strLineCount & " total lines in " & ElapsedText & LastLine
    End Sub

    ''' <summary>
    ''' The text a parsed line shows: the leading "(1234567890)" stamp and the "[Sun Jan 05
    ''' 12:34:56 2014] " date string stay only while their boxes are ticked.
    ''' </summary>
    Public Function Process_Line(ByVal line As String) As String
        ' Group 1 is an optional leading "(digits)" stamp, group 2 an optional bracketed date
        ' string with one optional trailing space, and group 3 the rest. For "(42)[x] hi" the
        ' groups are "(42)", "[x] " and "hi". Missing groups give empty strings, so a plain line
        ' passes through unchanged.
        Dim m As Match = Regex.Match(line, "^(\(\d*\))?(\[[^\]]*\] ?)?(.*)")
        Process_Line = m.Groups(3).Value
        ' The date string is prepended before the stamp, so with both boxes ticked the original
        ' "(stamp)[date] text" order is restored.
        If TextSettingsDialog.ckDateString.Checked Then Process_Line = m.Groups(2).Value & Process_Line
        If TextSettingsDialog.ckDateStamp.Checked Then Process_Line = m.Groups(1).Value & Process_Line
    End Function

    ''' <summary>
    ''' Adds a parsed line in its colour, unless the ticked "Not" keyword appears in it.
    ''' </summary>
    Private Sub Add_Node(ByVal text As String, ByVal colour As Color)
        ' The empty-keyword test is required: InStr on "" returns 1, which would reject every
        ' line. The test runs on the processed text, so a keyword that occurs only inside a
        ' removed stamp or date string does not veto the line.
        If TextSettingsDialog.ckKey0.Checked And s_KeyWord0 <> "" And InStr(LCase(text), s_KeyWord0) <> 0 Then Exit Sub
        ' Each kept line becomes one top-level node whose ForeColor carries its category colour.
        TreeView2.Nodes.Add(text).ForeColor = colour
    End Sub

#End Region

End Class
