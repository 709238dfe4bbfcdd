''' <summary>
''' A dialog for editing the four marker strings that sit left and right of a logfile name and of an
''' item name. Edits change the Close button to Cancel. OK saves the strings to My.Settings, copies
''' them into Form1's tag fields and calls Form1.Fixup_sTags. The English button loads Form1's
''' default tags into both Form1 and the text boxes without saving settings.
''' </summary>
Public Class LogLanguageDialog

    Private Sub LogLanguageDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The button reads Close until a text box changes, when LogStrings_TextChanged relabels it
        ' Cancel.
        Cancel_Button.Text = "Close"
        ' AutoPopDelay is in milliseconds, so Short.MaxValue keeps each tip visible for about 32.8
        ' seconds.
        ToolTip1.AutoPopDelay = Short.MaxValue
        ToolTip1.ReshowDelay = 0
        ToolTip1.InitialDelay = 0

        Dim tlt As String = "Type the strings of text to the left and right of the " & vbCrLf & _
                            "logfile name, not including spaces or punctuation." & vbCrLf & vbCrLf & _
                            "English Example: [datestring] Logging to '<filename.txt>' is *ON*" & vbCrLf & vbCrLf & _
                            "   Left side: Logging to" & vbCrLf & _
                            "   Right side: is now *ON*" & vbCrLf & _
                            ""

        Dim lit As String = "Type the strings of text to the left and right of the " & vbCrLf & _
                            "item name, not including spaces or punctuation." & vbCrLf & vbCrLf & _
                            "English Example: [datestring] Found \aITEM <item> \/a in <bag>." & vbCrLf & vbCrLf & _
                            "   Left side: Found" & vbCrLf & _
                            "   Right side: in" & vbCrLf & _
                            ""

        ToolTip1.SetToolTip(TagLineHelpIcon, tlt)
        ToolTip1.SetToolTip(LineItemHelpIcon, lit)

    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' Settings are saved before Form1 is updated, so the strings persist across runs and not
        ' only in Form1's fields.
        Save_Strings()
        Form1.dTag_Logging1 = Logging1.Text
        Form1.dTag_Logging2 = Logging2.Text
        Form1.dTag_Found1 = Found1.Text
        Form1.dTag_Found2 = Found2.Text

        ' This runs once, after all four tags are assigned.
        Form1.Fixup_sTags()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub LogStrings_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Logging1.TextChanged, Logging2.TextChanged, Found1.TextChanged, Found2.TextChanged
        Cancel_Button.Text = "Cancel"
    End Sub

    Private Sub Save_Strings()
        My.Settings.dTag_Logging1 = Logging1.Text
        My.Settings.dTag_Logging2 = Logging2.Text
        My.Settings.dTag_Found1 = Found1.Text
        My.Settings.dTag_Found2 = Found2.Text
        My.Settings.Save()
    End Sub

    Private Sub EnglishButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishButton.Click
        ' Form1's live tags change here at once, so they stay in effect even if the dialog is then
        ' cancelled; nothing is written to My.Settings.
        Form1.dTag_Logging1 = Form1.defTag_Logging1
        Form1.dTag_Logging2 = Form1.defTag_Logging2
        Form1.dTag_Found1 = Form1.defTag_Found1
        Form1.dTag_Found2 = Form1.defTag_Found2

        ' Each assignment raises TextChanged, which relabels the close button as Cancel.
        Logging1.Text = Form1.dTag_Logging1
        Logging2.Text = Form1.dTag_Logging2
        Found1.Text = Form1.dTag_Found1
        Found2.Text = Form1.dTag_Found2

        Form1.Fixup_sTags()
    End Sub
End Class
