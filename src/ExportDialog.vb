''' <summary>
''' Shows export text in ResultsPane, lets the user switch between CSV and plain-text output, and
''' saves the pane's text to a file. Ticking or clearing CSVCheckbox stores the choice in
''' My.Settings and on Form1, rebuilds Form1.exportResults with the matching print routine, and
''' copies that into the pane. Saving writes whatever the pane holds at that moment, so edits made
''' in the pane are kept.
''' </summary>
Public Class ExportDialog

    Private Sub ExportDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CSVCheckbox.Checked = My.Settings.CSVformat
    End Sub

    Private Sub Save_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Save_Button.Click
        Dim PrintText As String = ResultsPane.Text
        'save to log
        'added date/time stamp to default filename
        'fix for spaces and / (slash) in file name
        Dim SpecString As String
        Dim FName As String = Form1.LogPath
        SpecString = DateTime.Now.ToString
        ' Keeps the text up to and including the first space, which is the date part. With a
        ' culture that formats it as "3/14/2024 10:05:00 AM", this gives "3/14/2024 ", and then
        ' "3142024" once spaces and slashes are removed.
        SpecString = Strings.Left(SpecString, InStr(SpecString, " "))
        SpecString = Replace(SpecString, " ", "")
        SpecString = Replace(SpecString, "/", "")

        Dim DefFName As String = "EQ2Inventory_" & SpecString & ".txt"
        ' Strips the ".txt" just added, so the extension can be reattached from the checkbox
        ' below.
        DefFName = Strings.Left(DefFName, InStrRev(DefFName, ".") - 1)

        'support for eq2log file name
        If Strings.Left(DefFName, Len("eq2log_")) = "eq2log_" Then
            DefFName = Strings.Right(DefFName, Len(DefFName) - Len("eq2log_"))
        End If

        Dim fext As String = ""
        If CSVCheckbox.Checked Then
            fext = ".csv"
            Form1.SaveFileDialog1.Filter = "CSV files|*.csv|All files|*.*"
        Else
            fext = ".txt"
            Form1.SaveFileDialog1.Filter = "Text files|*.txt|All files|*.*"
        End If
        Form1.SaveFileDialog1.FileName = DefFName & fext
        ' If the user cancels the save dialog, this dialog stays open.
        If Form1.SaveFileDialog1.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Try
                FName = Form1.SaveFileDialog1.FileName
                ' False overwrites an existing file rather than appending to it.
                Dim objWriter As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(FName, False)
                objWriter.WriteLine(PrintText)
                objWriter.Close()
            Catch ex As Exception
                MsgBox("The file could not be written: " & ex.Message)
            End Try
            DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CSVCheckbox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CSVCheckbox.CheckedChanged
        My.Settings.CSVformat = CSVCheckbox.Checked
        Form1.CSVformat = CSVCheckbox.Checked
        ' Cleared before the print routine runs, so the pane shows only what that routine leaves
        ' in exportResults.
        Form1.exportResults = ""
        If CSVCheckbox.Checked Then
            Form1.Do_PrintCSV()
        Else
            Form1.Do_Print()
        End If
        ResultsPane.Text = Form1.exportResults
    End Sub

    Private Sub ExportDialog_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Cancel_Button.Focus()
    End Sub
End Class
