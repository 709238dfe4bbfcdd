''' <summary>
''' A help window closed by its button; TextHelpDialog inherits and refills it.
''' </summary>
Public Class HelpDialog

    Private Sub Close_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_Button.Click
        Me.Close()
    End Sub
End Class
