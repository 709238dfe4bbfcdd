' A settings form that lets the user choose which chat and event lines to show, their colors and
' font, a date range and up to four keywords. Each per-category checkbox click recomputes its
' group's master box and writes every checkbox state to My.Settings at once. The master boxes push
' their state down to their groups. The color and font pickers write through Save_ColorSettings,
' and background changes are also copied to two TreeViews on Form1. Calc_LongDiff stands apart
' from the UI: it measures the seconds between a Unix time and a space-separated date-time string.
Partial Public Class TextSettingsDialog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the signed number of seconds from the Unix time ll to the moment in ss, positive
    ''' when ss is later. The second argument s is not read. The function has no As clause, so the
    ''' Long result comes back as Object. ss must split into at least five space-separated tokens,
    ''' or indexing myP(4) throws.
    ''' </summary>
    Private Function Calc_LongDiff(ByVal s As String, ByVal ll As Long, ByVal ss As String)
        Dim dLongDate As Date = Unix2Date(ll)
        Dim ls As String
        Dim dShortDate As Date
        Dim yy, mm, dd As Integer
        Dim myP = Split(ss, " ")
        Dim hh, mi, se As Integer
        Dim dDateDiff As Long
        ' Swaps the fourth and fifth tokens so the fourth one comes last. For tokens "a b c d e"
        ' the parsed text is "a b c e d". The calendar date is then read from that text.
        ls = myP(0) & " " & myP(1) & " " & myP(2) & " " & myP(4) & " " & myP(3)
        dShortDate = DateTime.Parse(ls)
        yy = dShortDate.Year : mm = dShortDate.Month : dd = dShortDate.Day
        ' The time of day is taken from the fourth token alone, parsed on its own three times, so
        ' only its hour, minute and second reach the result.
        hh = DateTime.Parse(myP(3)).Hour : mi = DateTime.Parse(myP(3)).Minute : se = DateTime.Parse(myP(3)).Second
        ' DateSerial and TimeSerial are joined with a space as text, and that text is converted
        ' back to Date by the assignment. This conversion follows the current culture's date
        ' format.
        Dim dSEDate As Date = DateSerial(yy, mm, dd) & " " & TimeSerial(hh, mi, se)
        ' The "s" interval makes DateDiff count whole seconds. For example, if ss is one minute
        ' after ll, the result is 60.
        dDateDiff = DateDiff("s", dLongDate, dSEDate)
        Return dDateDiff
    End Function

    ''' <summary>
    ''' Shared Click handler for the nine "from you" chat boxes. The master box ckFromYou ends up
    ''' checked only when all nine are checked, so unchecking any one clears it. The And here
    ''' evaluates every operand, which does not change the result. Setting ckFromYou.Checked in code
    ''' does not raise its Click, so ckFromYou_Click does not cascade back into the group.
    ''' </summary>
    Private Sub CheckFromYou_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSayFromYou.Click, ckTellsFromYou.Click, ckGroupChatFromYou.Click, ckChannelFromYou.Click, _
                                                                                                        ckRaidChatFromYou.Click, ckGuildChatFromYou.Click, ckOOCFromYou.Click, ckOfficerFromYou.Click, ckShoutFromYou.Click
        Dim vAllChecked As Boolean = ckSayFromYou.Checked And ckTellsFromYou.Checked And ckGroupChatFromYou.Checked And ckGuildChatFromYou.Checked And _
                                ckRaidChatFromYou.Checked And ckOfficerFromYou.Checked And ckOOCFromYou.Checked _
                                And ckShoutFromYou.Checked And ckChannelFromYou.Checked
        ckFromYou.Checked = vAllChecked
        Save_TextSettings()
    End Sub

    ''' <summary>
    ''' Same rule as the "from you" handler, applied to the nine chat boxes for lines from others
    ''' and their master ckFromOthers.
    ''' </summary>
    Private Sub CheckFromOthers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSay.Click, ckTells.Click, ckGroupChat.Click, ckChannel.Click, _
                                                                                                            ckRaidChat.Click, ckGuildChat.Click, ckOOC.Click, ckOfficer.Click, ckShout.Click
        Dim vAllChecked As Boolean = ckSay.Checked And ckTells.Checked And ckGroupChat.Checked And ckGuildChat.Checked And _
                            ckRaidChat.Checked And ckOfficer.Checked And ckOOC.Checked _
                            And ckShout.Checked And ckChannel.Checked
        ckFromOthers.Checked = vAllChecked
        Save_TextSettings()
    End Sub

    ''' <summary>
    ''' Covers the fourteen event-type boxes. The keyword boxes ckKey0 to ckKey3 are not part of the
    ''' all-checked test, even though ckFromAll_Click clears them.
    ''' </summary>
    Private Sub CheckFromAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckRandom.Click, ckLogin.Click, ckLoot.Click, ckBanking.Click, ckCollect.Click, _
                                                                                                ckSkillup.Click, ckBroker.Click, ckVendor.Click, ckXP.Click, ckDisco.Click, _
                                                                                                ckAchieve.Click, ckHarvest.Click, ckDeath.Click, ckZoning.Click
        Dim vAllChecked As Boolean = ckLoot.Checked And ckBanking.Checked And ckBroker.Checked And ckVendor.Checked And ckXP.Checked And _
                                     ckHarvest.Checked And ckSkillup.Checked And ckDisco.Checked And ckAchieve.Checked And ckCollect.Checked _
                                     And ckRandom.Checked And ckLogin.Checked And ckZoning.Checked And ckDeath.Checked
        ckFromAll.Checked = vAllChecked
        Save_TextSettings()
    End Sub

    ''' <summary>
    ''' Copies each filter checkbox into the setting of the same name and persists it with Save. The
    ''' master boxes and the ckKey boxes are not stored here, and neither is the keyword text.
    ''' </summary>
    Private Sub Save_TextSettings()
        My.Settings.DateStamp = ckDateStamp.Checked
        My.Settings.DateString = ckDateString.Checked
        My.Settings.Say = ckSay.Checked
        My.Settings.SayFromYou = ckSayFromYou.Checked
        My.Settings.Tells = ckTells.Checked
        My.Settings.TellsFromYou = ckTellsFromYou.Checked
        My.Settings.GroupChat = ckGroupChat.Checked
        My.Settings.GroupChatFromYou = ckGroupChatFromYou.Checked
        My.Settings.GuildChat = ckGuildChat.Checked
        My.Settings.GuildChatFromYou = ckGuildChatFromYou.Checked
        My.Settings.RaidChat = ckRaidChat.Checked
        My.Settings.RaidChatFromYou = ckRaidChatFromYou.Checked
        My.Settings.Officer = ckOfficer.Checked
        My.Settings.OfficerFromYou = ckOfficerFromYou.Checked
        My.Settings.Shout = ckShout.Checked
        My.Settings.ShoutFromYou = ckShoutFromYou.Checked
        My.Settings.OOC = ckOOC.Checked
        My.Settings.OOCFromYou = ckOOCFromYou.Checked
        My.Settings.Channel = ckChannel.Checked
        My.Settings.ChannelFromYou = ckChannelFromYou.Checked
        My.Settings.Loot = ckLoot.Checked
        My.Settings.Banking = ckBanking.Checked
        My.Settings.Broker = ckBroker.Checked
        My.Settings.Vendor = ckVendor.Checked
        My.Settings.XP = ckXP.Checked
        My.Settings.Harvest = ckHarvest.Checked
        My.Settings.Skillup = ckSkillup.Checked
        My.Settings.Disco = ckDisco.Checked
        My.Settings.Achieve = ckAchieve.Checked
        My.Settings.Collect = ckCollect.Checked
        My.Settings.Random = ckRandom.Checked
        My.Settings.Login = ckLogin.Checked
        My.Settings.Zoning = ckZoning.Checked
        My.Settings.Death = ckDeath.Checked
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Stores each category's color, taken from its button's BackColor, along with the background,
    ''' highlight and three keyword colors. It also stores the FontSample font, so both the color
    ''' and font pickers call it after a confirmed choice.
    ''' </summary>
    Private Sub Save_ColorSettings()
        My.Settings.cSay = cBtn_Say.BackColor
        My.Settings.cSayFromYou = cBtn_SayFromYou.BackColor
        My.Settings.cTells = cBtn_Tells.BackColor
        My.Settings.cTellsFromYou = cBtn_TellsFromYou.BackColor
        My.Settings.cGroupChat = cBtn_GroupChat.BackColor
        My.Settings.cGroupChatFromYou = cBtn_GroupChatFromYou.BackColor
        My.Settings.cGuildChat = cBtn_GuildChat.BackColor
        My.Settings.cGuildChatFromYou = cBtn_GuildChatFromYou.BackColor
        My.Settings.cRaidChat = cBtn_RaidChat.BackColor
        My.Settings.cRaidChatFromYou = cBtn_RaidChatFromYou.BackColor
        My.Settings.cOfficer = cBtn_Officer.BackColor
        My.Settings.cOfficerFromYou = cBtn_OfficerFromYou.BackColor

        My.Settings.cShout = cBtn_Shout.BackColor
        My.Settings.cShoutFromYou = cBtn_ShoutFromYou.BackColor
        My.Settings.cOOC = cBtn_OOC.BackColor
        My.Settings.cOOCFromYou = cBtn_OOCFromYou.BackColor
        My.Settings.cChannel = cBtn_Channel.BackColor
        My.Settings.cChannelFromYou = cBtn_ChannelFromYou.BackColor
        My.Settings.cLoot = cBtn_Loot.BackColor
        My.Settings.cBanking = cBtn_Banking.BackColor
        My.Settings.cBroker = cBtn_Broker.BackColor
        My.Settings.cVendor = cBtn_Vendor.BackColor
        My.Settings.cXP = cBtn_XP.BackColor
        My.Settings.cHarvest = cBtn_Harvest.BackColor
        My.Settings.cCollect = cBtn_Collect.BackColor
        My.Settings.cSkillup = cBtn_Skillup.BackColor
        My.Settings.cDisco = cBtn_Disco.BackColor
        My.Settings.cAchieve = cBtn_Achieve.BackColor
        My.Settings.cRandom = cBtn_Random.BackColor
        My.Settings.cLogin = cBtn_Login.BackColor
        My.Settings.cZoning = cBtn_Zoning.BackColor
        My.Settings.cDeath = cBtn_Death.BackColor
        My.Settings.cKey1 = cBtn_Key1.BackColor
        My.Settings.cKey2 = cBtn_Key2.BackColor
        My.Settings.cKey3 = cBtn_Key3.BackColor
        My.Settings.cBackground = cBtn2_Background.BackColor
        My.Settings.cHilite = cBtn2_Hilite.BackColor
        My.Settings.TextLogFont = FontSample.Font
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' With AllDates checked the two pickers and their labels are greyed out, and the Morning and
    ''' Night buttons do nothing.
    ''' </summary>
    Private Sub AllDates_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllDates.CheckedChanged
        DateTimePicker1.Enabled = Not AllDates.Checked
        DateTimePicker2.Enabled = Not AllDates.Checked
        ToDateLabel.Enabled = Not AllDates.Checked
        FromDateLabel.Enabled = Not AllDates.Checked
    End Sub

    ''' <summary>
    ''' One handler serves every color button. BkgLabel and HiliteLabel stand in for
    ''' cBtn2_Background and cBtn2_Hilite, so clicking the label edits that button's color. sender
    ''' is used late-bound through .Name and .BackColor, which depends on Option Strict being off.
    ''' </summary>
    Private Sub cBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cBtn_Say.Click, cBtn_SayFromYou.Click, _
                                                                                               cBtn_Tells.Click, cBtn_TellsFromYou.Click, _
                                                                                               cBtn_GroupChat.Click, cBtn_GroupChatFromYou.Click, _
                                                                                               cBtn_GuildChat.Click, cBtn_GuildChatFromYou.Click, _
                                                                                               cBtn_RaidChat.Click, cBtn_RaidChatFromYou.Click, _
                                                                                               cBtn_Officer.Click, cBtn_OfficerFromYou.Click, _
                                                                                               cBtn_Shout.Click, cBtn_ShoutFromYou.Click, _
                                                                                               cBtn_OOC.Click, cBtn_OOCFromYou.Click, _
                                                                                               cBtn_Channel.Click, cBtn_ChannelFromYou.Click, _
                                                                                               cBtn_Loot.Click, cBtn_Banking.Click, _
                                                                                               cBtn_Broker.Click, cBtn_Vendor.Click, cBtn_XP.Click, _
                                                                                               cBtn_Harvest.Click, cBtn_Collect.Click, cBtn_Skillup.Click, cBtn_Disco.Click, cBtn_Achieve.Click, _
                                                                                               cBtn_Random.Click, cBtn_Login.Click, cBtn_Zoning.Click, cBtn_Death.Click, _
                                                                                               cBtn_Key1.Click, cBtn_Key2.Click, cBtn_Key3.Click, cBtn2_Background.Click, cBtn2_Hilite.Click, _
                                                                                               BkgLabel.Click, HiliteLabel.Click

        Dim cc As New Color
        If sender.Name = "BkgLabel" Then
            ColorDialog1.Color = cBtn2_Background.BackColor
        ElseIf sender.Name = "HiliteLabel" Then
            ColorDialog1.Color = cBtn2_Hilite.BackColor
        Else
            ColorDialog1.Color = sender.BackColor ' set it first in case cancel is pushed
        End If
        ' Nothing is changed or saved unless the user confirms with OK.
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            cc = ColorDialog1.Color
            If sender.Name = "BkgLabel" Then
                cBtn2_Background.BackColor = cc
            ElseIf sender.Name = "HiliteLabel" Then
                cBtn2_Hilite.BackColor = cc
            Else
                sender.BackColor = cc
            End If

            Save_ColorSettings()
        End If
        ' This runs whether or not the dialog was confirmed. Form1's two TreeViews are re-synced
        ' to the current background color on every background click, including a cancelled one.
        If sender.Name = "cBtn2_Background" Or sender.Name = "BkgLabel" Then
            Form1.TreeView2.BackColor = cBtn2_Background.BackColor
            Form1.TreeView3.BackColor = cBtn2_Background.BackColor
        End If

    End Sub

    ''' <summary>
    ''' Starts the dialog from the sample's current font. Only an OK result updates the sample and
    ''' saves it, through the color-settings method.
    ''' </summary>
    Private Sub FontButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FontButton.Click
        FontDialog1.Font = FontSample.Font
        If FontDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            FontSample.Font = FontDialog1.Font
            Save_ColorSettings()
        End If
    End Sub

    ''' <summary>
    ''' Resets the "from" picker's time to midnight and keeps its date, for example 14:30 becomes
    ''' 00:00:00 on the same day.
    ''' </summary>
    Private Sub MorningButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MorningButton.Click
        If AllDates.Checked = False Then
            Dim dt As Date
            dt = DateTimePicker1.Value
            dt = DateSerial(dt.Year, dt.Month, dt.Day)
            DateTimePicker1.Value = dt
        End If
    End Sub

    ''' <summary>
    ''' Moves the "to" picker to 23:59:59 on its current date, so the range includes that whole day.
    ''' Like Calc_LongDiff, it builds the value as text that is converted back to Date.
    ''' </summary>
    Private Sub NightButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NightButton.Click
        If AllDates.Checked = False Then
            Dim dt As Date
            dt = DateTimePicker2.Value
            dt = DateSerial(dt.Year, dt.Month, dt.Day) & " " & TimeSerial(23, 59, 59)
            DateTimePicker2.Value = dt
        End If
    End Sub

    ''' <summary>
    ''' Keeps each keyword's enable box in step with its text box. Typing any text checks the
    ''' matching ckKey box and clearing the text unchecks it. The text boxes share the "ck" prefix,
    ''' so AllLines_CheckedChanged also disables them.
    ''' </summary>
    Private Sub KeyWord_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckKeyWord1.TextChanged, ckKeyWord2.TextChanged, ckKeyWord3.TextChanged, _
                                                                                                     ckKeyWord0.TextChanged
        If sender.text <> "" Then
            Select Case sender.Name
                Case "ckKeyWord0"
                    ckKey0.Checked = True
                Case "ckKeyWord1"
                    ckKey1.Checked = True
                Case "ckKeyWord2"
                    ckKey2.Checked = True
                Case "ckKeyWord3"
                    ckKey3.Checked = True
            End Select

        Else
            Select Case sender.Name
                Case "ckKeyWord0"
                    ckKey0.Checked = False
                Case "ckKeyWord1"
                    ckKey1.Checked = False
                Case "ckKeyWord2"
                    ckKey2.Checked = False
                Case "ckKeyWord3"
                    ckKey3.Checked = False
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The prompt label shows only while TextLogLabel is empty.
    ''' </summary>
    Private Sub TextLogLabel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextLogLabel.TextChanged
        SelectLogLabel.Visible = sender.Text = ""
    End Sub

    ''' <summary>
    ''' Turns every per-line filter control on or off together. Only direct children of the form are
    ''' visited, so controls inside a container are not reached.
    ''' </summary>
    Private Sub AllLines_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllLines.CheckedChanged
        For Each C As Control In Me.Controls
            ' The "ck" prefix matches the checkboxes and keyword text boxes. "cBtn_" matches the
            ' category color buttons but not the cBtn2_ buttons, so the background and highlight
            ' colors stay editable.
            If Strings.Left(C.Name, Len("ck")) = "ck" Or Strings.Left(C.Name, Len("cBtn_")) = "cBtn_" Then
                C.Enabled = Not AllLines.Checked
            End If
        Next
    End Sub

    Private Sub ckFromYou_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckFromYou.Click
        ' Setting Checked in code raises CheckedChanged but not Click, so
        ' CheckFromYou_Click does not run for these nine boxes.
        Dim vChk As Boolean = sender.Checked
        ckSayFromYou.Checked = vChk
        ckTellsFromYou.Checked = vChk
        ckGroupChatFromYou.Checked = vChk
        ckRaidChatFromYou.Checked = vChk
        ckGuildChatFromYou.Checked = vChk
        ckOfficerFromYou.Checked = vChk
        ckOOCFromYou.Checked = vChk
        ckShoutFromYou.Checked = vChk
        ckChannelFromYou.Checked = vChk
    End Sub

    ''' <summary>
    ''' Pushes the master box's state onto the nine "from others" boxes. Like the other master
    ''' handlers, it does not call Save_TextSettings itself.
    ''' </summary>
    Private Sub ckFromOthers_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckFromOthers.Click
        Dim vChk As Boolean = sender.Checked
        ckSay.Checked = vChk
        ckTells.Checked = vChk
        ckGroupChat.Checked = vChk
        ckRaidChat.Checked = vChk
        ckGuildChat.Checked = vChk
        ckOfficer.Checked = vChk
        ckOOC.Checked = vChk
        ckShout.Checked = vChk
        ckChannel.Checked = vChk
    End Sub

    ''' <summary>
    ''' Pushes the master state onto the fourteen event boxes.
    ''' </summary>
    Private Sub ckFromAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckFromAll.Click
        Dim vChk As Boolean = sender.Checked
        ckLoot.Checked = vChk
        ckBanking.Checked = vChk
        ckBroker.Checked = vChk
        ckVendor.Checked = vChk
        ckXP.Checked = vChk
        ckHarvest.Checked = vChk
        ckSkillup.Checked = vChk
        ckDisco.Checked = vChk
        ckAchieve.Checked = vChk
        ckCollect.Checked = vChk
        ckRandom.Checked = vChk
        ckLogin.Checked = vChk
        ckZoning.Checked = vChk
        ckDeath.Checked = vChk
        ' The keyword boxes are only ever cleared here, never checked. Checking ckFromAll leaves
        ' each keyword's state alone.
        If vChk = False Then
            ckKey0.Checked = vChk
            ckKey1.Checked = vChk
            ckKey2.Checked = vChk
            ckKey3.Checked = vChk
        End If
    End Sub

    ''' <summary>
    ''' Opens the language dialog modally through its default instance, and this form waits until it
    ''' closes.
    ''' </summary>
    Private Sub LogLanguageButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogLanguageButton.Click
        TextLanguageDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the split dialog modally through its default instance.
    ''' </summary>
    Private Sub SplitButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SplitButton.Click
        SplitDialog.ShowDialog()
    End Sub
End Class
