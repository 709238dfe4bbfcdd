' Restores the main window's state at startup from My.Settings. It splits the saved filter string
' into the filt array and decorates selected entries, loads or seeds four display tags and builds
' the search tags from them, and copies saved options, colours and a font onto the controls of
' SettingsDialog, LogLanguageDialog and TextSettingsDialog. After the character list is enumerated
' and optionally auto-loaded, the first tree node's text is split into server and character names,
' and the character name picks a paper-doll image. Load runs before Shown, which opens the
' settings dialog when the tree was left empty and the warning setting is still False.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Forms Methods"

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim s As String = My.Settings.filters
        ' An empty saved filter string means nothing was stored yet, so the built-in default is
        ' both used now and written back and saved, so later runs read it from settings.
        If My.Settings.filters = "" Then
            s = defaultFilters
            My.Settings.filters = defaultFilters
            My.Settings.Save()
        End If

        ' filt is indexed by the named constants used in Fixup_Filters, so the saved string must
        ' keep its entries in the same order as those constants.
        filt = Split(s, "|")
        ' UBound gives the highest index, not the piece count: "a|b|c" splits into three entries
        ' and yields 2.
        numTextFilters = UBound(filt)

        ' Fixup_Filters adds text onto entries each time it runs, so it must run exactly once on a
        ' freshly split array; a second call would add the affixes twice.
        Fixup_Filters()


        ' Each of the four tags follows the same rule: an empty setting is filled from the in-code
        ' value, otherwise the saved value replaces the in-code one.
        If My.Settings.dTag_Logging1 = "" Then
            My.Settings.dTag_Logging1 = dTag_Logging1
        Else
            dTag_Logging1 = My.Settings.dTag_Logging1
        End If
        If My.Settings.dTag_Logging2 = "" Then
            My.Settings.dTag_Logging2 = dTag_Logging2
        Else
            dTag_Logging2 = My.Settings.dTag_Logging2
        End If
        If My.Settings.dTag_Found1 = "" Then
            My.Settings.dTag_Found1 = dTag_Found1
        Else
            dTag_Found1 = My.Settings.dTag_Found1
        End If
        If My.Settings.dTag_Found2 = "" Then
            My.Settings.dTag_Found2 = dTag_Found2
        Else
            dTag_Found2 = My.Settings.dTag_Found2
        End If
        LogLanguageDialog.Logging1.Text = dTag_Logging1
        LogLanguageDialog.Logging2.Text = dTag_Logging2
        LogLanguageDialog.Found1.Text = dTag_Found1
        LogLanguageDialog.Found2.Text = dTag_Found2

        ' The search tags are built from the dTag values, so this has to come after those values
        ' are settled above.
        Fixup_sTags()

        SettingsDialog.CLB_AutoLoad.Items.Clear()

        LogPath = My.Settings.LogPath
        ' Get_LogPath is called only when no path was saved.
        If LogPath = "" Then Get_LogPath()

        SettingsDialog.LogPathLabel.Text = LogPath

        SettingsDialog.CheckPrune.Checked = My.Settings.CheckPrune
        SettingsDialog.CheckDateStamp.Checked = My.Settings.CheckDateStamp
        CSVformat = My.Settings.CSVformat
        SettingsDialog.CheckSvr.Checked = My.Settings.CheckSvr
        SettingsDialog.CheckChar.Checked = My.Settings.CheckChar
        SettingsDialog.CheckCont.Checked = My.Settings.CheckCont
        SettingsDialog.CheckBag.Checked = My.Settings.CheckBag
        SettingsDialog.CheckSlot.Checked = My.Settings.CheckSlot
        SettingsDialog.TabSpaces.Value = My.Settings.TabSpaces
        SettingsDialog.CheckAutoLoad.Checked = My.Settings.CheckAutoLoad
        SettingsDialog.CheckBagName.Checked = My.Settings.CheckBagName
        SettingsDialog.CheckItemCount.Checked = My.Settings.CheckItemCount
        SettingsDialog.PaperDolls.Checked = My.Settings.PaperDolls
        SettingsDialog.CSVSeparator.Text = My.Settings.CSVSeparator
        ' Falls back to a comma when the saved separator is empty or not found within the allowed
        ' set. The empty check matters because InStr reports an empty search string as found at
        ' position 1.
        If InStr(",;#*|", SettingsDialog.CSVSeparator.Text) = 0 Or SettingsDialog.CSVSeparator.Text = "" Then SettingsDialog.CSVSeparator.Text = ","

        SearchStatus.Text = ""
        TextSearchStatus.Text = ""
        ' Location and Size come straight from settings, so the window reopens where it was left.
        Location = My.Settings.Form1Loc
        Size = My.Settings.Form1Size

        Enum_DiskChars()
        Create_AutoLoadList()

        ' Auto-loading happens only after the disk characters and the auto-load list have been
        ' built, and before the tree is inspected below.
        If My.Settings.CheckAutoLoad = True Then AutoLoad_Chars()

        If TreeView1.Nodes.Count > 0 Then
            Dim t As String = TreeView1.Nodes(0).Text

            ' InStr returns 0 when there is no space, which If treats as False, so the text is
            ' kept whole in that case. Otherwise everything from the first space on is dropped:
            ' "Srv1:Hero[2] extra" becomes "Srv1:Hero[2]".
            If InStr(t, " ") Then
                t = Strings.Left(t, InStr(t, " ") - 1)
            End If
            CharLabel.Text = t

            Display_CharAndServer(t)

        Else
            ' An empty tree sets WarnMe, which Form1_Shown checks once the form is visible.
            SettingsDialog.WarnMe = True
        End If

        TextLogPath = My.Settings.TextLogPath

        TextSettingsDialog.ckDateString.Checked = My.Settings.DateString
        TextSettingsDialog.ckDateStamp.Checked = My.Settings.DateStamp
        TextSettingsDialog.ckSay.Checked = My.Settings.Say
        TextSettingsDialog.ckSayFromYou.Checked = My.Settings.SayFromYou
        TextSettingsDialog.ckTells.Checked = My.Settings.Tells
        TextSettingsDialog.ckTellsFromYou.Checked = My.Settings.TellsFromYou
        TextSettingsDialog.ckGroupChat.Checked = My.Settings.GroupChat
        TextSettingsDialog.ckGroupChatFromYou.Checked = My.Settings.GroupChatFromYou
        TextSettingsDialog.ckGuildChat.Checked = My.Settings.GuildChat
        TextSettingsDialog.ckGuildChatFromYou.Checked = My.Settings.GuildChatFromYou
        TextSettingsDialog.ckRaidChat.Checked = My.Settings.RaidChat
        TextSettingsDialog.ckRaidChatFromYou.Checked = My.Settings.RaidChatFromYou
        TextSettingsDialog.ckOfficer.Checked = My.Settings.Officer
        TextSettingsDialog.ckOfficerFromYou.Checked = My.Settings.OfficerFromYou
        TextSettingsDialog.ckShout.Checked = My.Settings.Shout
        TextSettingsDialog.ckShoutFromYou.Checked = My.Settings.ShoutFromYou
        TextSettingsDialog.ckOOC.Checked = My.Settings.OOC
        TextSettingsDialog.ckOOCFromYou.Checked = My.Settings.OOCFromYou
        TextSettingsDialog.ckChannel.Checked = My.Settings.Channel
        TextSettingsDialog.ckChannelFromYou.Checked = My.Settings.ChannelFromYou
        TextSettingsDialog.ckLoot.Checked = My.Settings.Loot
        TextSettingsDialog.ckBanking.Checked = My.Settings.Banking
        TextSettingsDialog.ckBroker.Checked = My.Settings.Broker
        TextSettingsDialog.ckVendor.Checked = My.Settings.Vendor
        TextSettingsDialog.ckXP.Checked = My.Settings.XP
        TextSettingsDialog.ckHarvest.Checked = My.Settings.Harvest
        TextSettingsDialog.ckSkillup.Checked = My.Settings.Skillup
        TextSettingsDialog.ckDisco.Checked = My.Settings.Disco
        TextSettingsDialog.ckAchieve.Checked = My.Settings.Achieve
        TextSettingsDialog.ckCollect.Checked = My.Settings.Collect
        TextSettingsDialog.ckRandom.Checked = My.Settings.Random
        TextSettingsDialog.ckLogin.Checked = My.Settings.Login
        TextSettingsDialog.ckZoning.Checked = My.Settings.Zoning
        TextSettingsDialog.ckDeath.Checked = My.Settings.Death
        TextSettingsDialog.ckKey1.Checked = My.Settings.Key1
        TextSettingsDialog.ckKey2.Checked = My.Settings.Key2
        TextSettingsDialog.ckKey3.Checked = My.Settings.Key3

        ' All-dates is forced on at every start, so both date pickers begin disabled whatever was
        ' last used.
        TextSettingsDialog.AllDates.Checked = True
        With TextSettingsDialog
            .DateTimePicker1.Enabled = Not .AllDates.Checked
            .DateTimePicker2.Enabled = Not .AllDates.Checked
        End With

        ' A new Color equals Color.Empty, so each colour below is applied only when one was
        ' actually saved; otherwise the button keeps its designer colour.
        Dim NullColor As New System.Drawing.Color
        If My.Settings.cSay <> NullColor Then TextSettingsDialog.cBtn_Say.BackColor = My.Settings.cSay
        If My.Settings.cSayFromYou <> NullColor Then TextSettingsDialog.cBtn_SayFromYou.BackColor = My.Settings.cSayFromYou
        If My.Settings.cTells <> NullColor Then TextSettingsDialog.cBtn_Tells.BackColor = My.Settings.cTells
        If My.Settings.cTellsFromYou <> NullColor Then TextSettingsDialog.cBtn_TellsFromYou.BackColor = My.Settings.cTellsFromYou
        If My.Settings.cGroupChat <> NullColor Then TextSettingsDialog.cBtn_GroupChat.BackColor = My.Settings.cGroupChat
        If My.Settings.cGroupChatFromYou <> NullColor Then TextSettingsDialog.cBtn_GroupChatFromYou.BackColor = My.Settings.cGroupChatFromYou
        If My.Settings.cGuildChat <> NullColor Then TextSettingsDialog.cBtn_GuildChat.BackColor = My.Settings.cGuildChat
        If My.Settings.cGuildChatFromYou <> NullColor Then TextSettingsDialog.cBtn_GuildChatFromYou.BackColor = My.Settings.cGuildChatFromYou
        If My.Settings.cRaidChat <> NullColor Then TextSettingsDialog.cBtn_RaidChat.BackColor = My.Settings.cRaidChat
        If My.Settings.cRaidChatFromYou <> NullColor Then TextSettingsDialog.cBtn_RaidChatFromYou.BackColor = My.Settings.cRaidChatFromYou
        If My.Settings.cOfficer <> NullColor Then TextSettingsDialog.cBtn_Officer.BackColor = My.Settings.cOfficer
        If My.Settings.cOfficerFromYou <> NullColor Then TextSettingsDialog.cBtn_OfficerFromYou.BackColor = My.Settings.cOfficerFromYou
        If My.Settings.cShout <> NullColor Then TextSettingsDialog.cBtn_Shout.BackColor = My.Settings.cShout
        If My.Settings.cShoutFromYou <> NullColor Then TextSettingsDialog.cBtn_ShoutFromYou.BackColor = My.Settings.cShoutFromYou
        If My.Settings.cOOC <> NullColor Then TextSettingsDialog.cBtn_OOC.BackColor = My.Settings.cOOC
        If My.Settings.cOOCFromYou <> NullColor Then TextSettingsDialog.cBtn_OOCFromYou.BackColor = My.Settings.cOOCFromYou
        If My.Settings.cChannel <> NullColor Then TextSettingsDialog.cBtn_Channel.BackColor = My.Settings.cChannel
        If My.Settings.cChannelFromYou <> NullColor Then TextSettingsDialog.cBtn_ChannelFromYou.BackColor = My.Settings.cChannelFromYou
        If My.Settings.cLoot <> NullColor Then TextSettingsDialog.cBtn_Loot.BackColor = My.Settings.cLoot
        If My.Settings.cBanking <> NullColor Then TextSettingsDialog.cBtn_Banking.BackColor = My.Settings.cBanking
        If My.Settings.cBroker <> NullColor Then TextSettingsDialog.cBtn_Broker.BackColor = My.Settings.cBroker
        If My.Settings.cVendor <> NullColor Then TextSettingsDialog.cBtn_Vendor.BackColor = My.Settings.cVendor
        If My.Settings.cXP <> NullColor Then TextSettingsDialog.cBtn_XP.BackColor = My.Settings.cXP
        If My.Settings.cHarvest <> NullColor Then TextSettingsDialog.cBtn_Harvest.BackColor = My.Settings.cHarvest
        If My.Settings.cSkillup <> NullColor Then TextSettingsDialog.cBtn_Skillup.BackColor = My.Settings.cSkillup
        If My.Settings.cDisco <> NullColor Then TextSettingsDialog.cBtn_Disco.BackColor = My.Settings.cDisco
        If My.Settings.cAchieve <> NullColor Then TextSettingsDialog.cBtn_Achieve.BackColor = My.Settings.cAchieve
        If My.Settings.cCollect <> NullColor Then TextSettingsDialog.cBtn_Collect.BackColor = My.Settings.cCollect
        If My.Settings.cRandom <> NullColor Then TextSettingsDialog.cBtn_Random.BackColor = My.Settings.cRandom
        If My.Settings.cLogin <> NullColor Then TextSettingsDialog.cBtn_Login.BackColor = My.Settings.cLogin
        If My.Settings.cZoning <> NullColor Then TextSettingsDialog.cBtn_Zoning.BackColor = My.Settings.cZoning
        If My.Settings.cDeath <> NullColor Then TextSettingsDialog.cBtn_Death.BackColor = My.Settings.cDeath
        If My.Settings.cKey1 <> NullColor Then TextSettingsDialog.cBtn_Key1.BackColor = My.Settings.cKey1
        If My.Settings.cKey2 <> NullColor Then TextSettingsDialog.cBtn_Key2.BackColor = My.Settings.cKey2
        If My.Settings.cKey3 <> NullColor Then TextSettingsDialog.cBtn_Key3.BackColor = My.Settings.cKey3
        If My.Settings.cBackground <> NullColor Then TextSettingsDialog.cBtn2_Background.BackColor = My.Settings.cBackground
        If My.Settings.cHilite <> NullColor Then TextSettingsDialog.cBtn2_Hilite.BackColor = My.Settings.cHilite

        ' A font is applied only when the saved font has a name.
        If My.Settings.TextLogFont.Name <> "" Then TextSettingsDialog.FontSample.Font = My.Settings.TextLogFont

        TabControl1.SelectedIndex = My.Settings.CurTab
    End Sub

    ''' <summary>
    ''' Splits s into server and character using the first separator found, tried in the order ":",
    ''' "\", "/". For "Srv1:Hero[2]", InStr finds ":" at 5, so the server is "Srv1", Right takes the
    ''' last 12 - 5 = 7 characters "Hero[2]", and the text from "[" on is dropped to leave "Hero".
    ''' </summary>
    Private Sub Display_CharAndServer(ByVal s As String)

        If InStr(s, ":") Then
            avatar_svr.Text = Trim(Strings.Left(s, InStr(s, ":") - 1))
            avatar_char.Text = Trim(Strings.Right(s, Len(s) - InStr(s, ":")))
            If InStr(avatar_char.Text, "[") Then _
                avatar_char.Text = Trim(Strings.Left(avatar_char.Text, InStr(avatar_char.Text, "[") - 1))
        ElseIf InStr(s, "\") Then
            avatar_svr.Text = Trim(Strings.Left(s, InStr(s, "\") - 1))
            avatar_char.Text = Trim(Strings.Right(s, Len(s) - InStr(s, "\")))
            If InStr(avatar_char.Text, "[") Then _
                avatar_char.Text = Trim(Strings.Left(avatar_char.Text, InStr(avatar_char.Text, "[") - 1))
        ElseIf InStr(s, "/") Then
            avatar_svr.Text = Trim(Strings.Left(s, InStr(s, "/") - 1))
            avatar_char.Text = Trim(Strings.Right(s, Len(s) - InStr(s, "/")))
            If InStr(avatar_char.Text, "[") Then _
                avatar_char.Text = Trim(Strings.Left(avatar_char.Text, InStr(avatar_char.Text, "[") - 1))
        Else
            ' With none of the three separators present, placeholder labels are shown instead of
            ' partial names.
            avatar_svr.Text = "server"
            avatar_char.Text = "character"
        End If

        ' Display_PaperDoll reads avatar_char.Text, so it must run after the character name has
        ' been set above.
        Display_PaperDoll()

    End Sub

    ''' <summary>
    ''' Looks for a "screenshots" folder next to the log path, inside its parent folder, and shows
    ''' paperdoll_&lt;character&gt;.png or, failing that, the .jpg, with the character name
    ''' lower-cased. With the PaperDolls setting off, or with neither file present, the picture is
    ''' hidden.
    ''' </summary>
    Sub Display_PaperDoll()
        If My.Settings.PaperDolls Then
            Dim s As String = FileIO.FileSystem.CombinePath(FileIO.FileSystem.GetParentPath(LogPath), "screenshots")
            If Not FileIO.FileSystem.DirectoryExists(s) Then
                ' Leaving here does not touch PaperDoll, so whatever it showed before stays as it
                ' was.
                Exit Sub
            End If

            Dim pngfile As String = FileIO.FileSystem.CombinePath(s, "paperdoll_" + LCase(avatar_char.Text) + ".png")
            Dim jpgfile As String = FileIO.FileSystem.CombinePath(s, "paperdoll_" + LCase(avatar_char.Text) + ".jpg")

            If FileIO.FileSystem.FileExists(pngfile) Then
                PaperDoll.ImageLocation = pngfile
                PaperDoll.Visible = True
            ElseIf FileIO.FileSystem.FileExists(jpgfile) Then
                PaperDoll.ImageLocation = jpgfile
                PaperDoll.Visible = True
            Else
                PaperDoll.Visible = False
            End If
        Else
            PaperDoll.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the search tags by wrapping the four dTag values in the INV constants; it must be
    ''' called again whenever a dTag value changes, or the search tags keep the old text.
    ''' </summary>
    Sub Fixup_sTags()
        sTag_Logging1 = INV1 & dTag_Logging1 & INV2
        sTag_Logging2 = INV3 & dTag_Logging2
        sTag_Found1 = INV1 & dTag_Found1 & INV5
        sTag_Found2 = INV4 & dTag_Found2 & INV5
    End Sub

    ''' <summary>
    ''' Adds CHT prefixes or suffixes to chosen filt entries in place, picked by the index
    ''' constants.
    ''' </summary>
    Sub Fixup_Filters()
        filt(_ChannelFromYou2) = filt(_ChannelFromYou2) + CHT3
        filt(_ChannelFromYou3) = filt(_ChannelFromYou3) + CHT3
        filt(_Say1) = CHT1 + filt(_Say1)
        filt(_Say2) = CHT1 + filt(_Say2)
        filt(_Tells) = CHT1 + filt(_Tells)
        filt(_RaidChat) = CHT1 + filt(_RaidChat)
        filt(_GuildChat) = CHT1 + filt(_GuildChat)
        filt(_Officer) = CHT1 + filt(_Officer)
        filt(_OOC) = CHT1 + filt(_OOC)
        filt(_Shout1) = CHT1 + filt(_Shout1)
        filt(_Shout2) = CHT1 + filt(_Shout2)
        filt(_Channel) = CHT1 + filt(_Channel)
        filt(_Loot1) = filt(_Loot1) + CHT2
        filt(_Loot2) = filt(_Loot2) + CHT2
        filt(_Loot3) = filt(_Loot3) + CHT2
        filt(_Loot4) = filt(_Loot4) + CHT2
        filt(_Loot6) = filt(_Loot6) + CHT2
        ' These three entries take filt(_ItemLink) before its CHT4 prefix is added at the end, so
        ' they contain the unprefixed item-link text. Moving the last line above these would
        ' change them.
        filt(_Random2) = filt(_Random2) + CHT2 + filt(_ItemLink)
        filt(_Random8) = filt(_Random8) + CHT2 + filt(_ItemLink)
        filt(_Random9) = filt(_Random9) + CHT2 + filt(_ItemLink)
        filt(_Vendor1) = filt(_Vendor1) + CHT2
        filt(_Vendor2) = filt(_Vendor2) + CHT2
        filt(_ItemLink) = CHT4 + filt(_ItemLink)
    End Sub

    Private Sub Form1_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown fires after Load has finished, so WarnMe already reflects whether any characters
        ' were listed. The dialog opens only while WarnedOnce is still False.
        If My.Settings.WarnedOnce = False And SettingsDialog.WarnMe = True Then SettingsDialog.ShowDialog()
    End Sub

    Private Sub DateTimePicker1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(sender.value.ToString)
    End Sub

#End Region

End Class
