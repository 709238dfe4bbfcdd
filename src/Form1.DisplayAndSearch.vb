Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the slot nodes for character iChar. The character root and its section and bag nodes
    ''' must already be in TreeView1, because only leaf nodes are added here and bag titles are
    ''' extended in place. Entries are "name||location" strings: the name goes into the node text
    ''' and the location into its Tag.
    ''' </summary>
    Private Sub Display_Results(ByVal iChar As Integer)
        Dim iCnt As Integer, cArr() As String
        Dim myTmpStr As String
        Dim bUseCount As Boolean, sCountDisp As String, sLoc As String
        Dim i As Integer, ii As Integer
        Dim curNode As TreeNode

        myTmpStr = ""
        sLoc = ""
        iCnt = 0
        sCountDisp = ""
        ' Read once, so every bag in this pass uses the same setting for its item-count suffix.
        bUseCount = My.Settings.CheckItemCount

        ' cArr(ii) supplies the slot label for Chara(iChar, 0, ii), and the loop below starts at
        ' index 1.
        cArr = Split(InvenSlots, ":")
        ' Only plane 0 of Chara is read here; Chara(iChar, 0, 0) is the name that Find_CurChar
        ' matches, which is why ii starts at 1.
        For i = 0 To 0
            For ii = 1 To UBound(cArr)
                myTmpStr = Chara(iChar, i, ii)
                If myTmpStr <> "" Then
                    ' No "||" is appended here, so each non-empty equipment entry must contain one
                    ' for sLocArr(1) to exist.
                    Dim sLocArr() As String = Split(Chara(iChar, i, ii), "||")
                    myTmpStr = sLocArr(0)
                    sLoc = sLocArr(1)
                    ' For example, slot label "Head" with entry "Helm||X" gives a node "Head:
                    ' Helm" tagged "X".
                    curNode = New TreeNode(cArr(ii) + ": " + myTmpStr)
                    TreeView1.Nodes(iChar).Nodes(Chara_).Nodes.Add(curNode)
                    ' LastNode is the node just added, so the Tag lands on it.
                    TreeView1.Nodes(iChar).Nodes(Chara_).LastNode.Tag = sLoc

                End If
            Next
        Next
        ' Six inventory bags; the second index of Inven picks the bag node under the Inven_
        ' section, and iCnt restarts for each bag.
        For i = 0 To 5
            iCnt = 0
            ' Slots run from 0 to one below the upper bound of the third dimension and are shown
            ' 1-based, so index 0 becomes "Slot 1".
            For ii = 0 To UBound(Inven, 3) - 1
                myTmpStr = Inven(iChar, i, ii)
                If myTmpStr <> "" Then
                    ' Appending "||" guarantees a second element: "Sword" splits into "Sword" and
                    ' "", giving an empty location, while "Sword||P" still yields "P" because the
                    ' extra separator only adds a trailing empty piece.
                    Dim sLocArr() As String = Split(Inven(iChar, i, ii) + "||", "||")
                    myTmpStr = sLocArr(0)
                    sLoc = sLocArr(1)

                    curNode = New TreeNode("Slot " + CStr(ii + 1) + ": " + myTmpStr)
                    TreeView1.Nodes(iChar).Nodes(Inven_).Nodes(i).Nodes.Add(curNode)
                    TreeView1.Nodes(iChar).Nodes(Inven_).Nodes(i).LastNode.Tag = sLoc
                    iCnt = iCnt + 1
                End If
            Next
            ' Empty bags keep their title unchanged. With three items and the setting on, a bag
            ' titled T becomes "T  (3 items)"; with the setting off, the suffix is blanked and the
            ' title is rewritten unchanged.
            If iCnt <> 0 Then

                If iCnt = 1 Then
                    sCountDisp = "  (1 item)"
                Else
                    sCountDisp = "  (" + iCnt.ToString + " items)"
                End If

                If bUseCount = False Then sCountDisp = ""

                TreeView1.Nodes(iChar).Nodes(Inven_).Nodes(i).Text = _
                TreeView1.Nodes(iChar).Nodes(Inven_).Nodes(i).Text + sCountDisp
            End If
        Next

        ' The same pattern as the inventory loop, for the twelve bank bags under Bank_.
        For i = 0 To 11
            iCnt = 0
            For ii = 0 To UBound(Bank, 3) - 1
                myTmpStr = Bank(iChar, i, ii)
                If myTmpStr <> "" Then
                    Dim sLocArr() As String = Split(Bank(iChar, i, ii) + "||", "||")
                    myTmpStr = sLocArr(0)
                    sLoc = sLocArr(1)

                    curNode = New TreeNode("Slot " + CStr(ii + 1) + ": " + myTmpStr)
                    TreeView1.Nodes(iChar).Nodes(Bank_).Nodes(i).Nodes.Add(curNode)
                    TreeView1.Nodes(iChar).Nodes(Bank_).Nodes(i).LastNode.Tag = sLoc
                    iCnt = iCnt + 1
                End If
            Next
            If iCnt <> 0 Then

                If iCnt = 1 Then
                    sCountDisp = "  (1 item)"
                Else
                    sCountDisp = "  (" + iCnt.ToString + " items)"
                End If

                If bUseCount = False Then sCountDisp = ""

                TreeView1.Nodes(iChar).Nodes(Bank_).Nodes(i).Text = _
                TreeView1.Nodes(iChar).Nodes(Bank_).Nodes(i).Text + sCountDisp
            End If
        Next

        ' The same pattern, for the eight shared bank bags under SBank_.
        For i = 0 To 7
            iCnt = 0
            For ii = 0 To UBound(SBank, 3) - 1
                myTmpStr = SBank(iChar, i, ii)
                If myTmpStr <> "" Then
                    Dim sLocArr() As String = Split(SBank(iChar, i, ii) + "||", "||")
                    myTmpStr = sLocArr(0)
                    sLoc = sLocArr(1)

                    curNode = New TreeNode("Slot " + CStr(ii + 1) + ": " + myTmpStr)
                    TreeView1.Nodes(iChar).Nodes(SBank_).Nodes(i).Nodes.Add(curNode)
                    TreeView1.Nodes(iChar).Nodes(SBank_).Nodes(i).LastNode.Tag = sLoc
                    iCnt = iCnt + 1
                End If
            Next
            If iCnt <> 0 Then

                If iCnt = 1 Then
                    sCountDisp = "  (1 item)"
                Else
                    sCountDisp = "  (" + iCnt.ToString + " items)"
                End If

                If bUseCount = False Then sCountDisp = ""

                TreeView1.Nodes(iChar).Nodes(SBank_).Nodes(i).Text = _
                TreeView1.Nodes(iChar).Nodes(SBank_).Nodes(i).Text + sCountDisp
            End If
        Next

        ' The same pattern, for the six vault bags under Vault_.
        For i = 0 To 5
            iCnt = 0
            For ii = 0 To UBound(Vault, 3) - 1
                myTmpStr = Vault(iChar, i, ii)
                If myTmpStr <> "" Then
                    Dim sLocArr() As String = Split(Vault(iChar, i, ii) + "||", "||")
                    myTmpStr = sLocArr(0)
                    sLoc = sLocArr(1)

                    curNode = New TreeNode("Slot " + CStr(ii + 1) + ": " + myTmpStr)
                    TreeView1.Nodes(iChar).Nodes(Vault_).Nodes(i).Nodes.Add(curNode)
                    TreeView1.Nodes(iChar).Nodes(Vault_).Nodes(i).LastNode.Tag = sLoc
                    iCnt = iCnt + 1
                End If
            Next
            If iCnt <> 0 Then

                If iCnt = 1 Then
                    sCountDisp = "  (1 item)"
                Else
                    sCountDisp = "  (" + iCnt.ToString + " items)"
                End If

                If bUseCount = False Then sCountDisp = ""

                TreeView1.Nodes(iChar).Nodes(Vault_).Nodes(i).Text = _
                TreeView1.Nodes(iChar).Nodes(Vault_).Nodes(i).Text + sCountDisp
            End If
        Next
        ' The label is reset to offer expanding after the rebuild.
        ExpandLabel.Text = "+ Expand All"
    End Sub

    ''' <summary>
    ''' Switches between expanding and collapsing the whole tree, using the label's own text as the
    ''' current state.
    ''' </summary>
    Private Sub ExpandLabel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ExpandLabel.Click
        ' With no characters loaded, Nodes(0) below would not exist.
        If TreeView1.Nodes.Count = 0 Then Exit Sub
        If sender.Text = "+ Expand All" Then
            ' BeginUpdate and EndUpdate hold off repainting until the whole tree has changed,
            ' instead of redrawing once per node.
            TreeView1.BeginUpdate()
            TreeView1.ExpandAll()
            ' Brings the first character back into view after everything is opened.
            TreeView1.Nodes(0).EnsureVisible()
            TreeView1.EndUpdate()
            sender.Text = "- Collapse All"
        Else
            TreeView1.BeginUpdate()
            TreeView1.CollapseAll()
            TreeView1.EndUpdate()
            sender.Text = "+ Expand All"
        End If
    End Sub

    ''' <summary>
    ''' Sets the label from the real tree state: it offers collapsing if any character root is
    ''' expanded, and expanding otherwise. Only roots are checked, so open sections under a
    ''' collapsed root do not count.
    ''' </summary>
    Private Sub Check_Expanded()
        Dim iCtrl As Integer
        ExpandLabel.Text = "+ Expand All"
        For iCtrl = 0 To TreeView1.Nodes.Count - 1
            If TreeView1.Nodes(iCtrl).IsExpanded = True Then
                ExpandLabel.Text = "- Collapse All"
            End If
        Next
    End Sub

    ''' <summary>
    ''' Keeps the label in step when a node is collapsed or expanded by hand.
    ''' </summary>
    Private Sub TreeView1_AfterCollapse(ByVal sender As Object, ByVal e As TreeViewEventArgs)
        Check_Expanded()
    End Sub

    Private Sub TreeView1_AfterExpand(ByVal sender As Object, ByVal e As TreeViewEventArgs)
        Check_Expanded()
    End Sub

    ''' <summary>
    ''' Returns the first index i whose Chara(i, 0, 0) equals the name shown in CharLabel, or -1
    ''' when none matches. Callers use the result directly as a root node index in TreeView1.
    ''' </summary>
    Private Function Find_CurChar()
        Dim iTreeView As Integer = -1
        Dim i As Integer, sCurChar As String
        sCurChar = CharLabel.Text
        For i = 0 To UBound(Chara, 1)
            If Chara(i, 0, 0) = sCurChar Then
                iTreeView = i
                Exit For
            End If
        Next
        Find_CurChar = iTreeView
    End Function

    Private Sub ShowBag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Show0200.Click, _
    Show0201.Click, _
    Show0202.Click, _
    Show0203.Click, _
    Show0207.Click, _
    Show0206.Click, _
    Show0205.Click, _
    Show0204.Click, _
    Show0211.Click, _
    Show0210.Click, _
    Show0209.Click, _
    Show0208.Click, _
    Show0300.Click, _
    Show0301.Click, _
    Show0302.Click, _
    Show0303.Click, _
    Show0304.Click, _
    Show0305.Click, _
    Show0306.Click, _
    Show0307.Click, _
    Show0400.Click, _
    Show0401.Click, _
    Show0402.Click, _
    Show0403.Click, _
    Show0404.Click, _
    Show0405.Click, _
    Show0100.Click, _
    Show0101.Click, _
    Show0102.Click, _
    Show0103.Click, _
    Show0104.Click, _
    Show0105.Click, _
    Show0000.Click

        ' A result of -1 means no listed character is shown, and the click is then ignored.
        Dim iTreeView As Integer = Find_CurChar()
        If iTreeView >= 0 Then
            Dim myBag As Integer, mySection As Integer
            Dim mySndr As String
            ' sender is late bound; its Name carries both the section and the bag.
            mySndr = sender.Name
            mySndr = Replace(mySndr, "Show", "")
            ' Sender names are "Show" plus two section digits plus two bag digits. Show0203 gives
            ' mySection 2 (bank) and myBag 3, its fourth bag. myBag is a bag index.
            mySection = Val(Microsoft.VisualBasic.Left(mySndr, 2))
            myBag = Val(Microsoft.VisualBasic.Right(mySndr, 2))
            ' Nodes(mySection) uses the digit as a position, so section nodes must sit in the same
            ' order as the section digits.
            TreeView1.SelectedNode = TreeView1.Nodes(iTreeView).Nodes(mySection)
            TreeView1.Focus()
            Move_Marker(CStr(mySection), "")
            ' The marker is given the bag as a 1-based number, so bag 3 is passed as "4".
            Move_Marker(CStr(mySection), CStr(myBag + 1))
            ' Handles pending window messages before the selection moves down to the bag.
            My.Application.DoEvents()
            ' Show0000 selects the equipment node itself; every other button goes one level deeper
            ' to its bag.
            If mySection = 0 And myBag = 0 Then
            Else
                ' myBag indexes the section's child nodes, so it must be below that section's bag
                ' count, for example at most 11 for the bank.
                TreeView1.SelectedNode = TreeView1.Nodes(iTreeView).Nodes(mySection).Nodes(myBag)
            End If
            ' Toggle opens a collapsed node and closes an open one, so a second click on the same
            ' button folds the bag back.
            TreeView1.SelectedNode.Toggle()
        End If
    End Sub

    ''' <summary>
    ''' Character and container labels select a whole character or one section rather than a bag.
    ''' mySection holds the section digit as text and stays empty for the character root.
    ''' </summary>
    Private Sub Container_Title_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles PaperDoll.Click, avatar_char.Click, avatar_svr.Click, _
   BankLabel.Click, SBankLabel.Click, VaultLabel.Click, CharLabel.Click, pic_Persona.Click

        Dim iTreeView As Integer = Find_CurChar()
        Dim mySection As String, myBag As String
        mySection = ""
        myBag = ""

        ' Every control in the Handles list has a case below, so a node is selected before Toggle
        ' runs.
        If iTreeView >= 0 Then
            Select Case sender.Name
                Case "CharLabel", "avatar_char", "avatar_svr", "PaperDoll"
                    TreeView1.SelectedNode = TreeView1.Nodes(iTreeView)
                    mySection = ""
                    myBag = ""
                Case "Show0000"
                    TreeView1.SelectedNode = TreeView1.Nodes(iTreeView).Nodes(Chara_)
                    mySection = "0"
                    myBag = ""
                Case "pic_Persona"
                    TreeView1.SelectedNode = TreeView1.Nodes(iTreeView).Nodes(Inven_)
                    mySection = "1"
                    myBag = ""
                Case "BankLabel"
                    TreeView1.SelectedNode = TreeView1.Nodes(iTreeView).Nodes(Bank_)
                    mySection = "2"
                    myBag = ""
                Case "SBankLabel"
                    TreeView1.SelectedNode = TreeView1.Nodes(iTreeView).Nodes(SBank_)
                    mySection = "3"
                    myBag = ""
                Case "VaultLabel"
                    TreeView1.SelectedNode = TreeView1.Nodes(iTreeView).Nodes(Vault_)
                    mySection = "4"
                    myBag = ""
            End Select
            Move_Marker(mySection, "")
            Move_Marker(mySection, myBag)
            TreeView1.SelectedNode.Toggle()
            TreeView1.Focus()
            Marker.Visible = False
        End If
    End Sub


    Private Sub SearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles SearchButton.Click
        ' The button and Enter in SearchText (see SearchText_KeyPress) run the same search.
        Do_Search()

    End Sub

    Private Sub TextSearchButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TextSearchButton.Click
        Do_TextSearch()
    End Sub
    ''' <summary>
    ''' Searches every item node of TreeView1 for SearchText, ignoring case, and lists the full path
    ''' of each hit in TreeView4. An empty box does nothing and leaves earlier highlights in place.
    ''' </summary>
    Private Sub Do_Search()
        If SearchText.Text = "" Then Exit Sub

        Dim myPlural As String, myNode As TreeNode

        SearchStatus.Text = ""
        ' Check_Search increments this shared counter during the walk, so it must be zeroed first.
        matchCount = 0

        TreeView1.BeginUpdate()
        TreeView4.SelectedNode = Nothing
        TreeView4.Nodes.Clear()
        ' Collapsing first means only the parents of matches end up open, since Check_Search
        ' expands each match's parent.
        TreeView1.CollapseAll()

        For Each myNode In TreeView1.Nodes
            ' Only the roots are passed in, and Check_Search tests just their descendants, so a
            ' character name itself never matches.
            Check_Search(myNode, TreeView1, SearchText.Text)
        Next

        ' A blank row closes the results list; it is added even when nothing matched.
        TreeView4.Nodes.Add(" ")
        TreeView1.EndUpdate()

        myPlural = " matches found."
        ' A count of 1 gives "1 match found.", while 0 or 3 give "0 matches found." and "3 matches
        ' found."
        If matchCount = 1 Then myPlural = " match found."
        SearchStatus.Text = matchCount.ToString + myPlural

    End Sub
    ''' <summary>
    ''' Searches only the top-level rows of TreeView2 for TextSearchText, ignoring case. Hits are
    ''' highlighted in the colour of the settings dialog's button and copied, with their text
    ''' colour, into TreeView3; the view then jumps to a match. An empty box instead clears the text
    ''' search and turns off the results-only view.
    ''' </summary>
    Private Sub Do_TextSearch()
        If TextSearchText.Text = "" Then
            Clear_TextSearch()
            TextResultsOnly.Checked = False
            Exit Sub
        End If

        Dim myPlural As String
        Dim myNode As TreeNode
        Dim tmpStr As String

        TextSearchStatus.Text = ""
        matchCount = 0
        Clear_TextSearch()
        TreeView2.BeginUpdate()
        TreeView3.SelectedNode = Nothing
        TreeView3.Nodes.Clear()

        Dim sStr As String
        sStr = LCase(TextSearchText.Text)
        tmpStr = ""
        ' Read on each search, so a colour change in the dialog applies to the next search.
        c_Hilite = TextSettingsDialog.cBtn2_Hilite.BackColor

        For Each myNode In TreeView2.Nodes
            tmpStr = LCase(myNode.Text)
            If InStr(tmpStr, sStr) <> 0 Then
                myNode.BackColor = c_Hilite
                matchCount = matchCount + 1
                TreeView3.Nodes.Add(myNode.Text)
                TreeView3.Nodes(TreeView3.Nodes.Count - 1).ForeColor = myNode.ForeColor
            Else
                ' Nothing here is Color.Empty, which Seek_Match and Prev_Match treat as "not a
                ' match".
                myNode.BackColor = Nothing
            End If
        Next

        TreeView3.Nodes.Add(" ")
        TreeView2.EndUpdate()

        myPlural = " matches found."
        If matchCount = 1 Then myPlural = " match found."
        TextSearchStatus.Text = matchCount.ToString + myPlural
        ' Seek_Match then selects the first highlighted row whose index is above curHiNode.
        curHiNode = 0
        Seek_Match()
    End Sub


    ''' <summary>
    ''' Works depth first: each child's subtree is searched before the child itself is tested, so
    ''' deeper hits are listed in TreeView4 ahead of their ancestors. Node n itself is never tested.
    ''' </summary>
    Private Sub Check_Search(ByVal n As TreeNode, ByVal myTree As System.Windows.Forms.TreeView, ByVal myText As String)
        Dim child As TreeNode
        Dim sStr As String, tmpStr As String, sTmpStr As String

        sStr = LCase(myText)
        tmpStr = ""
        sTmpStr = ""

        For Each child In n.Nodes
            Check_Search(child, myTree, myText)

            tmpStr = LCase(child.Text)
            ' Keeps the text after the first colon. "slot 3: iron sword" has InStr 7 and length
            ' 18, leaving the 11 characters " iron sword"; text with no ": " gives InStr 0 and is
            ' kept whole.
            tmpStr = Microsoft.VisualBasic.Right(tmpStr, Len(tmpStr) - InStr(tmpStr, ": "))

            ' InStr's position is combined with the heading tests by And; True is -1, so the
            ' result is nonzero only when the term occurs and the text starts with none of the
            ' headings. Item text keeps a leading space after the cut, so it never starts with a
            ' heading word. "shared bank" needs its own test because it does not start with
            ' "bank".
            If (InStr(tmpStr, sStr) And (Microsoft.VisualBasic.Left(tmpStr, Len("bag ")) <> "bag ") And (Microsoft.VisualBasic.Left(tmpStr, Len("equipment")) <> "equipment") And (Microsoft.VisualBasic.Left(tmpStr, Len("inventory")) <> "inventory") And (Microsoft.VisualBasic.Left(tmpStr, Len("bank")) <> "bank") And (Microsoft.VisualBasic.Left(tmpStr, Len("shared bank")) <> "shared bank") And (Microsoft.VisualBasic.Left(tmpStr, Len("vault")) <> "vault")) Then

                child.BackColor = Color.LightSkyBlue
                matchCount = matchCount + 1
                ' Once the walk ends, the last match found stays selected.
                myTree.SelectedNode = child
                If Not myTree.SelectedNode.Parent.IsExpanded Then
                    myTree.SelectedNode.Parent.Expand()
                End If
                ' FullPath joins the node texts from the character root down to this node, so each
                ' result shows the route to the item.
                TreeView4.Nodes.Add(child.FullPath)

                ' The Tag keeps the same path with backslashes turned into "|".
                sTmpStr = Replace(child.FullPath, "\", "|")
                TreeView4.Nodes(TreeView4.Nodes.Count - 1).Tag = sTmpStr

            Else
                ' Non-matches are reset, so a new search clears the previous highlights on every
                ' tested node.
                child.BackColor = Nothing

            End If
        Next
    End Sub
    Private Sub ClearSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ClearSearch.Click
        Clear_Search()
    End Sub
    Private Sub ClearTextSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TextClearSearch.Click
        Clear_TextSearch()
        TextSearchText.Text = ""
        ' Unlike Clear_TextSearch alone, the button also empties the box and leaves the
        ' results-only view.
        TextResultsOnly.Checked = False
    End Sub

    ''' <summary>
    ''' Removes highlights from every node below the roots, empties the box and status, and hides
    ''' the results list. Unchecking ResultsOnly runs its CheckedChanged handler when it was
    ''' checked, which brings the expand label back.
    ''' </summary>
    Public Sub Clear_Search()
        Dim myNode As TreeNode
        For Each myNode In TreeView1.Nodes
            Clear_SearchNode(myNode)
        Next
        SearchStatus.Text = ""
        SearchText.Text = ""
        TreeView4.SelectedNode = Nothing
        TreeView4.Nodes.Clear()
        TreeView4.Visible = False

        ResultsOnly.Checked = False
    End Sub
    ''' <summary>
    ''' Resets only the top-level rows, the same rows Do_TextSearch colours, and leaves the search
    ''' box as it is.
    ''' </summary>
    Public Sub Clear_TextSearch()
        Dim myNode As TreeNode

        For Each myNode In TreeView2.Nodes
            myNode.BackColor = Nothing
        Next
        TextSearchStatus.Text = ""
        TreeView3.SelectedNode = Nothing
        TreeView3.Nodes.Clear()

    End Sub

    ''' <summary>
    ''' Recursive like Check_Search, and likewise leaves n itself untouched.
    ''' </summary>
    Private Sub Clear_SearchNode(ByVal n As TreeNode)
        Dim child As TreeNode
        For Each child In n.Nodes
            Clear_SearchNode(child)
            child.BackColor = Nothing
        Next
    End Sub

    Public Sub Clear_Markers()
        Marker.Visible = False
        Marker2.Visible = False
    End Sub

    Private Sub ResultsOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles ResultsOnly.CheckedChanged
        Set_Tooltip(sender)
        ' Showing the TreeView4 results hides the expand label, and unchecking brings the label
        ' back.
        ExpandLabel.Visible = Not sender.Checked
        TreeView4.Visible = sender.Checked
        If sender.Checked = False Then SearchStatus.Focus()
    End Sub

    Private Sub TextResultsOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles TextResultsOnly.CheckedChanged
        Set_Tooltip(sender)
        TreeView3.Visible = sender.Checked
        If sender.Checked = False Then TextSearchStatus.Focus()
        ' Prev and Seek step through TreeView2 rows, so they are hidden while the flat results
        ' list is shown.
        Prev.Visible = Not sender.Checked
        Seek.Visible = Not sender.Checked
    End Sub

    Private Sub Prev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Prev.Click
        Prev_Match()
    End Sub

    Private Sub Seek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Seek.Click
        Seek_Match()
    End Sub

    ''' <summary>
    ''' Selects the first highlighted row after curHiNode in TreeView2 and stores its index. When
    ''' none is left, curHiNode returns to 0, so the next press starts again near the top.
    ''' </summary>
    Private Sub Seek_Match()
        If TreeView2.Nodes.Count = 0 Or TextSearchText.Text = "" Then Exit Sub
        TreeView2.BeginUpdate()
        Dim myNode As Object
        ' myNode is declared as Object, so Index and BackColor are late bound.
        For Each myNode In TreeView2.Nodes
            If myNode.Index > curHiNode Then
                ' Comparing with Nothing compares against Color.Empty, the colour Do_TextSearch
                ' gives unmatched rows.
                If myNode.BackColor <> Nothing Then
                    curHiNode = myNode.Index
                    ' Scrolling to the last row and then to the row five above the match leaves
                    ' the match about five rows below the top. For a match at 20, row 15 is
                    ' brought into view from below, which puts it at the top.
                    TreeView2.Nodes(TreeView2.Nodes.Count - 1).EnsureVisible()
                    TreeView2.SelectedNode = myNode
                    If curHiNode > 5 Then TreeView2.Nodes.Item(myNode.index - 5).EnsureVisible()
                    TreeView2.EndUpdate()
                    Exit Sub
                End If
            End If
        Next
        curHiNode = 0
        TreeView2.EndUpdate()
    End Sub

    ''' <summary>
    ''' Steps backwards from the row above curHiNode to the previous highlighted row. If none is
    ''' found, it falls back to Seek_Match from 0, which selects the first match after row 0.
    ''' </summary>
    Private Sub Prev_Match()
        If TreeView2.Nodes.Count = 0 Or TextSearchText.Text = "" Then Exit Sub
        Dim myNode As TreeNode
        TreeView2.BeginUpdate()
        Dim i As Integer
        ' When curHiNode is 0 the loop does not run, and the fallback is taken at once.
        For i = curHiNode - 1 To 0 Step -1
            myNode = TreeView2.Nodes(i)
            ' Nothing sets an empty color on unmatched rows.
            If myNode.BackColor <> Color.Empty Then
                curHiNode = myNode.Index
                TreeView2.Nodes(TreeView2.Nodes.Count - 1).EnsureVisible()
                TreeView2.SelectedNode = myNode
                If curHiNode > 5 Then TreeView2.Nodes(myNode.Index - 5).EnsureVisible()
                TreeView2.EndUpdate()
                Exit Sub
            End If
        Next
        curHiNode = 0
        Seek_Match()
        TreeView2.EndUpdate()
    End Sub

    ''' <summary>
    ''' Any selection, by click or by code, updates curHiNode, so Seek and Prev continue from the
    ''' row the user picked; Seek_Match's own selection stores the index it just set.
    ''' </summary>
    Private Sub TreeView2_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView2.AfterSelect
        Dim myNode As TreeNode
        myNode = sender.SelectedNode

        curHiNode = myNode.Index

    End Sub

    Private Sub SearchText_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles SearchText.KeyPress
        ' Enter runs the search, and Handled stops the key from being processed further by the
        ' text box.
        If e.KeyChar = ChrW(13) Then
            Do_Search()
            e.Handled = True

        End If

    End Sub

End Class
