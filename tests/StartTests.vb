''' <summary>
''' Starts the main window on a log folder whose one character is already checked for auto-load,
''' then checks that its tree, name boxes and settings dialogs hold that character's values and that
''' no settings dialog stays open. The step runs through Run, so a prompt fails the test instead of
''' hanging it.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub Form1_loads_the_checked_character_without_a_prompt()
        Dim logs As String = MakeLogs("Antonia/EQ2INV_Bob.txt", Header(Day1, "Bob") & Found(Day1, "Iron Sword", "bank bag 3, slot 5"))
        Run(Sub()
                ResetSettings()
                Settings.LogPath = logs
                Settings.AutoLoadList = "Antonia:Bob"
                PelleNo.SettingsDialog.WarnMe = False
                Forms.Form1.Clear_TreeView()
                Using f As New PelleNo.Form1
                    f.Show()
                    ' The node text joins folder Antonia and file EQ2INV_Bob into "Antonia:Bob",
                    ' then adds the Day1 stamp from the log's lines.
                    Assert.Equal("Antonia:Bob [Sun Jan 05 12:34:56 2014]", f.TreeView1.Nodes(0).Text)
                    Assert.Equal("Antonia", f.avatar_svr.Text)
                    Assert.Equal("Bob", f.avatar_char.Text)
                    Assert.Equal(logs, Forms.SettingsDialog.LogPathLabel.Text)
                    Assert.Equal("Antonia:Bob", Forms.SettingsDialog.CLB_AutoLoad.CheckedItems(0))
                    Assert.True(Forms.TextSettingsDialog.ckSay.Checked)
                    Assert.Equal("Found", Forms.LogLanguageDialog.Found1.Text)
                    Assert.False(Forms.SettingsDialog.Visible)
                End Using
            End Sub)
    End Sub
End Class
