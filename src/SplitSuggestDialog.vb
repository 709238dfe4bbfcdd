Public Class SplitSuggestDialog

    ''' <summary>
    ''' LoadLogBtn_Click shows this dialog only while DontShowSplitSuggestion is False.
    ''' </summary>
    Private Sub DontShowCheckBox_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DontShowCheckBox.CheckedChanged
        My.Settings.DontShowSplitSuggestion = DontShowCheckBox.Checked
        My.Settings.Save()
    End Sub
End Class
