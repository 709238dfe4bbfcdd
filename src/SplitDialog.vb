' Splits a large text log into a user-chosen number of part files and leaves the source file
' unchanged. A file is loaded either when the dialog opens or from the load button. Files under
' 1,000,000 bytes are rejected, and for the rest the line count and byte size go into shared
' fields. RecalcSizes turns those fields and the up-down value into per-part estimates. Do_Split
' cuts the file text into chunks that end on line breaks and hands each chunk to Write_SplitFile,
' which names and writes the part; between parts it checks a shared cancel flag that the Close
' button sets while its caption reads Cancel.
Imports System.IO
Imports System.Drawing.Drawing2D
Imports System.Runtime.InteropServices
Imports System.Math

Public Class SplitDialog
    ''' <summary>
    ''' Shared totals filled by Load_SplitFileValues and read by RecalcSizes and Do_Split; Load
    ''' zeroes them, because shared values outlive a closed dialog.
    ''' </summary>
    Private Shared lineCount As Long = 0
    Private Shared lineCountEach As Long = 0
    Private Shared fileSize As Long = 0
    ''' <summary>
    ''' Set by the Close button while a split runs and polled by Do_Split after each part, so a
    ''' cancel takes effect only between parts.
    ''' </summary>
    Private Shared cancelClicked As Boolean = False
    Private Shared entireFile As String = ""

#Region ""
    Private Sub SplitDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lineCount = 0
        lineCountEach = 0
        fileSize = 0
        SplitLineCount.Text = "0 lines"
        SplitFileSize.Text = "0 MB"
        SplitLineCountEach.Text = "0 lines"
        SplitFileSizeEach.Text = "0 MB"
        OK_Button.Enabled = False
        Split_Status.Text = "The original log is not altered when splitting.  EQ2Inventory will create the specified number of files as copies from the original suffixed with _1, _2, etc."
        OK_Button.Text = "OK"
        Close_Button.Text = "Close"
        cancelClicked = False
        ViewExplorer.Visible = False

        ' When a path is already shown on open, it is checked for size again and its counts are
        ' reloaded, so the shared totals match that file.
        If SplitLogLabel.Text <> "" Then
            Dim s As String = Check_FileSize(SplitLogLabel.Text)
            If s = "" Then Exit Sub
            Load_SplitFileValues(SplitLogLabel.Text)
        End If
    End Sub

    Private Sub Close_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Button.Click
        ' The button caption is the mode flag: Do_Split sets it to Cancel while running and back
        ' to Close at the end.
        If Close_Button.Text = "Close" Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Me.Close()
        Else
            'We're running a split operation so cancel it
            cancelClicked = True
            Exit Sub
        End If

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Do_Split()

    End Sub

    Private Sub Do_Split()
        Dim splitsize As Long
        Dim filestream As New FileStream(SplitLogLabel.Text, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)

        Dim sr As StreamReader

        sr = New System.IO.StreamReader(filestream)

        Dim readString As String
        Dim workFile As String

        ' Per-part budget in characters is the byte size divided by the part count plus 300 of
        ' slack; for example 10,000,000 bytes in 4 parts gives 2,500,300.
        splitsize = Calc_SplitFileSize(fileSize) + 300
        cancelClicked = False
        Split_Status.Text = "Splitting file " & SplitLogLabel.Text & vbCrLf & "Press Cancel to abort" & vbCrLf
        OK_Button.Enabled = False
        Close_Button.Text = "Cancel"
        workFile = SplitLogLabel.Text
        readString = My.Computer.FileSystem.ReadAllText(workFile)
        Dim cnt As Integer
        entireFile = ""

        Dim work As String = ""
        Dim f_start As Integer = 1
        Dim curfilelength As Long = 0
        Dim curpos As Long = 0
        Dim retstring As String = ""

        For cnt = 1 To Split_nud.Value
            ' Mid is 1-based, which is why f_start begins at 1 and is always one past the
            ' characters already used.
            work = Mid(readString, f_start, CInt(splitsize))
            ' The last part takes the whole remainder, which the earlier cuts may have made longer
            ' than the budget.
            If Len(work) >= splitsize And cnt < Split_nud.Value Then
                ' InStrRev returns the position of the last CR in the window, and +1 takes in its
                ' LF, so each part ends on a whole line; if the last CRLF sits at 2,499,990, the
                ' part is 2,499,991 characters long. A window with no CRLF yields a one-character
                ' part.
                curfilelength = InStrRev(work, vbCrLf) + 1
                curpos = curpos + curfilelength
                entireFile = Mid(readString, f_start, CInt(curfilelength))
            Else
                ' The final part, or any window shorter than the budget, takes everything from
                ' f_start to the end of the text.
                curfilelength = Len(readString) - f_start + 1
                curpos = curpos + curfilelength
                entireFile = Mid(readString, f_start, CInt(curfilelength))
            End If

            retstring = Write_SplitFile(cnt, entireFile)
            ' curpos is the running count of characters already written, so the next part starts
            ' one past it; CInt keeps offsets within Integer range.
            f_start = CInt(curpos + 1)

            ' Lets a Cancel click through between parts.
            My.Application.DoEvents()
            ' A cancel click is folded into the same "abort" value that a refused overwrite
            ' returns, so one test ends the loop.
            If cancelClicked Then Split_Status.AppendText("Split operation cancelled." & vbCrLf) : retstring = "abort"
            If retstring = "abort" Then Exit For

        Next
        sr.Close()

        ' This runs after a full, cancelled or aborted split alike, and it reveals the Explorer
        ' button and restores the Close caption.
        Split_Status.AppendText("Done.")
        ViewExplorer.Visible = True
        Close_Button.Text = "Close"

    End Sub

    ''' <summary>
    ''' Returns "abort" when the user refuses to overwrite an existing part and "" otherwise. A
    ''' write error is shown in a message box and still returns "", so Do_Split goes on to the next
    ''' part.
    ''' </summary>
    Private Function Write_SplitFile(ByVal curFileIndex As Integer, ByVal entireFile As String) As Object
        Dim tempfilepath As String = ""
        Dim sw As System.IO.StreamWriter

        Dim retval As Integer
        Dim message As String

        Try
            Dim FQDN As String = SplitLogLabel.Text
            ' A .txt name takes the index before its extension, so log.txt part 2 becomes
            ' log_2.txt.
            If Strings.Right(FQDN, Len(".txt")) = ".txt" Then
                FQDN = Strings.Left(FQDN, Len(FQDN) - Len(".txt")) & "_" & curFileIndex.ToString & ".txt"
            Else
                ' Any other name gets "_N" at its end, so no part is written over the original.
                FQDN = FQDN & "_" & curFileIndex.ToString
            End If

            ' 99999 marks that no overwrite prompt was shown, so the write below goes ahead.
            retval = 99999

            If My.Computer.FileSystem.FileExists(FQDN) Then

                YesNoDialog.Text = "File Already Exists"
                YesNoDialog.Label1.Text = "There is already a file named " & Microsoft.VisualBasic.FileIO.FileSystem.GetName(FQDN) & " in that location.  Do you want to overwrite it?"
                YesNoDialog.OK_Button.Text = "Yes, overwrite"
                YesNoDialog.Cancel_Button.Text = "No, abort"
                retval = YesNoDialog.ShowDialog()

                If retval = DialogResult.Cancel Then
                    Split_Status.AppendText("Split operation cancelled." & vbCrLf)
                    tempfilepath = "abort"
                    Return tempfilepath
                End If
            End If

            If retval <> 2 Then
                Split_Status.AppendText("Processing file " & Microsoft.VisualBasic.FileIO.FileSystem.GetName(FQDN) & vbCrLf)
                ' False opens the file for overwrite, not append; WriteLine adds a line terminator
                ' after the chunk.
                sw = My.Computer.FileSystem.OpenTextFileWriter(FQDN, False)
                Using sw
                    sw.WriteLine(entireFile)
                End Using
            End If
        Catch excpt As Exception
            message = "The file could not be written: " & excpt.Message
            MsgBox(message, MsgBoxStyle.OkOnly)
        End Try
        Return tempfilepath
    End Function

    Private Sub Split_LoadBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Split_LoadBtn.Click
        ' Gather the Log file to split
        Dim file_to_split As String
        Dim retval As String

        ' The shared open dialog starts in the remembered log folder, and an empty file name means
        ' the user cancelled.
        Form1.OpenFileDialog1.InitialDirectory = Form1.TextLogPath
        Form1.OpenFileDialog1.FileName = ""
        Form1.OpenFileDialog1.ShowDialog()
        file_to_split = Form1.OpenFileDialog1.FileName
        If file_to_split = "" Then Exit Sub
        retval = Check_FileSize(file_to_split)

        If retval = "" Then Exit Sub

        ' The chosen folder is remembered and saved to settings only after the file passes the
        ' size check.
        Form1.TextLogPath = Microsoft.VisualBasic.FileIO.FileSystem.GetParentPath(file_to_split)
        Split_Status.Text = ""
        My.Settings.TextLogPath = Form1.TextLogPath
        My.Settings.Save()
        Load_SplitFileValues(file_to_split)
    End Sub

    ''' <summary>
    ''' Returns "s" when the file is large enough and "" when it is under 1,000,000 bytes, after
    ''' showing a notice; callers stop on "".
    ''' </summary>
    Private Function Check_FileSize(ByVal s As String) As Object
        Dim rc As String = "s"
        If My.Computer.FileSystem.GetFileInfo(s).Length < 1000000 Then
            OKDialog.Label1.Text = My.Computer.FileSystem.GetName(s) & " is too small to split. File must be at least 1,000 KB in size."
            OKDialog.ShowDialog()
            rc = ""
        End If
        Return rc

    End Function

    Private Sub Load_SplitFileValues(ByVal s_FQDN As String)
        Dim lbl As String

        If Form1.TextLogPath = "" Then Form1.TextLogPath = Form1.LogPath

        If s_FQDN <> "" Then
            lbl = Microsoft.VisualBasic.FileIO.FileSystem.GetName(s_FQDN)
            Dim logpath As String = Microsoft.VisualBasic.FileIO.FileSystem.GetName(Microsoft.VisualBasic.FileIO.FileSystem.GetParentPath(s_FQDN))

            If Strings.Left(lbl, Len("eq2log_")) = "eq2log_" Then
                lbl = logpath & "\" & Strings.Right(lbl, Len(lbl) - Len("eq2log_"))
            Else
                lbl = logpath & "\" & lbl
            End If

            If Strings.Right(lbl, Len(".txt")) = ".txt" Then
                lbl = Strings.Left(lbl, Len(lbl) - Len(".txt"))
            End If

        End If

        ' The path to count comes from Form1.OpenFileDialog1.FileName; an empty name stops here
        ' before any file is opened.
        SplitLogLabel.Text = Form1.OpenFileDialog1.FileName
        If SplitLogLabel.Text = "" Then Exit Sub

        Dim filestream As New FileStream(SplitLogLabel.Text, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim sr As StreamReader = New System.IO.StreamReader(filestream)
        Dim strLine As String = ""

        ' Lines are counted by reading one at a time, so this pass never holds the whole file in
        ' memory.
        lineCount = 0
        While Not sr.EndOfStream
            strLine = sr.ReadLine()
            lineCount = lineCount + 1
        End While
        sr.Close()
        sr.Dispose()
        filestream.Close()
        filestream.Dispose()
        SplitLineCount.Text = lineCount


        fileSize = My.Computer.FileSystem.GetFileInfo(SplitLogLabel.Text).Length

        Dim lbl_lineCount As String = FormatNumber(lineCount, 0, TriState.UseDefault, TriState.UseDefault, TriState.True)
        ' FormatNumber adds grouping, CLng parses it back, and integer division by 1,000,000
        ' truncates, so 2,750,000 bytes shows as 2 MB.
        Dim lbl_fileSize As Long = CLng(FormatNumber(fileSize, 0, TriState.UseDefault, TriState.UseDefault, TriState.True)) \ 1000000
        SplitLineCount.Text = lbl_lineCount & " lines"
        SplitFileSize.Text = lbl_fileSize & " MB"

        RecalcSizes()

        OK_Button.Enabled = True
        OK_Button.Text = "Split"
        ' Moving the caret past the end keeps the tail of a long path in view.
        SplitLogLabel.SelectionStart = 999
        SplitLogLabel.SelectionLength = 0

    End Sub

    ''' <summary>
    ''' Integer division gives the per-part line estimate, so 10,001 lines in 3 parts shows 3,333; a
    ''' zero count stays zero.
    ''' </summary>
    Private Function Calc_SplitLineCount(ByVal lineCount As Long) As Object
        Dim rc As Long = lineCount
        Dim tempno As Integer = Convert.ToInt32(Split_nud.Value)

        If lineCount > 0 Then rc = lineCount \ tempno
        Return rc
    End Function

    Private Function Calc_SplitFileSize(ByVal fileSize As Long) As Object
        Dim rc As Long = fileSize
        Dim tempno As Integer = Convert.ToInt32(Split_nud.Value)
        If fileSize > 0 Then rc = fileSize \ tempno
        Return rc
    End Function

    Private Sub Split_nud_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Split_nud.ValueChanged
        RecalcSizes()
    End Sub

    ''' <summary>
    ''' Called after each load and each change of part count. Per-part sizes below one megabyte
    ''' truncate to 0, which is shown as "&lt;1".
    ''' </summary>
    Private Sub RecalcSizes()
        Dim lc As Long = Calc_SplitLineCount(lineCount)
        Dim lblc As String = FormatNumber(lc, 0, TriState.UseDefault, TriState.UseDefault, TriState.True)
        Dim fc As Long = Calc_SplitFileSize(fileSize) \ 1000000
        Dim lblf As String = FormatNumber(fc, 0, TriState.UseDefault, TriState.UseDefault, TriState.True)
        If CDbl(lblf) = 0 Then lblf = "<1"

        SplitLineCountEach.Text = lblc & " lines each (approx)"
        SplitFileSizeEach.Text = lblf & " MB each (approx)"
    End Sub

#End Region

    ''' <summary>
    ''' Opens Explorer at the folder of the split log. Failing that, it uses the parent of the
    ''' remembered log folder, and otherwise C:\. The path is quoted so that folders with spaces
    ''' reach explorer.exe as one argument.
    ''' </summary>
    Private Sub ViewExplorer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewExplorer.Click
        Dim QUOTE As String = Chr(34)
        Dim startPath As String = ""

        Dim splitFQDN As String = SplitLogLabel.Text

        Try
            If Microsoft.VisualBasic.FileIO.FileSystem.FileExists(splitFQDN) Then
                startPath = Microsoft.VisualBasic.FileIO.FileSystem.GetParentPath(splitFQDN)
            Else
                splitFQDN = Form1.TextLogPath
                If Microsoft.VisualBasic.FileIO.FileSystem.DirectoryExists(splitFQDN) Then
                    startPath = Microsoft.VisualBasic.FileIO.FileSystem.GetParentPath(splitFQDN)
                Else
                    startPath = "C:\"
                End If
            End If
        Catch ex As Exception
            startPath = "C:\"
        End Try

        startPath = QUOTE & startPath & QUOTE

        Process.Start("explorer.exe", startPath)
    End Sub


End Class
