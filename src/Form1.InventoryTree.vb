' Builds and runs the character inventory tree on the main form. It finds saved inventory files
' and text logs under the chosen logs folder, loads the ones listed for auto-load into character
' slots and TreeView1 nodes, and frames the matching on-screen container or bag when a node is
' clicked. Enum_DiskChars fills the shared DiskChar list that Create_AutoLoadList shows in the
' settings dialog, while My.Settings.AutoLoadList holds the pipe-separated entries that
' AutoLoad_Chars reads. Each loaded character takes a slot in Chara, whose cell (slot,0,0) holds
' the name, and a root node at the same index, so Get_CharSlot must run before Create_TreeView and
' Parse_Log for that slot. Node tags carry 'name|container|bag' paths that the click handler
' splits to update the label and the markers.
Option Explicit On

Imports System.IO

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Converts a count of seconds since 1 January 1970 into a Date; for example 86400 gives 2
    ''' January 1970 at midnight.
    ''' </summary>
    Private Function AddSeconds(ByVal mSecs As Long) As Date
        AddSeconds = DateAdd("s", mSecs, "1/1/1970")
    End Function


    Private Sub SettingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsButton.Click
        SettingsDialog.LogPathLabel.Text = LogPath
        ' Enum_DiskChars must run before Create_AutoLoadList, because the checklist is rebuilt
        ' from the DiskChar array that it fills.
        Enum_DiskChars()
        Create_AutoLoadList()
        SettingsDialog.ShowDialog()
    End Sub


    Private Sub Get_LogPath()
        FolderBrowserDialog1.Description = ControlChars.CrLf & _
        "Select your EverQuest II 'logs' folder:"
        ' Only when no path is known yet does the first existing folder in logDirs become the
        ' starting point; later entries are not checked once one is found.
        If LogPath = "" Then
            For i = 0 To UBound(logDirs)
                If FileIO.FileSystem.DirectoryExists(logDirs(i)) Then
                    LogPath = logDirs(i)
                    SettingsDialog.LogPathLabel.Text = LogPath
                    Exit For
                End If
            Next
        End If
        FolderBrowserDialog1.SelectedPath = LogPath
        FolderBrowserDialog1.ShowDialog()
        ' Cancelling leaves SelectedPath at its starting value, so an existing starting folder is
        ' saved again, while a missing one leaves LogPath and the settings unchanged.
        If FileIO.FileSystem.DirectoryExists(FolderBrowserDialog1.SelectedPath) Then
            LogPath = FolderBrowserDialog1.SelectedPath
            My.Settings.LogPath = LogPath
            My.Settings.Save()
        End If
    End Sub

    Private Sub TextSettingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextSettingsButton.Click
        TextSettingsDialog.LogPathLabel.Text = TextLogPath
        TextSettingsDialog.ShowDialog()
        ' The log is parsed only when the dialog closes with OK, and it uses the path in
        ' TextLogLabel rather than TextLogPath.
        If TextSettingsDialog.DialogResult = Windows.Forms.DialogResult.OK Then Parse_TextLog(TextSettingsDialog.TextLogLabel.Text)
    End Sub
    ''' <summary>
    ''' Refills the auto-load checklist from DiskChar and checks each entry whose exact text also
    ''' appears in the pipe-separated AutoLoadList setting.
    ''' </summary>
    Public Sub Create_AutoLoadList()
        Dim sLoadLIST As String = My.Settings.AutoLoadList
        Dim sLL() As String
        sLL = Split(sLoadLIST, "|")
        SettingsDialog.CLB_AutoLoad.Items.Clear()
        ' Empty DiskChar entries are skipped, since Split on an empty string yields one empty
        ' element, so an empty list still reaches this loop.
        For cont1 = 0 To UBound(DiskChar)
            If Not DiskChar(cont1) = "" Then
                SettingsDialog.CLB_AutoLoad.Items.Add(DiskChar(cont1), False)
            End If
        Next
        ' The item that gets checked is the one at DiskChar's index, so this relies on the first
        ' loop having added the entries in the same order.
        For cont1 = 0 To UBound(DiskChar)
            For i3 = 0 To UBound(sLL)
                ' Empty setting entries never match, so a leading, trailing or doubled pipe checks
                ' nothing.
                If Not sLL(i3) = "" And sLL(i3) = DiskChar(cont1) Then SettingsDialog.CLB_AutoLoad.SetItemChecked(cont1, True)
            Next
        Next
    End Sub
    ''' <summary>
    ''' Scans each subfolder of LogPath for EQ2INV_ files and turns each one into a 'folder:name'
    ''' entry. It then keeps the AutoLoadList entries written with a backslash or slash, which
    ''' AutoLoad_Chars reads as text logs, and stores the result in DiskChar.
    ''' </summary>
    Public Function Enum_DiskChars() As FileInfo()

        Dim Files() As FileInfo = {}
        Dim d2 As DirectoryInfo
        Dim s As String
        Dim s2 As String = ""
        Try
            d2 = New DirectoryInfo(LogPath)
            Dim Dirs() As DirectoryInfo = d2.GetDirectories("*")
            Dim strFilterPath As String
            Dim myFiles() As FileInfo
            s = ""
            For i = 0 To UBound(Dirs)
                'Name is the bare folder or file name on every runtime, where ToString may be the full path
                strFilterPath = Dirs(i).Name + "\*EQ2INV_*"
                ' The pattern carries the subfolder name ahead of the wildcard, so the match is
                ' made inside that subfolder rather than in d2 itself.
                myFiles = d2.GetFiles(strFilterPath)
                For i2 = 0 To UBound(myFiles)
                    s = myFiles(i2).Name
                    s = Replace(s, "EQ2INV_", "")
                    s = Replace(s, ".txt", "")
                    ' Example: Server1\EQ2INV_Bob.txt becomes 'Server1:Bob|'.
                    s2 = s2 + Dirs(i).Name + ":" + s + "|"
                Next
            Next

            Dim sLoadLIST As String = My.Settings.AutoLoadList
            Dim sLL() As String
            If Not sLoadLIST = "" Then
                sLL = Split(sLoadLIST, "|")
                For i3 = 0 To UBound(sLL)
                    ' Colon entries are not copied here because the scan finds them again on disk,
                    ' but backslash and slash entries have no file that the scan finds, so without
                    ' this step they would drop out of the list.
                    If InStr(sLL(i3), "\") Then s2 = s2 & sLL(i3) & "|" Else If InStr(sLL(i3), "/") Then s2 = s2 & sLL(i3) & "|"
                Next
            End If
            ' Trimming the outer pipes avoids an empty first or last element in DiskChar, though
            ' an empty scan still yields a one-element array holding an empty string.
            If Microsoft.VisualBasic.Right(s2, 1) = "|" Then
                s2 = Microsoft.VisualBasic.Left(s2, Len(s2) - 1)
            End If
            If Microsoft.VisualBasic.Left(s2, 1) = "|" Then
                s2 = Microsoft.VisualBasic.Right(s2, Len(s2) - 1)
            End If

            DiskChar = Split(s2, "|")
            Enum_DiskChars = Files
        Catch ex As Exception
            ' On any failure, such as a missing or empty LogPath, the user is asked to pick the
            ' folder and the scan recurses, repeating until it succeeds or the dialog is not
            ' closed with OK.
            OKDialog.Label1.Text = "Error getting folders. " & _
               "Close this window and select your EverQuest II 'logs' folder.  " & _
               "If you have never logged chat activity in-game, the 'logs' folder " & _
               "may not exist."
            OKDialog.ShowDialog()
            If OKDialog.DialogResult = Windows.Forms.DialogResult.OK Then
                Get_LogPath()
                Enum_DiskChars()
            End If
            Return Files
        End Try
    End Function

    ''' <summary>
    ''' Loads AutoLoadList entries in order into slots numbered by their position, stopping at the
    ''' first empty entry.
    ''' </summary>
    Public Sub AutoLoad_Chars()
        Dim sLoadLIST As String = My.Settings.AutoLoadList
        Dim sLL() As String
        sLL = Split(sLoadLIST, "|")
        Dim s As String = ""
        ' Each step takes an equal share of 100, with one extra share for the start; with three
        ' entries UBound is 2, so the step is 100 / 4 = 25 and the bar goes 25, 50, 75, 100.
        Dim ProgNum As Integer = CInt(100 / (UBound(sLL) + 2))
        Dim myProg As Integer
        Dim TotalShow As Integer
        myProg = ProgNum
        AutoLoadDialog.ProgressBar1.Value = myProg

        TotalShow = UBound(sLL)
        ' Capping the upper index at 7 limits a load to eight characters, indices 0 to 7.
        If TotalShow > 7 Then TotalShow = 7

        AutoLoadDialog.Show()

        Dim i3 As Integer
        For i3 = 0 To TotalShow
            s = sLL(i3)
            If s = "" Then Exit For

            AutoLoadDialog.Text = "EQ2Inventory - Loading " & s
            myProg = myProg + ProgNum
            If myProg > 100 Then myProg = 100
            AutoLoadDialog.ProgressBar1.Value = myProg

            'add to treeview(as the loading routine)
            Get_CharSlot(s)
            ' Create_TreeView uses the loop index as both the root-node index and the slot, so it
            ' matches the slot Get_CharSlot returns only while slots fill in order from 0.
            Create_TreeView(i3)

            ' 'Server:Bob' reads Server\EQ2INV_Bob.txt under LogPath, while 'Server\Bob' or
            ' 'Server/Bob' reads Server\eq2log_Bob.txt; any other shape gets a tree but no parse.
            If InStr(s, ":") Then
                Dim ln() As String = Split(s, ":")
                Parse_Log(i3, LogPath & "\" & ln(0) & "\EQ2INV_" & ln(1) & ".txt")
            ElseIf InStr(s, "\") Then
                Dim ln() As String = Split(s, "\")
                Parse_Log(i3, LogPath & "\" & ln(0) & "\eq2log_" & ln(1) & ".txt")
            ElseIf InStr(s, "/") Then
                Dim ln() As String = Split(s, "/")
                Parse_Log(i3, LogPath & "\" & ln(0) & "\eq2log_" & ln(1) & ".txt")
            End If
        Next
        AutoLoadDialog.Close()
        ' After loading, the first character is selected and shown, and any text from ' [' onward
        ' is cut from its node text to get the bare name.
        If TreeView1.Nodes.Count > 0 Then
            Dim s2 As String = TreeView1.Nodes(0).Text
            If InStr(s2, " [") Then s2 = Microsoft.VisualBasic.Left(s2, InStr(s2, " [") - 1)
            Me.Focus()
            TreeView1.Focus()
            TreeView1.SelectedNode = TreeView1.Nodes(0)
            CharLabel.Text = s2
            Display_CharAndServer(s2)
        End If
    End Sub


    ''' <summary>
    ''' Frees every slot by blanking the name cell that Get_CharSlot searches; Create_TreeView
    ''' resets the other cells when a slot is reused.
    ''' </summary>
    Public Sub Clear_TreeView()
        TreeView1.SelectedNode = Nothing
        TreeView1.Nodes.Clear()
        For carnum = 0 To UBound(Chara)
            Chara(carnum, 0, 0) = ""
        Next
    End Sub

    ''' <summary>
    ''' Returns the slot already holding charName, or claims the first slot with an empty name and
    ''' adds its root node. With no declared return type, the Integer comes back as Object. An empty
    ''' charName matches the first free slot in the search loop, which returns it without claiming
    ''' it or adding a node.
    ''' </summary>
    Public Function Get_CharSlot(ByVal charName As String)

        Dim L_charSLOT As Integer = -1
        For cont = 0 To UBound(Chara)
            If Chara(cont, 0, 0) = charName Then
                L_charSLOT = cont
                Exit For
            End If
        Next

        ' -1 is the not-found value here, since slot 0 is a real slot.
        If L_charSLOT = -1 Then

            For cont = 0 To UBound(Chara)
                If Chara(cont, 0, 0) = "" Then
                    Chara(cont, 0, 0) = charName
                    L_charSLOT = cont

                    TreeView1.Nodes.Add(charName)
                    ' This assumes the root node index equals the slot. It holds only while root
                    ' nodes are added in slot order. If no slot is free, nothing is added and -1 is
                    ' returned.
                    TreeView1.Nodes(cont).Tag = charName

                    Exit For
                End If
            Next


        End If


        Return L_charSLOT

    End Function

    Private Sub TreeView_NodeClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles TreeView1.NodeMouseClick, TreeView4.NodeMouseClick
        Dim iString() As String
        ' The blank row that ends the search results has neither a tag nor a parent.
        If e.Node.Tag = "" And e.Node.Parent Is Nothing Then Exit Sub
        ' Item link nodes, whose tag starts with \a, and untagged nodes take their location from
        ' the parent's tag instead.
        If e.Node.Tag = "" Or Microsoft.VisualBasic.Left(e.Node.Tag, Len("\a")) = "\a" Then
            'because we need a LINK NAME ONLY at the ROOT level(character)...
            iString = Split(e.Node.Parent.Tag & "||", "|")
        Else
            iString = Split(e.Node.Tag & "||", "|")
        End If

        ' Appending '||' guarantees at least three fields; for tag 'Bob|Inventory' the split gives
        ' 'Bob', 'Inventory', '' and '', so index 2 holds the bag part or is empty.
        CharLabel.Text = iString(0)
        Display_CharAndServer(iString(0))
        ' The first call frames the container and hides the bag marker, and the second then frames
        ' the bag when one is named, so both frames can show at once.
        Move_Marker(iString(1), "")

        Dim myCont2 As String = ""
        ' The bag text is cut at '(' and then before ':' when it holds ': ', so 'Bag 3 (Pack)'
        ' becomes 'Bag 3'.
        If InStr(iString(2), "(") Then
            myCont2 = Trim(Microsoft.VisualBasic.Left(iString(2), InStr(iString(2), "(") - 1))
        Else
            myCont2 = iString(2)
        End If
        If InStr(myCont2, ": ") Then myCont2 = Trim(Microsoft.VisualBasic.Left(myCont2, InStr(myCont2, ":") - 1))

        Move_Marker(iString(1), myCont2)

        ' The menus act on TreeView1, so a right-click in the search results selects nothing.
        If e.Button = System.Windows.Forms.MouseButtons.Right And sender Is TreeView1 Then
            ' Select the clicked node
            TreeView1.SelectedNode = e.Node

            ' Characters, containers, bags and Equipment get menu 2, while a childless node that
            ' is neither a bag nor Equipment gets menu 3.
            If e.Node.Parent Is Nothing Then
                TreeView1.ContextMenuStrip = ContextMenuStrip2
            Else
                If (e.Node.Nodes.Count = 0) And Microsoft.VisualBasic.Left(TreeView1.SelectedNode.Text, Len("Bag ")) <> "Bag " And TreeView1.SelectedNode.Text <> "Equipment" Then
                    TreeView1.ContextMenuStrip = ContextMenuStrip3
                Else
                    TreeView1.ContextMenuStrip = ContextMenuStrip2
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns a container name or digit and a 'Bag N' text into the name of a form control: 'Show',
    ''' a two-digit container code, and an optional two-digit zero-based bag code. It then frames
    ''' that control with Marker for a bag or Marker2 for a container.
    ''' </summary>
    Private Sub Move_Marker(ByVal myCont As String, ByVal myBag As String)
        If InStr(myBag, ":") Then myBag = ""

        If myBag = "" Then Marker.Visible = False
        'get only NUMERIC part of bag line
        Dim strN As String = Microsoft.VisualBasic.Right(myBag, Microsoft.VisualBasic.Len(myBag) - InStr(myBag, " "))
        Dim i2 As Integer
        Dim mycont2 As String
        If IsNumeric(strN) Then
            ' Bag numbers become zero-based two-digit codes, so 'Bag 3' gives '02' and 'Bag 12'
            ' gives '11'; non-numeric bag text falls back to framing the container only.
            i2 = Microsoft.VisualBasic.Int(Microsoft.VisualBasic.Right(myBag, Microsoft.VisualBasic.Len(myBag) - InStr(myBag, " "))) - 1
            myBag = Microsoft.VisualBasic.Right("00" + i2.ToString, 2)
        Else
            myBag = ""
        End If
        mycont2 = ""
        Select Case myCont
            Case "Equipment", "0"
                mycont2 = "00"
            Case "Inventory", "1"
                mycont2 = "01"
            Case "Bank", "2"
                mycont2 = "02"
            Case "Shared Bank", "3"
                mycont2 = "03"
            Case "Vault", "4"
                mycont2 = "04"
        End Select
        ' An unknown container hides both frames.
        If mycont2 = "" Then
            Marker.Visible = False
            Marker2.Visible = False
            My.Application.DoEvents()

        Else

            'if "" (just selected a container node)
            If myBag = "" Then
                Dim LblX As Windows.Forms.Label
                ' Controls.Find also searches nested controls, and index 0 must exist, so every
                ' container code needs a matching Show label on the form.
                LblX = CType(Controls.Find("Show" & mycont2 & myBag, True)(0), Windows.Forms.Label)

                Dim p As New System.Drawing.Point
                Dim z As New System.Drawing.Size
                ' The container frame is 1 pixel larger on each side than its label, while the bag
                ' frames below use 2.
                p.X = LblX.Location.X - 1
                p.Y = LblX.Location.Y - 1
                z.Width = LblX.Width + 2
                z.Height = LblX.Height + 2
                Marker2.Size = z
                Marker2.Location = p
                My.Application.DoEvents()
                Marker2.Visible = True
            Else
                Dim p As New System.Drawing.Point
                Dim z As New System.Drawing.Size
                ' Equipment's first slot, code 0000, is a PictureBox rather than a Label, so it is
                ' found and cast separately.
                If mycont2 = "00" And myBag = "00" Then
                    Dim LblX As Windows.Forms.PictureBox
                    LblX = CType(Controls.Find("Show" & mycont2 & myBag, True)(0), Windows.Forms.PictureBox)

                    p.X = LblX.Location.X - 2
                    p.Y = LblX.Location.Y - 2
                    z.Width = LblX.Width + 4
                    z.Height = LblX.Height + 4
                Else
                    Dim LblX As Windows.Forms.Label
                    LblX = CType(Controls.Find("Show" & mycont2 & myBag, True)(0), Windows.Forms.Label)

                    p.X = LblX.Location.X - 2
                    p.Y = LblX.Location.Y - 2
                    z.Width = LblX.Width + 4
                    z.Height = LblX.Height + 4
                End If

                Marker.Size = z
                Marker.Location = p
                My.Application.DoEvents()
                Marker.Visible = True
            End If
        End If
    End Sub


    Private Sub BrowseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EQ2WikiaToolStripMenuItem.Click, ZamToolStripMenuItem.Click, LootDBToolStripMenuItem.Click
        Dim ItmStr As String = TreeView1.SelectedNode.Text
        ' The item name is the node text after ': '; for '3: Sword' the length 8 minus position 2
        ' minus 1 keeps the last 5 characters, 'Sword'.
        If InStr(ItmStr, ": ") Then ItmStr = Microsoft.VisualBasic.Right(ItmStr, Microsoft.VisualBasic.Len(ItmStr) - InStr(ItmStr, ": ") - 1)

        ' sender.Name is late-bound, so the menu item's designer name picks the site, and only the
        ' first site gets spaces turned into underscores.
        Select Case sender.Name
            Case "EQ2WikiaToolStripMenuItem"
                ItmStr = Replace(ItmStr, " ", "_")
                ItmStr = "http://eq2.wikia.com/wiki/" & ItmStr
            Case "ZamToolStripMenuItem"
                ItmStr = "http://eq2.allakhazam.com/wiki/eq2_item:" & ItmStr
            Case "LootDBToolStripMenuItem"
                ItmStr = "http://www.lootdb.com/?t=item&q=" & ItmStr
        End Select

        ' The browser window reopens at the location and size kept in settings.
        BrowserDialog.Location = My.Settings.BrowserLoc
        BrowserDialog.Size = My.Settings.BrowserSize
        BrowserDialog.Show()
        BrowserDialog.WebBrowser1.Navigate(ItmStr)

        Check_Expanded()
    End Sub

    Private Sub ClipboardLinkToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClipboardLinkToolStripMenuItem.Click
        ' Copies the node's tag with a leading space; the clipboard is cleared first, so a node
        ' without a tag leaves it empty.
        Dim ItmStr As String = TreeView1.SelectedNode.Tag
        Clipboard.Clear()
        If Not ItmStr = "" Then Clipboard.SetText(" " & ItmStr)
    End Sub

    Private Sub CollapseToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CollapseCharacterToolStripMenuItem.Click, CollapseToolStripMenuItem.Click
        ' These menu handlers act on SelectedNode, which the right-click branch of
        ' TreeView_NodeClick sets; BeginUpdate and EndUpdate hold back redrawing during the
        ' change, and Check_Expanded runs after it.
        TreeView1.BeginUpdate()
        TreeView1.SelectedNode.Collapse()
        TreeView1.EndUpdate()

        Check_Expanded()
    End Sub

    Private Sub ExpandToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandCharacterToolStripMenuItem.Click, ExpandToolStripMenuItem.Click
        TreeView1.BeginUpdate()
        TreeView1.SelectedNode.Expand()
        TreeView1.EndUpdate()

        Check_Expanded()
    End Sub

    Private Sub ExpandAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExpandAllToolStripMenuItem.Click, ExpandAllCharacterToolStripMenuItem.Click
        TreeView1.BeginUpdate()
        TreeView1.SelectedNode.ExpandAll()
        TreeView1.EndUpdate()

        Check_Expanded()
    End Sub

    ''' <summary>
    ''' Builds the fixed container skeleton under root node iChar: Equipment, then Inventory with 6
    ''' bags, Bank with 12, Shared Bank with 8 and Vault with 6, each tagged 'name|container|bag'.
    ''' </summary>
    Public Sub Create_TreeView(ByVal iChar As Integer)
        ' Removing each handler before adding it keeps exactly one subscription of each, however
        ' often this runs, because RemoveHandler does nothing when no handler is attached.
        RemoveHandler TreeView1.AfterCollapse, AddressOf TreeView1_AfterCollapse
        RemoveHandler TreeView1.AfterExpand, AddressOf TreeView1_AfterExpand
        AddHandler TreeView1.AfterCollapse, AddressOf TreeView1_AfterCollapse
        AddHandler TreeView1.AfterExpand, AddressOf TreeView1_AfterExpand

        ' Resets cells 1 to 64 and keeps the name in cell 0.
        For i = 1 To UBound(Chara, 3)
            Chara(iChar, 0, i) = "" 'reset all it
        Next

        ' The add order fixes each container's child index, which must agree with Inven_, Bank_,
        ' SBank_ and Vault_ used below and with the 0 to 4 codes in Move_Marker.
        TreeView1.Nodes(iChar).Nodes.Add("Equipment")
        TreeView1.Nodes(iChar).LastNode.Tag = Chara(iChar, 0, 0) & "|Equipment"

        TreeView1.Nodes(iChar).Nodes.Add("Inventory")
        TreeView1.Nodes(iChar).LastNode.Tag = Chara(iChar, 0, 0) & "|Inventory"

        Dim myNode As TreeNode

        For slotN = 1 To 6
            myNode = New TreeNode("Bag " + slotN.ToString)
            TreeView1.Nodes(iChar).Nodes(Inven_).Nodes.Add(myNode)
            TreeView1.Nodes(iChar).Nodes(Inven_).LastNode.Tag = (Chara(iChar, 0, 0) & "|Inventory|Bag " + slotN.ToString)
        Next
        ' This clears the first 4095 elements of the whole Inven array, not a part tied to iChar;
        ' the Bank, SBank and Vault clears below work the same way.
        Array.Clear(Inven, 0, 4095)

        TreeView1.Nodes(iChar).Nodes.Add("Bank")
        TreeView1.Nodes(iChar).LastNode.Tag = Chara(iChar, 0, 0) & "|Bank"
        For slotN = 1 To 12
            myNode = New TreeNode("Bag " + slotN.ToString)
            TreeView1.Nodes(iChar).Nodes(Bank_).Nodes.Add(myNode)
            TreeView1.Nodes(iChar).Nodes(Bank_).LastNode.Tag = (Chara(iChar, 0, 0) & "|Bank|Bag " + slotN.ToString)
        Next
        Array.Clear(Bank, 0, 7605)

        TreeView1.Nodes(iChar).Nodes.Add("Shared Bank")
        TreeView1.Nodes(iChar).LastNode.Tag = Chara(iChar, 0, 0) & "|Shared Bank"
        For slotN = 1 To 8
            myNode = New TreeNode("Bag " + slotN.ToString)
            TreeView1.Nodes(iChar).Nodes(SBank_).Nodes.Add(myNode)
            TreeView1.Nodes(iChar).Nodes(SBank_).LastNode.Tag = (Chara(iChar, 0, 0) & "|Shared Bank|Bag " + slotN.ToString)
        Next
        Array.Clear(SBank, 0, 5265)

        TreeView1.Nodes(iChar).Nodes.Add("Vault")
        TreeView1.Nodes(iChar).LastNode.Tag = Chara(iChar, 0, 0) & "|Vault"
        For slotN = 1 To 6
            myNode = New TreeNode("Bag " + slotN.ToString)
            TreeView1.Nodes(iChar).Nodes(Vault_).Nodes.Add(myNode)
            TreeView1.Nodes(iChar).Nodes(Vault_).LastNode.Tag = (Chara(iChar, 0, 0) & "|Vault|Bag " + slotN.ToString)
        Next
        Array.Clear(Vault, 0, 4095)


    End Sub

End Class
