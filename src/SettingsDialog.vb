''' <summary>
''' Dialog that mirrors the stored settings in its controls and writes each change straight back to
''' My.Settings, calling Save every time. Load copies the saved values into the controls, and the
''' change and click handlers store them again. The Load Checked and folder-browse buttons call a
''' fixed series of methods on Form1 to rebuild and reload the character list. The shared WarnMe
''' flag, together with the saved WarnedOnce setting, controls a one-time hint shown when the dialog
''' first appears.
''' </summary>
Public Class SettingsDialog

    ''' <summary>
    ''' Shared, so other code can set it without holding this dialog; Shown reads it and clears it
    ''' once the hint has been shown.
    ''' </summary>
    Public Shared WarnMe As Boolean = False

    Private Sub SettingsDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Setting Checked here raises CheckedChanged on CheckPrune and CheckDateStamp, whose
        ' handlers write back the value just read and save it.
        CheckSvr.Checked = My.Settings.CheckSvr
        CheckChar.Checked = My.Settings.CheckChar
        CheckCont.Checked = My.Settings.CheckCont
        CheckBag.Checked = My.Settings.CheckBag
        CheckSlot.Checked = My.Settings.CheckSlot
        CheckAutoLoad.Checked = My.Settings.CheckAutoLoad
        CheckPrune.Checked = My.Settings.CheckPrune
        CheckDateStamp.Checked = My.Settings.CheckDateStamp
        CheckBagName.Checked = My.Settings.CheckBagName
        CheckItemCount.Checked = My.Settings.CheckItemCount

        TabSpaces.Value = My.Settings.TabSpaces

        CSVSeparator.Text = My.Settings.CSVSeparator
        ' Any text found within ",;#*|" passes: ";" is found at position 2 and kept, while "x"
        ' returns 0 and becomes ",".
        If InStr(",;#*|", CSVSeparator.Text) = 0 Or CSVSeparator.Text = "" Then
            CSVSeparator.Text = ","
        End If

        ' set tooltips

        ToolTip1.AutoPopDelay = 32767
        ' Zero delays make each help tip appear at once when the pointer reaches its icon, and
        ' again straight away when it moves to another.
        ToolTip1.ReshowDelay = 0
        ToolTip1.InitialDelay = 0

        Dim HelpStr1 As String
        Dim HelpStr2 As String
        Dim HelpStr3 As String
        Dim HelpStr4 As String

        HelpStr1 = "Check this box to leave only the most recent inventory snapshot in" & vbCrLf & _
                   "the special EQ2Inventory logfile each time you auto-load a character." & vbCrLf & _
                   "Normal EverQuest II log files are not affected by this setting." & vbCrLf


        HelpStr2 = "Up to 8 checked characters will be loaded automatically when" & vbCrLf & _
                   "you start the program, or when you click Load Checked.  Only" & vbCrLf & _
                   "EQ2Inventory log files will populate the list by default. Normal" & vbCrLf & _
                   "EverQuest II logs must be added manually using ""Add Log...""" & vbCrLf

        HelpStr3 = "Valid choices:  ,  ;  #  *  |" & vbCrLf

        HelpStr4 = "This setting will display character ""paperdoll"" images from the screenshots" & vbCrLf & _
                       "folder in the EverQuest II installation shown at the top of this window." & vbCrLf & vbCrLf & _
                       "To create a paperdoll image for your character in-game, press the paperdoll" & vbCrLf & _
                       "screenshot key combination, which by default is Shift+PrtScr.  The default" & vbCrLf & _
                       "format (PNG with transparent background) works best with this application." & vbCrLf

        ' Each help string is attached to a small icon rather than to the option itself, and the
        ' CRLF breaks show it as several lines.
        ToolTip1.SetToolTip(PruneHelpIcon, HelpStr1)
        ToolTip1.SetToolTip(AutoLoadHelpIcon, HelpStr2)
        ToolTip1.SetToolTip(FieldSepHelpIcon, HelpStr3)
        ToolTip1.SetToolTip(PaperDollHelpIcon, HelpStr4)
    End Sub

    Private Sub SettingsDialog_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' Reset on every showing, because DisplaySettings_Clicked may have changed it to "Update
        ' Display" during an earlier session of the dialog.
        LoadNowButton.Text = "Load Checked"

        ' WarnedOnce is saved, so the hint appears once across runs; clearing WarnMe also stops it
        ' in the current run.
        If WarnMe And Not My.Settings.WarnedOnce Then
            OKDialog.Label1.Text = "To display inventory logs, place a check mark next to one" & _
                                    " or more EQ2Inventory logs and then press ""Load Checked.""  Or" & _
                                    " ""Add Log..."" and choose a default EverQuest II log file to" & _
                                    " display." & vbCrLf & vbCrLf & _
                                    "If you don't have any inventory log files, log in to the game" & _
                                    " and press the EQ2Inventory button on the PelleNo Character " & _
                                    "(Persona) window.  For more information, click the ? on the " & _
                                    "main window of this program."
            ' ShowDialog is modal, so the flag is saved only after the user dismisses the hint.
            OKDialog.ShowDialog()
            My.Settings.WarnedOnce = True
            My.Settings.Save()
            WarnMe = False
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        ' The checked list is stored before the dialog closes; the other settings were already
        ' saved as they changed.
        Save_LoadList()

        DialogResult = System.Windows.Forms.DialogResult.OK

        ' Setting the box to "," raises CSVSeparator_TextChanged, which stores the comma.
        If CSVSeparator.Text = "" Then
            CSVSeparator.Text = ","
        End If

        Me.Close()
        Form1.TreeView1.Focus()

    End Sub

    ''' <summary>
    ''' Joins the checked item texts with "|". With A and C checked it builds "A|C|", and trimming
    ''' the end gives "A|C". With nothing checked it stores "".
    ''' </summary>
    Private Sub Save_LoadList()
        Dim textx As String = ""
        Dim i As Integer

        ' CheckedIndices lists the indices in ascending order, so the stored names keep the list's
        ' order.
        For Each i In CLB_AutoLoad.CheckedIndices
            textx = textx & CLB_AutoLoad.Items(i).ToString & "|"
        Next

        If Microsoft.VisualBasic.Right(textx, 1) = "|" Then
            textx = Microsoft.VisualBasic.Left(textx, Len(textx) - 1)
        End If

        ' A leading "|" remains only when the first checked item's text starts with one or is
        ' empty. For example, "|B|" becomes "|B" and then "B".
        If Microsoft.VisualBasic.Left(textx, 1) = "|" Then
            textx = Microsoft.VisualBasic.Right(textx, Len(textx) - 1)
        End If

        My.Settings.AutoLoadList = textx

        My.Settings.Save()

    End Sub

    Private Sub LogPathBrowseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogPathBrowseButton.Click

        Form1.FolderBrowserDialog1.Description = vbCrLf & "Select your EverQuest II 'logs' " & _
                                "folder:"

        ' The folder browser opens at the folder shown now.
        Form1.FolderBrowserDialog1.SelectedPath = LogPathLabel.Text

        If Form1.FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then

            LogPathLabel.Text = Form1.FolderBrowserDialog1.SelectedPath
            ' The new folder goes to Form1 and to the saved settings before Form1 counts the
            ' characters on disk. The stored list is then emptied so Create_AutoLoadList starts
            ' from the new folder with nothing carried over.
            Form1.LogPath = Form1.FolderBrowserDialog1.SelectedPath
            My.Settings.LogPath = Form1.LogPath
            My.Settings.Save()
            Form1.Enum_DiskChars()
            My.Settings.AutoLoadList = ""
            My.Settings.Save()
            Form1.Create_AutoLoadList()
            Form1.AutoLoad_Chars()

        End If
    End Sub


    Private Sub AddLogButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddLogButton.Click

        Form1.Add_Log()

    End Sub

    ''' <summary>
    ''' Save_LoadList runs before Form1's clear, rebuild and load calls, so AutoLoadList holds the
    ''' current checks when those calls run.
    ''' </summary>
    Private Sub LoadNowButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadNowButton.Click

        Me.Close()
        Form1.Clear_Search()
        Save_LoadList()
        Form1.Clear_TreeView()
        Form1.Clear_Markers()
        Form1.Enum_DiskChars()
        Form1.Create_AutoLoadList()
        Form1.AutoLoad_Chars()
        DialogResult = System.Windows.Forms.DialogResult.OK

    End Sub

    Private Sub PruneCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckPrune.CheckedChanged
        ' Saves on every toggle, including the toggle raised by Load.
        My.Settings.CheckPrune = sender.Checked
        My.Settings.Save()
    End Sub

    Private Sub ShowDatesCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckDateStamp.CheckedChanged

        My.Settings.CheckDateStamp = sender.Checked
        My.Settings.Save()

    End Sub

    Private Sub PaperDollsCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaperDolls.CheckedChanged

        My.Settings.PaperDolls = sender.Checked
        My.Settings.Save()

        ' The main form redraws the paperdoll straight after the new setting is saved.
        Form1.Display_PaperDoll()

    End Sub

    ''' <summary>
    ''' One handler serves many Click events and rewrites every listed setting from its control,
    ''' whichever control was clicked.
    ''' </summary>
    Private Sub CheckCSV_Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckSvr.Click, CheckChar.Click, CheckCont.Click, CheckBag.Click, CheckSlot.Click, CheckAutoLoad.Click, CheckPrune.Click, CheckDateStamp.Click, CheckItemCount.Click, CheckBagName.Click, TabSpaces.Click

        My.Settings.CheckSvr = CheckSvr.Checked
        My.Settings.CheckChar = CheckChar.Checked
        My.Settings.CheckCont = CheckCont.Checked
        My.Settings.CheckBag = CheckBag.Checked
        My.Settings.CheckSlot = CheckSlot.Checked
        My.Settings.CheckAutoLoad = CheckAutoLoad.Checked
        My.Settings.CheckPrune = CheckPrune.Checked
        My.Settings.CheckDateStamp = CheckDateStamp.Checked
        My.Settings.CheckBagName = CheckBagName.Checked
        My.Settings.CheckItemCount = CheckItemCount.Checked
        My.Settings.TabSpaces = TabSpaces.Value


        ' InStr finds an empty string at position 1, so an empty separator needs its own test.
        If InStr(",;#*|", CSVSeparator.Text) = 0 Or CSVSeparator.Text = "" Then
            CSVSeparator.Text = ","
        End If


        My.Settings.CSVSeparator = CSVSeparator.Text
        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' The spin box raises no Click when its value is typed or changed with the keyboard.
    ''' </summary>
    Private Sub TabSpaces_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabSpaces.ValueChanged
        ' The designer's value, set before the form has a handle, is not the user's.
        If Not IsHandleCreated Then Exit Sub
        ' Without this handler, values typed into the box or changed with the arrow keys would
        ' never be saved.
        My.Settings.TabSpaces = TabSpaces.Value
        My.Settings.Save()
    End Sub

    Private Sub CSVSeparator_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSVSeparator.TextChanged
        ' Assigning Text here raises TextChanged once more; the comma then passes, so it does not
        ' loop. An empty box is not saved, so the separator saved last stays until one is typed.
        If CSVSeparator.Text = "" Then Exit Sub
        ' For example, typing "x" makes InStr return 0, so the box becomes "," and that comma is
        ' saved on the second pass.
        If InStr(",;#*|", CSVSeparator.Text) = 0 Then
            CSVSeparator.Text = ","
        End If

        My.Settings.CSVSeparator = CSVSeparator.Text
        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' Date stamp, bag name and item count affect only how loaded logs are shown, so the button is
    ''' relabelled. CheckCSV_Clicked handles these same clicks as well.
    ''' </summary>
    Private Sub DisplaySettings_Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckDateStamp.Click, CheckBagName.Click, CheckItemCount.Click
        LoadNowButton.Text = "Update Display"
    End Sub

    Private Sub LogLanguageButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogLanguageButton.Click

        ' Modal: this handler waits until the language dialog is closed.
        LogLanguageDialog.ShowDialog()

    End Sub

End Class
