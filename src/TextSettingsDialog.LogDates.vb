' Lets the user pick a text log and checks that its first and last non-blank lines both carry a
' parenthesised number and a bracketed weekday date. From those lines it sets the date pickers'
' bounds and the stored start and end stamps. Parse_DateStamp returns a rearranged date string and
' also fills the shared curDateStamp and curDateString fields, and the load path sometimes calls
' it only for that side effect. The picker handler turns picker values into second counts minus
' logLongDiff, so logLongDiff must be set before the picker labels are refreshed. The OK handler
' refuses to run with no filter chosen, then closes the dialog and saves settings.
Imports System.Text.RegularExpressions
Imports System.IO
Imports VB = Microsoft.VisualBasic
Partial Public Class TextSettingsDialog
    Inherits System.Windows.Forms.Form

    Private Sub TextSettingsDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Int16.MaxValue is 32767 ms, the longest this delay goes here, so the long split help
        ' stays up while it is read; the zero delays make it show at once.
        ToolTip1.AutoPopDelay = System.Int16.MaxValue
        ToolTip1.ReshowDelay = 0
        ToolTip1.InitialDelay = 0

        Dim s As String = "Use this feature to split log files that have become too large to parse" & vbCrLf & _
        "efficiently.  The split feature will divide a large log file into 2 to 10" & vbCrLf & _
        "smaller logs, numbered sequentially.  Aim for log file sizes of 50MB to" & vbCrLf & _
        "100MB for better parsing performance." & vbCrLf & vbCrLf & _
        "The original log file is not altered when creating the new, smaller files." & vbCrLf

        ToolTip1.SetToolTip(SplitHelpIcon, s)

        ' The prompt label shows only while no log file has been chosen.
        SelectLogLabel.Visible = (TextLogLabel.Text = "")

        ' Each master box is checked only when every box in its group is checked, because the
        ' values are joined with And.
        Dim allchecked As Boolean = True
        allchecked = ckSayFromYou.Checked And ckTellsFromYou.Checked And _
            ckGroupChatFromYou.Checked And ckGuildChatFromYou.Checked And _
            ckRaidChatFromYou.Checked And ckOfficerFromYou.Checked And _
            ckOOCFromYou.Checked And ckShoutFromYou.Checked And _
            ckChannelFromYou.Checked
        ckFromYou.Checked = allchecked

        allchecked = ckSay.Checked And ckTells.Checked And _
            ckGroupChat.Checked And ckGuildChat.Checked And _
            ckRaidChat.Checked And ckOfficer.Checked And _
            ckOOC.Checked And ckShout.Checked And _
            ckChannel.Checked
        ckFromOthers.Checked = allchecked

        allchecked = ckLoot.Checked And ckBanking.Checked And _
            ckBroker.Checked And ckVendor.Checked And ckXP.Checked _
            And ckHarvest.Checked And ckSkillup.Checked And ckDisco.Checked _
            And ckAchieve.Checked And ckCollect.Checked And ckRandom.Checked _
            And ckLogin.Checked And ckZoning.Checked And ckDeath.Checked

        ckFromAll.Checked = allchecked

        ' Date stamps are switched on once, the first time the dialog ever loads, and the saved
        ' flag keeps later loads from forcing it again.
        If My.Settings.TextSetupOnce = False Then
            ckDateStamp.Checked = True
            My.Settings.TextSetupOnce = True
            My.Settings.Save()
        End If
        ' A failed log load forces AllLines on, and this remembered state lets a later good load
        ' turn it back off.
        allLinesPreviously = AllLines.Checked
    End Sub

    ''' <summary>
    ''' Returns True only when the line matches both patterns. For example "(123)[Sun Jan 01
    ''' 00:00:00 2012] hi" passes, but a line with no leading "(digits)" fails.
    ''' </summary>
    Private Function Validate_TextLog(ByVal s As String)
        Dim retval As Boolean = False
        Dim numMatches As Integer = 0

        Dim rPattern As String = "^\(\d*\)(.*)"
        Dim r As Regex = New Regex(rPattern)

        Dim mCollection As MatchCollection = r.Matches(s)
        If mCollection.Count > 0 Then numMatches += 1

        rPattern = "^(.*)\[(Sun|Mon|Tue|Wed|Thu|Fri|Sat)\s.*?\]\s(.*)"
        r = New Regex(rPattern)

        mCollection = r.Matches(s)
        If mCollection.Count > 0 Then numMatches += 1

        If numMatches = 2 Then
            retval = True
        End If
        Return retval
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Dim oneChecked As Boolean = False
        ' Only top-level controls are scanned, and the master boxes count too because their names
        ' also start with "ck"; the date boxes are skipped because they are not parse filters.
        For Each ctrl As Control In Controls
            If VB.Left(ctrl.Name, Len("ck")) = "ck" And TypeOf ctrl Is CheckBox Then
                If Not VB.Left(ctrl.Name, Len("ckDate")) = "ckDate" Then
                    Dim chk As CheckBox = ctrl
                    If chk.Checked = True Then
                        oneChecked = True
                        Exit For
                    End If
                End If
            End If
        Next
        ' The warning appears only when a log is selected, so OK with no file closes without
        ' complaint.
        If AllLines.Checked = False And oneChecked = False And TextLogLabel.Text <> "" Then
            'need at least one text options selected!
            OKDialog.Label1.Text = "No parse filters have been selected.  Choose some log categories to view, " & _
            "or check the 'All lines (unfiltered)' checkbox to display the entire log file."
            OKDialog.ShowDialog()
            Exit Sub
        End If

        Form1.Clear_TextSearch()
        Form1.TextResultsOnly.Checked = False

        My.Application.DoEvents()
        ' The dialog result is set and the dialog is closed before the settings are saved, so the
        ' saving runs after the close.
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
        My.Application.DoEvents()

        Save_TextSettings()
        Save_ColorSettings()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub LoadLogBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadLogBtn.Click


        ' With no remembered text log folder, the browser starts in Form1.LogPath.
        If Form1.TextLogPath = "" Then Form1.TextLogPath = Form1.LogPath

        Form1.OpenFileDialog1.InitialDirectory = Form1.TextLogPath

        Form1.OpenFileDialog1.FileName = ""

        Form1.OpenFileDialog1.ShowDialog()
        Dim filename As String = Form1.OpenFileDialog1.FileName
        ' An empty name means the file dialog was cancelled, and nothing else changes.
        If filename = "" Then
            Exit Sub
        End If
        Form1.TextLogPath = FileIO.FileSystem.GetParentPath(filename)
        My.Settings.TextLogPath = Form1.TextLogPath
        My.Settings.Save()
        TextCharacterLabel.Text = ""
        TextCharacterLabel.Visible = False


        If Not filename = "" Then
            Dim logname As String = FileIO.FileSystem.GetName(filename)
            Dim parentName As String = FileIO.FileSystem.GetName(FileIO.FileSystem.GetParentPath(filename))
            Dim charName As String
            ' The label becomes parent folder plus file name, with the "eq2log_" prefix and the
            ' ".txt" suffix removed, so ...\Srv\eq2log_Bob.txt shows as "Srv\Bob".
            If VB.Left(logname, Len("eq2log_")) = "eq2log_" Then
                charName = VB.Right(logname, Len(logname) - Len("eq2log_"))
                logname = parentName & "\" & charName
            Else
                logname = parentName & "\" & logname
            End If
            If VB.Right(logname, Len(".txt")) = ".txt" Then
                logname = VB.Left(logname, Len(logname) - Len(".txt"))
            End If
            TextCharacterLabel.Text = logname
            TextCharacterLabel.Visible = True
        End If

        TextLogLabel.Text = Form1.OpenFileDialog1.FileName
        ' FileShare.ReadWrite lets the file open even while another process still holds it open
        ' for writing.
        Dim FStream As New FileStream(TextLogLabel.Text, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim Reader As New StreamReader(FStream)
        Dim logsize As Long = My.Computer.FileSystem.GetFileInfo(TextLogLabel.Text).Length

        Dim cnt As Integer = 0

        'get the exact number by reading every line:
        TotalLineCount.Text = CStr(cnt)

        Dim s As String = ""
        Dim sFirst As String = ""
        Dim sLast As String = ""
        Dim firstLineValidated As Boolean
        Dim lastLineValidated As Boolean

        ' Skips leading blank lines, because comparing a string to Nothing in VB also matches "".
        ' The count still includes every line read.
        Do
            sFirst = Reader.ReadLine
            cnt = cnt + 1

            If Not sFirst = Nothing Then Exit Do
            If Reader.EndOfStream Then Exit Do
        Loop

        ' ReadLine gives Nothing on an empty file, which Validate_TextLog must not get.
        If sFirst Is Nothing Then sFirst = ""
        firstLineValidated = Validate_TextLog(sFirst)

        Do Until Reader.EndOfStream
            s = Reader.ReadLine
            cnt = cnt + 1

            ' sLast keeps the last non-blank line, and cnt ends up as the total number of lines in
            ' the file.
            If Not s = Nothing Then sLast = s
        Loop

        TotalLineCount.Text = CStr(cnt)

        lastLineValidated = Validate_TextLog(sLast)

        ' If either end fails, both dates become now and all dates and lines are shown, so the log
        ' can still be viewed unfiltered.
        If Not firstLineValidated Or Not lastLineValidated Then
            OKDialog.Label1.Text = "Cannot parse start and end datestamps.  Is this an EverQuest II log file?"
            OKDialog.ShowDialog()
            logStartDate = Now
            logEndDate = Now
            AllDates.Checked = True
            AllLines.Checked = True
            GoTo resetProgressBar
        End If
        'set date pickers to min and max dates in file
        DateTimePicker1.Value = Parse_DateStamp(sFirst)
        DateTimePicker2.Value = Parse_DateStamp(sLast)

        'store log start, end dates for later:
        logStartDate = DateTimePicker1.Value
        logEndDate = DateTimePicker2.Value
        logLongDiff = Calc_LongDiff(sFirst, curDateStamp, curDateString)
        ' The pickers filled their labels before this log's difference was known.
        DateTimePicker_ValueChanged(DateTimePicker1, EventArgs.Empty)
        DateTimePicker_ValueChanged(DateTimePicker2, EventArgs.Empty)
        ' Called only to refresh curDateStamp, whose raw value plus logLongDiff becomes the stored
        ' stamp.
        Parse_DateStamp(sFirst)
        logStartDateStamp = curDateStamp + logLongDiff
        Parse_DateStamp(sLast)
        logEndDateStamp = curDateStamp + logLongDiff
        If allLinesPreviously = False Then AllLines.Checked = False

resetProgressBar:
        ' Both the success path and the failure path reach here, so the reader and stream are
        ' always closed.
        Reader.Close()
        Reader.Dispose()
        FStream.Close()
        FStream.Dispose()

        Form1.ChatLogProgressBar1.Maximum = cnt

        SplitDialog.SplitLogLabel.Text = ""
        ' The threshold is counted in bytes, and SplitLogLabel is filled in only when the
        ' suggestion is actually shown.
        If logsize > 100000000 Then
            SplitSuggestDialog.Label1.Text = "This file is over 100MB in size.  You may want to " & _
            "split the file into smaller pieces to increase parsing performance." & _
            vbCrLf & vbCrLf & "To split the file, close this window and click the " & _
            "'Split large log files' button.  After splitting the file, return to the 'Select' " & _
            "button and open one of the smaller logs."
            If My.Settings.DontShowSplitSuggestion = False Then
                SplitSuggestDialog.ShowDialog()
                SplitDialog.SplitLogLabel.Text = TextLogLabel.Text
            End If
        End If

    End Sub
    Public Function Parse_DateStamp(ByVal s As String)
        ' Both fields are reset first, so a line that matches neither pattern leaves them as ""
        ' and 0.
        curDateString = ""
        curDateStamp = 0
        Dim rPattern As String = "^\(\d*\)(.*)"
        Dim r As Regex = New Regex(rPattern)
        Dim mCollection As MatchCollection = r.Matches(s)
        'get curDateStamp
        If mCollection.Count > 0 Then
            ' The regex puts "(" at position 1, so the text taken runs from position 2 for
            ' (position of ")" minus 2) characters: "(123)x" gives 123.
            curDateStamp = CLng(Mid(s, InStr(s, "(") + 1, InStr(s, ")") - 2))
        End If

        rPattern = "^(.*)\[(Sun|Mon|Tue|Wed|Thu|Fri|Sat)\s.*?\]\s(.*)"
        r = New Regex(rPattern)
        mCollection = r.Matches(s)
        'get curDateString
        If mCollection.Count > 0 Then
            ' Takes the text strictly between the first "[" and the first "]".
            curDateString = Mid(s, InStr(s, "[") + 1, InStr(s, "]") - (InStr(s, "[") + 1))
        End If

        Dim ss() As String = Split(curDateString, " ")
        ' Moves the fifth word before the fourth, so "Sun Jan 01 00:00:00 2012" becomes "Sun Jan
        ' 01 2012 00:00:00".
        Dim ret As String = ss(0) & " " & ss(1) & " " & ss(2) & " " & ss(4) & " " & ss(3)

        Return ret
    End Function
    Public Function Date2Unix(ByVal vDate As Date) As Long
        ' Whole seconds from Unix1970 to vDate; the result is negative when vDate is earlier.
        Return DateDiff("s", Unix1970, vDate)
    End Function
    Public Function Unix2Date(ByVal Timestamp As Long) As Date
        ' 90061 splits into 1 day, 1 hour, 1 minute and 1 second. DateSerial rolls the day number
        ' over into later months, giving 2 Jan 1970 01:01:01.
        Dim days As Integer = CInt(Timestamp \ 86400)
        Dim hours As Integer = CInt((Timestamp Mod 86400) \ 3600)
        Dim minutes As Integer = CInt((Timestamp Mod 3600) \ 60)
        Dim seconds As Integer = CInt(Timestamp Mod 60)
        ' The date and time are joined as text and the result is converted back to a Date.
        Dim d As Date = DateSerial(1970, 1, days + 1) & " " & TimeSerial(hours, minutes, seconds)
        Return d
    End Function
    Private Function Convert_DateStringToLong(ByVal sDateTime As Date)
        Dim year As Integer = sDateTime.Year
        Dim month As Integer = sDateTime.Month
        Dim day As Integer = sDateTime.Day
        Dim hour As Integer = sDateTime.Hour
        Dim min As Integer = sDateTime.Minute
        Dim sec As Integer = sDateTime.Second

        Dim Unix1970 As Date = DateSerial(1970, 1, 1)
        ' TimeSerial values share the same base date, so the second DateDiff gives seconds since
        ' midnight.
        Dim Unix1970Time As Date = TimeSerial(0, 0, 0)

        Dim DateToConvertDate As Date = DateSerial(year, month, day)
        Dim DateToConvertTime As Date = TimeSerial(hour, min, sec)

        Dim DateLongDays As Long = DateDiff("s", Unix1970, DateToConvertDate)
        Dim DateLongTime As Long = DateDiff("s", Unix1970Time, DateToConvertTime)

        ' For 2 Jan 1970 00:01:00 the sum is 86400 + 60 = 86460, and then logLongDiff is
        ' subtracted.
        Dim retval As Long = DateLongDays + DateLongTime
        retval = retval - logLongDiff
        Return retval
    End Function

    Private Sub DateTimePicker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DateTimePicker2.ValueChanged, DateTimePicker1.ValueChanged

        ' sender is used late-bound, so this handler works for either picker through its Value and
        ' name.
        Dim ret As Long = Convert_DateStringToLong(sender.Value)
        If sender.name = "DateTimePicker1" Then
            Date1Label.Text = ret.ToString
        Else
            Date2Label.Text = ret.ToString
        End If

    End Sub


End Class
