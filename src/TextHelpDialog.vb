''' <summary>
''' The help window with the chat log tab's text.
''' </summary>
Public Class TextHelpDialog
    Inherits HelpDialog

    ''' <summary>
    ''' Runs on the Load event, so the title and text are set before the window first appears.
    ''' </summary>
    Private Sub TextHelpDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caption set on the inherited form is replaced here.
        Text = "EQ2Inventory Chat Log Help"
        ' Each vbCrLf pair leaves a blank line between the settings, search and export paragraphs,
        ' and the doubled quotes show as plain quotation marks.
        Label1.Text = "Chat Log Settings (gear button): ""Select"" a chat log (eq2log_<name>.txt), tick the kinds of " & _
            "lines to show and pick their colours, keywords to add or the ""Not"" word to leave out, and a date " & _
            "range.  OK reads the log; press Esc to stop.  ""Split large log files"" cuts a big log into smaller " & _
            "ones, and ""Language"" edits the phrases that sort the lines." & vbCrLf & vbCrLf & _
            "Search: type a word and press Enter.  Matches are highlighted, the arrows step through them, the eye " & _
            "button lists only the matches and the X button clears the search." & vbCrLf & vbCrLf & _
            "Export (disk button): the shown lines as text to save."
    End Sub
End Class
