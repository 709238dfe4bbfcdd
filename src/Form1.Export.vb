' Builds the text shown in ExportDialog, either from the inventory tree (TreeView1) or from the
' parsed chat log tree (TreeView2). It also runs the search on Enter, opens the help windows,
' saves window size, position and tab to My.Settings, and shows button tooltips. Inventory export
' clears the shared exportResults field and then runs one of two paths: Do_PrintCSV with the
' recursive Checked_PrintCSV, or Do_Print with the recursive Check_Print. Both paths append to
' that field. The CSV path passes server, character, container, bag and slot down the recursion
' through the form fields curSvr, curChar, curCont, curBag and curSlot.
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Perform search after pressing Enter in the search text box.
    ''' </summary>
    Private Sub TextSearchText_KeyPress(ByVal sender As Object, e As KeyPressEventArgs) Handles TextSearchText.KeyPress
        ' Chr(13) is the Enter key. Setting Handled afterwards keeps the key from getting the text
        ' box's default handling.
        If e.KeyChar = Chr(13) Then
            Call Do_TextSearch()
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Launch export dialog box and display inventory list to be copied
    ''' </summary>
    Private Sub ExportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExportButton.Click
        If TreeView1.Nodes.Count = 0 Then
            OKDialog.Label1.Text = "Nothing to export.  Load at least one character from the Settings window."
            OKDialog.ShowDialog()
            Return
        End If

        ' The print routines only append to exportResults, so it is emptied first; otherwise the
        ' previous export would be repeated in front of this one.
        exportResults = ""

        If CSVformat = True Then
            Do_PrintCSV()
        Else
            Do_Print()
        End If

        ExportDialog.ResultsPane.Text = exportResults

        ' The format checkbox is shown only for inventory export; the chat log export hides it.
        ExportDialog.CSVCheckbox.Visible = True
        ExportDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Launch export dialog box and display the parsed chat log lines to be copied
    ''' </summary>
    Private Sub TextExportButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextExportButton.Click
        If TreeView2.Nodes.Count = 0 Then
            OKDialog.Label1.Text = "Nothing to export.  Select and parse a chat log from the Chat Log Settings window."
            OKDialog.ShowDialog()
            Return
        End If

        ' The CSV box takes the saved choice first, so ExportDialog_Load changes nothing and no
        ' inventory report replaces the chat lines.
        ExportDialog.CSVCheckbox.Checked = My.Settings.CSVformat
        ' Only top-level node texts are exported, each ending with a newline. For example, nodes
        ' "a" and "b" give "a" newline "b" newline.
        exportResults = String.Join(vbNewLine, TreeView2.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text)) & vbNewLine
        ExportDialog.ResultsPane.Text = exportResults

        ExportDialog.CSVCheckbox.Visible = False
        ExportDialog.ShowDialog()
    End Sub

    ''' <summary>
    ''' Produces one CSV row per item for each character node. Each node's text is split into server
    ''' and character before the node's subtree is walked.
    ''' </summary>
    Sub Do_PrintCSV()
        Dim n As TreeNode
        Dim ArgList() As String
        Dim CurrentDelim As String

        curSvr = ""
        curChar = ""

        For Each n In TreeView1.Nodes
            ' build character line
            CurrentDelim = ""
            ' Each character starts with no container, bag or slot from the one before.
            curCont = ""
            curBag = ""
            curSlot = ""

            ' The delimiter is tested in a fixed order: ":" first, then "\", then "/". A name
            ' holding several of them is split on the first one in that order.
            If InStr(n.Text, ":") <> 0 Then
                CurrentDelim = ":"
            ElseIf InStr(n.Text, "\") <> 0 Then
                CurrentDelim = "\"
            ElseIf InStr(n.Text, "/") <> 0 Then
                CurrentDelim = "/"
            End If

            ' For example, "Srv:Name (x)" gives curSvr "Srv" and curChar "Name (x)". The next line
            ' cuts curChar at its first space, giving "Name".
            ArgList = Split(n.Text, CurrentDelim)
            curSvr = ArgList(0)
            curChar = ArgList(1)

            If InStr(curChar, " ") Then curChar = Microsoft.VisualBasic.Left(curChar, InStr(curChar, " ") - 1)

            Call Checked_PrintCSV(n)
        Next
    End Sub

    ''' <summary>
    ''' Takes copies of the shared context fields on entry, so rows written at this level use the
    ''' bag and container known when the call began. Values set here in curBag and curCont reach
    ''' only the deeper calls made for this node's children.
    ''' </summary>
    Private Sub Checked_PrintCSV(ByVal n As TreeNode)
        Dim i As Integer
        Dim c As TreeNode
        Dim curDelim As String = My.Settings.CSVSeparator

        Dim InvenSlotArray() As String

        Dim bagline As String
        Dim slotline As String
        Dim contline As String
        Dim itemline As String

        Dim svrline As String
        Dim charline As String

        Dim NodeText As String = ""

        svrline = curSvr
        charline = curChar
        contline = curCont
        bagline = curBag
        slotline = curSlot
        itemline = ""

        ' The loop below starts at index 1, so element 0 of the split InvenSlots is never used as
        ' a slot name.
        InvenSlotArray = Split(InvenSlots, ":")

        For Each c In n.Nodes              ' the container level
            NodeText = c.Text
            ' if it is the bag this item is in, pass that info on to be stored until needed
            If InStr(NodeText, ":") And Microsoft.VisualBasic.Left(NodeText, Len("Bag ")) = "Bag " Then
                curBag = Trim(Microsoft.VisualBasic.Left(NodeText, InStr(NodeText, ":") - 1))
            ElseIf Microsoft.VisualBasic.Left(NodeText, Len("Bag ")) = "Bag " Then
                If InStr(NodeText, "(") Then
                    ' For example, "Bag 2 (10 slots)" gives "Bag 2". A bag name with neither ":"
                    ' nor "(" is kept whole.
                    curBag = Trim(Microsoft.VisualBasic.Left(NodeText, InStr(NodeText, "(") - 1))
                Else
                    curBag = NodeText
                End If
            ElseIf Microsoft.VisualBasic.Left(NodeText, Len("Slot ")) = "Slot " Then
                ' get item if it is in slot
                slotline = Microsoft.VisualBasic.Left(NodeText, InStr(NodeText, ": ") - 1)
                ' For example, "Slot 3: Sword" has ":" at position 7. The right 13 - 7 = 6
                ' characters are " Sword", which trim to "Sword".
                itemline = Trim(Microsoft.VisualBasic.Right(NodeText, Len(NodeText) - InStr(NodeText, ": ")))

                ' Separator characters are removed from the item name so it cannot split into
                ' extra columns.
                itemline = Replace(itemline, curDelim, "")

                ' leave out the columns that are not selected
                Dim svrtext As String = svrline & curDelim
                ' Each column carries its own trailing separator, so an unchecked column drops
                ' both its value and its separator. For example, with the container column off and
                ' "," as the separator, the row is "Srv,Name,Bag 1,Slot 3,Sword". The item is
                ' always the last field.
                If My.Settings.CheckSvr = False Then svrtext = ""

                Dim chartext As String = charline & curDelim
                If My.Settings.CheckChar = False Then chartext = ""

                Dim conttext As String = contline & curDelim
                If My.Settings.CheckCont = False Then conttext = ""

                Dim bagtext As String = bagline & curDelim
                If My.Settings.CheckBag = False Then bagtext = ""

                Dim slottext As String = slotline & curDelim
                If My.Settings.CheckSlot = False Then slottext = ""

                NodeText = svrtext & chartext & conttext & bagtext & slottext & itemline

                exportResults = exportResults & NodeText & vbNewLine

            Else
                ' found stays True unless a worn slot name matches, and a node with no match is
                ' treated as a container.
                Dim found As Boolean = True
                Dim searchslot As String

                ' check if this is an actual equipment slot
                For i = 1 To UBound(InvenSlotArray)
                    ' A match needs the slot name followed directly by ": ", as in "Head: Hat".
                    searchslot = InvenSlotArray(i) & ": "

                    If InStr(NodeText, searchslot) Then
                        ' get item if it is in slot
                        slotline = Microsoft.VisualBasic.Left(NodeText, InStr(NodeText, ": ") - 1)
                        itemline = Trim(Microsoft.VisualBasic.Right(NodeText, Len(NodeText) - InStr(NodeText, ": ")))

                        itemline = Replace(itemline, curDelim, "")

                        ' For example, "Appearance Head: Hat" gives bag "Appearance", slot "Head"
                        ' and item "Hat". A line without "Appearance " goes under bag "Worn".
                        If InStr(NodeText, "Appearance ") Then
                            bagline = "Appearance"
                            slotline = Microsoft.VisualBasic.Right(slotline, Len(slotline) - Len("Appearance "))
                        Else
                            bagline = "Worn"
                        End If

                        ' leave out the columns that are not selected
                        Dim svrtext As String = svrline & curDelim
                        If My.Settings.CheckSvr = False Then svrtext = ""

                        Dim chartext As String = charline & curDelim
                        If My.Settings.CheckChar = False Then chartext = ""

                        Dim conttext As String = contline & curDelim
                        If My.Settings.CheckCont = False Then conttext = ""

                        Dim bagtext As String = bagline & curDelim
                        If My.Settings.CheckBag = False Then bagtext = ""

                        Dim slottext As String = slotline & curDelim
                        If My.Settings.CheckSlot = False Then slottext = ""

                        NodeText = svrtext & chartext & conttext & bagtext & slottext & itemline

                        exportResults = exportResults & NodeText & vbNewLine

                        found = False
                    End If
                Next

                ' if not an equipment slot, then it is a container
                If found = True Then
                    ' Stores the container name so the rows written by the recursive call below
                    ' have it in their container column.
                    curCont = NodeText
                End If
            End If
            ' The recursion runs after curBag and curCont are updated, so a bag's or container's
            ' children see it as their context.
            Call Checked_PrintCSV(c)
        Next

        Return
    End Sub

    ''' <summary>
    ''' Writes a plain-text report. Each character gets a dashed header naming its server and
    ''' character, followed by its indented contents from Check_Print.
    ''' </summary>
    Sub Do_Print()
        Dim n As TreeNode
        Dim ArgList() As String
        Dim Svr As String = ""
        Dim [Char] As String = ""
        Dim charline As String
        ' This is the separator placed between the server and the character in the header. It is
        ' cleared when either of those columns is switched off.
        Dim AltDelim As String = ":"

        For Each n In TreeView1.Nodes
            ArgList = Split(n.Text, " ")
            If InStr(n.Text, ":") Then
                ArgList = Split(n.Text, ":")
                Svr = ArgList(0)
                [Char] = ArgList(1)

                If InStr([Char], " ") Then [Char] = Microsoft.VisualBasic.Left([Char], InStr([Char], " ") - 1)
            ElseIf InStr(n.Text, "\") Then
                ArgList = Split(n.Text, "\")
                Svr = ArgList(0)
                [Char] = ArgList(1)

                If InStr([Char], " ") Then [Char] = Microsoft.VisualBasic.Left([Char], InStr([Char], " ") - 1)
            ElseIf InStr(n.Text, "/") Then
                ArgList = Split(n.Text, "/")
                Svr = ArgList(0)
                [Char] = ArgList(1)

                If InStr([Char], " ") Then [Char] = Microsoft.VisualBasic.Left([Char], InStr([Char], " ") - 1)
            End If

            If My.Settings.CheckSvr = False Then
                Svr = ""
                AltDelim = ""
            End If

            If My.Settings.CheckChar = False Then
                [Char] = ""
                AltDelim = ""
            End If

            charline = Svr & AltDelim & [Char]

            ' The header is written only when the server or the character column is on. For
            ' example, with both on, the header reads " Srv:Name" between two dashed lines.
            If My.Settings.CheckSvr Or My.Settings.CheckChar Then
                exportResults = exportResults & "----------------------------------------" & vbNewLine
                exportResults = exportResults & " " & charline & vbNewLine
                exportResults = exportResults & "----------------------------------------" & vbNewLine
            End If

            Call Check_Print(n)
        Next

        Return
    End Sub

    ''' <summary>
    ''' Indents each line by level, using MyTab, which is TabSpaces spaces: containers get one
    ''' MyTab, bags and other "label: item" lines get two, and "Slot " lines get three. A hidden bag
    ''' or container prints nothing, but its children are still written.
    ''' </summary>
    Private Sub Check_Print(ByVal n As TreeNode)
        Dim c As TreeNode
        Dim NodeText As String = ""
        Dim MyTab As String = Space(My.Settings.TabSpaces)

        For Each c In n.Nodes
            NodeText = c.Text
            If Microsoft.VisualBasic.Left(NodeText, Len("Bag ")) = "Bag " Then
                If My.Settings.CheckBag = True Then
                    NodeText = MyTab & MyTab & NodeText & vbNewLine
                Else
                    NodeText = ""
                End If
            ElseIf Microsoft.VisualBasic.Left(NodeText, Len("Slot ")) = "Slot " Then
                If My.Settings.CheckSlot = True Then
                    NodeText = MyTab & MyTab & MyTab & Trim(NodeText) & vbNewLine
                Else
                    ' With the slot column off, only the item is kept. For example, "Slot 3:
                    ' Sword" becomes "Sword".
                    NodeText = MyTab & MyTab & MyTab & Trim(Microsoft.VisualBasic.Right(NodeText, Len(NodeText) - InStr(NodeText, ": "))) & vbNewLine
                End If
            ElseIf InStr(NodeText, ":") Then
                If My.Settings.CheckSlot = True Then
                    NodeText = MyTab & MyTab & NodeText & vbNewLine
                Else
                    ' This text is not trimmed, so the space after the colon stays. For example,
                    ' "Head: Hat" becomes " Hat".
                    NodeText = MyTab & MyTab & Microsoft.VisualBasic.Right(NodeText, Len(NodeText) - InStr(NodeText, ": ")) & vbNewLine
                End If
            Else
                If My.Settings.CheckCont = True Then
                    NodeText = MyTab & NodeText & vbNewLine
                Else
                    NodeText = ""
                End If
            End If

            exportResults = exportResults & NodeText
            ' The recursion is unconditional, so items inside hidden bags and containers are still
            ' printed.
            Call Check_Print(c)
        Next

        Return
    End Sub

    Private Sub HelpBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles HelpBtn.Click
        HelpDialog.Show()
    End Sub

    Private Sub TextHelpBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TextHelpBtn.Click
        TextHelpDialog.Show()
    End Sub

#Region " Form and button controls "
    Private Sub Form1_ResizeEnd(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ResizeEnd
        ' The size is saved once a resize ends, not on every intermediate size.
        My.Settings.Form1Size = Size
        My.Settings.Save()
    End Sub

    Private Sub Form1_LocationChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.LocationChanged
        My.Settings.Form1Loc = Location
        My.Settings.Save()
    End Sub

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Closing
        ' A final save on closing keeps any settings changed since the last save.
        My.Settings.Save()
    End Sub

    Private Sub TabControl1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TabControl1.Click
        ' Form1_Load opens the tab stored here.
        My.Settings.CurTab = TabControl1.SelectedIndex
        My.Settings.Save()
    End Sub

    Private Sub TabPage2_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles TabPage2.Enter
        ' With no log parsed yet, Parse_TextLog's empty-name prompt points to the settings.
        If TreeView2.Nodes.Count = 0 Then Parse_TextLog("")
    End Sub

    '''<summary>
    '''Show a tooltip for the main buttons
    '''</summary>
    Private Sub MainButtons_MouseHover(ByVal sender As Object, ByVal e As EventArgs) Handles _
        ClearSearch.MouseHover, ExportButton.MouseHover, HelpBtn.MouseHover, SettingsButton.MouseHover, _
        TextClearSearch.MouseHover, TextSettingsButton.MouseHover, TextExportButton.MouseHover, TextHelpBtn.MouseHover, _
        Seek.MouseHover, Prev.MouseHover, _
        TextResultsOnly.MouseHover, ResultsOnly.MouseHover

        Set_Tooltip(sender)
    End Sub

    Private Sub Set_Tooltip(ByVal mySender As Object)
        Dim txt As String = ""
        Dim tLoc As Point
        ' Late-bound lookup of the control's name. An unlisted name leaves the tooltip text empty.
        Select Case mySender.name
            Case "SettingsButton"
                txt = "Settings"
            Case "ExportButton"
                txt = "Export"
            Case "HelpBtn"
                txt = "Help"
            Case "TextSettingsButton"
                txt = "Chat Log Settings"
            Case "TextExportButton"
                txt = "Export Chat Log"
            Case "TextHelpBtn"
                txt = "Chat Log Help"
            Case "TextClearSearch", "ClearSearch"
                txt = "Clear search"
            Case "Seek"
                txt = "Next match"
            Case "Prev"
                txt = "Previous match"
            Case "TextResultsOnly"
                ' The text describes what clicking the box will do, which is the opposite of its
                ' current state.
                If TextResultsOnly.Checked Then
                    txt = "Show all parsed lines"
                Else
                    txt = "Show only search matches"
                End If
            Case "ResultsOnly"
                If ResultsOnly.Checked Then
                    txt = "Show all inventories"
                Else
                    txt = "Show only search matches"
                End If
        End Select

        ' Adds the parent container's location to the control's location, and the tooltip is then
        ' shown at that point relative to the form.
        tLoc = mySender.parent.location + mySender.location
        ToolTipMain.UseFading = False
        ' The tip stays visible for 2000 milliseconds, without fading.
        ToolTipMain.Show(txt, Me, tLoc, 2000)
    End Sub

#End Region

End Class
