Public Class BrowserDialog

    ''' <summary>
    ''' The window keeps its own place and size, which BrowseToolStripMenuItem_Click applies the
    ''' next time a page opens.
    ''' </summary>
    Private Sub BrowserDialog_ResizeEnd(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ResizeEnd
        My.Settings.BrowserSize = Size
        My.Settings.Save()
    End Sub

    Private Sub BrowserDialog_LocationChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.LocationChanged
        My.Settings.BrowserLoc = Location
        My.Settings.Save()
    End Sub
End Class
