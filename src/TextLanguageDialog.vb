Public Class TextLanguageDialog

    ''' <summary>
    ''' One phrase a line, in the order of the saved '|'-separated list; Parse_TextLog reads them by
    ''' position.
    ''' </summary>
    Private Sub TextLanguageDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Filters.Lines = Split(My.Settings.filters, "|")
    End Sub

    ''' <summary>
    ''' The phrases are saved, split into Form1.filt again and fixed up once, so the next parse
    ''' uses them.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        My.Settings.filters = Join(Filters.Lines, "|")
        My.Settings.Save()
        Form1.filt = Split(My.Settings.filters, "|")
        Form1.Fixup_Filters()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub EnglishButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishButton.Click
        Filters.Lines = Split(Form1.defaultFilters, "|")
    End Sub
End Class
