' Loads EverQuest II inventory log files into per-character slot arrays and the tree view. Add_Log
' registers a chosen log as a new character entry in DiskChar and, while there is room, in the
' saved auto-load list. Parse_Log handles one character's file: Prune_Log first finds the last
' logging datestamp and may rewrite the file down to its final session, then each line carrying
' sTag_Found1 goes to Parse_Line. Parse_Line splits a line into item text and location, then
' stores "item||link" in Bank, SBank, Vault, Inven or Chara under iChar, or renames a bag node.
' The class-level logLine and iTag are overwritten on every line, and Display_Results runs only
' after all lines are placed.
Option Explicit On
Imports System.IO


Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub Add_Log()
        ' The file name is cleared before showing the dialog, so an empty FileName afterwards
        ' means the user cancelled rather than a stale earlier pick.
        OpenFileDialog1.InitialDirectory = LogPath
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()

        Dim sPath As String = OpenFileDialog1.FileName

        If sPath = "" Then
            Exit Sub
        End If

        Dim sName As String = FileIO.FileSystem.GetName(sPath)
        ' Only the immediate folder name is kept, which becomes the prefix of the character entry.
        Dim sParent As String = FileIO.FileSystem.GetName(FileIO.FileSystem.GetParentPath(sPath))

        ' Files already prefixed EQ2INV_ are refused outright, so only raw game logs can be added
        ' here.
        If Strings.Left(sName, Len("EQ2INV_")) = "EQ2INV_" Then
            OKDialog.Label1.Text = "This character is already listed, or is not in the specified EverQuest II logs folder."
            OKDialog.ShowDialog()
            Exit Sub
        End If
        ' Files over 25,000,000 bytes only trigger a warning; the add still goes ahead.
        If My.Computer.FileSystem.GetFileInfo(sPath).Length > 25000000 Then
            OKDialog.Label1.Text = My.Computer.FileSystem.GetName(sPath) & " is a large log file and may take more than 1 minute to parse.  Please be patient when loading it into the viewer."
            OKDialog.ShowDialog()
        End If

        ' The entry becomes folder/name with the eq2log_ prefix and .txt suffix removed, e.g.
        ' folder Srv with file eq2log_Bob.txt gives Srv/Bob.
        If Strings.Left(sName, Len("eq2log_")) = "eq2log_" Then
            sName = sParent & "/" & Strings.Right(sName, Len(sName) - Len("eq2log_"))
        Else : sName = sParent & "/" & sName
        End If
        If Strings.Right(sName, Len(".txt")) = ".txt" Then
            sName = Strings.Left(sName, Len(sName) - Len(".txt"))
        End If


        ' DiskChar is rebuilt as a pipe-joined string so the new entry can be appended and the
        ' array re-split in one step.
        Dim newDiskChar As String = ""
        For x = 0 To UBound(DiskChar)
            newDiskChar = newDiskChar & DiskChar(x) & "|"
        Next
        ' Only one pipe is trimmed at each end; an empty DiskChar with a single blank element
        ' joins to "|", which this reduces to an empty string.
        If Strings.Right(newDiskChar, 1) = "|" Then
            newDiskChar = Strings.Left(newDiskChar, Len(newDiskChar) - 1)
        End If
        If Strings.Left(newDiskChar, 1) = "|" Then
            newDiskChar = Strings.Right(newDiskChar, Len(newDiskChar) - 1)
        End If

        ' Appending "|" & sName to an empty list gives a leading pipe, which the next trim removes
        ' so no blank entry is created.
        If sName <> "" Then
            newDiskChar = newDiskChar & "|" & sName
            If Strings.Right(newDiskChar, 1) = "|" Then
                newDiskChar = Strings.Left(newDiskChar, Len(newDiskChar) - 1)
            End If
            If Strings.Left(newDiskChar, 1) = "|" Then
                newDiskChar = Strings.Right(newDiskChar, Len(newDiskChar) - 1)
            End If
        End If

        DiskChar = Split(newDiskChar, "|")

        Dim autoload As String = My.Settings.AutoLoadList
        Dim aSplit() As String = Split(autoload, "|")
        ' UBound below 7 means fewer than eight saved entries; once eight exist, the character is
        ' still added to DiskChar but not to the auto-load list.
        If UBound(aSplit) < 7 Then
            autoload = autoload & "|" & sName
            If Strings.Right(autoload, 1) = "|" Then
                autoload = Strings.Left(autoload, Len(autoload) - 1)
            End If
            If Strings.Left(autoload, 1) = "|" Then
                autoload = Strings.Right(autoload, Len(autoload) - 1)
            End If
            My.Settings.AutoLoadList = autoload
            My.Settings.Save()
        End If
        ' The auto-load list is rebuilt from the updated setting so the new entry appears at once.
        Create_AutoLoadList()

    End Sub
    ''' <summary>
    ''' Returns the last logging datestamp found, or a bracketed marker: "[no datestamp]",
    ''' "[non-EQ2Inventory log]" or "[file error]" when reading fails.
    ''' </summary>
    Public Function Prune_Log(ByVal iChar As Integer, ByVal spath As String)
        'the log-loader. reads the whole log into memory, then pushes it out.
        'it also sanitizes the log in that it gets rid of all but the most recent datestamp
        'if more than one datestamp exists for the same item and slot location, the most recent is written to the file instead
        'this method is probably not very efficient on less-capable systems; but for my purposes i don't really care
        'update: reads and writes by line. still sanitizes, but much more slowly. size does not seem to matter.

        Dim sDate As String = ""
        Try
            ' FileShare.ReadWrite lets the file be read while another process still has it open
            ' for writing.
            Dim fs As New FileStream(spath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Dim sR As New StreamReader(fs)
            Dim sRow As String = ""
            Dim iFound As Integer = 0
            Dim iChk As Integer = 0
            Dim i As Integer, j As Integer
            While sR.Peek <> -1
                sRow = sR.ReadLine()
                ' Either logging tag counts, since the two InStr results are summed and any
                ' nonzero total is a match.
                iChk = InStr(sRow, sTag_Logging1) + InStr(sRow, sTag_Logging2)
                If iChk > 0 Then
                    iFound = iFound + 1
                    ' The text from the first "[" through the next "]" is kept, and each match
                    ' overwrites sDate, so the last stamp in the file wins.
                    i = InStr(sRow, "[") - 1
                    sRow = Strings.Right(sRow, Len(sRow) - i)
                    j = InStr(sRow, "]")
                    sRow = Strings.Left(sRow, j)
                    sDate = sRow
                End If
            End While
            sR.Close()
            sR.Dispose()
            fs.Close()
            fs.Dispose()

            If sDate = "" Then
                Return "[no datestamp]"
            ElseIf InStr(spath, "EQ2INV_") = 0 Then
                Return "[non-EQ2Inventory log]"
            ElseIf My.Settings.CheckPrune = True Then
                ' Pruning runs only when the log was started more than once; a single session is
                ' left untouched.
                If iFound > 1 Then
                    AutoLoadDialog.Text = "EQ2Inventory - Optimizing " & FileIO.FileSystem.GetName(spath)
                    Dim sLines As String = ""
                    Dim sLine As String = ""
                    Dim fs2 As New FileStream(spath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    Dim sR2 As New StreamReader(fs2)
                    Dim sRow2 As String = ""
                    While sR2.Peek <> -1
                        sRow2 = sR2.ReadLine()
                        ' The first line containing the final datestamp becomes the header, and
                        ' everything before it is dropped.
                        iChk = InStr(sRow2, sDate)
                        If iChk > 0 Then
                            sLine = sRow2 & vbCrLf
                            ' This inner loop consumes the rest of the file, so the outer loop
                            ' ends after the first match.
                            While sR2.Peek <> -1
                                sRow = sR2.ReadLine()
                                If sRow <> "" Then
                                    ' Each line is cut to start at sTag_Found1; if the tag is
                                    ' absent, InStr gives 0 and the whole line is kept.
                                    sRow = Strings.Right(sRow, Len(sRow) - InStr(sRow, sTag_Found1) + 1)
                                    sLines = sLines & sRow & vbCrLf
                                End If
                            End While

                        End If
                    End While
                    sR2.Close()
                    sR2.Dispose()
                    fs2.Close()
                    fs2.Dispose()

                    Dim aLines() As String = Split(sLines, vbCrLf)
                    ' Sorting puts identical lines next to each other, so comparing each one with
                    ' its predecessor removes every duplicate.
                    Array.Sort(aLines)

                    Dim oldsolidDate As String = ""
                    Dim sFile As String = ""
                    For i = 0 To UBound(aLines)
                        If aLines(i) <> oldsolidDate Then
                            sFile = sFile & aLines(i) & vbCrLf
                            oldsolidDate = aLines(i)
                        End If
                    Next

                    ' The file is overwritten with the header line followed by the sorted unique
                    ' lines.
                    sLines = sLine & sFile
                    Try
                        Using outfile As New StreamWriter(spath, False)
                            outfile.WriteLine(sLines)
                        End Using
                    Catch ex As Exception
                        ' A write failure is reported but the datestamp is still returned, so
                        ' parsing continues on the unchanged file.
                        OKDialog.Label1.Text = "0003 The file could not be written. " & ex.Message
                        OKDialog.ShowDialog()
                    End Try
                    sLines = ""
                End If
            End If
        Catch ex As Exception
            OKDialog.Label1.Text = "0001 The file could not be read: " & ex.Message
            sDate = "[file error]"
            OKDialog.ShowDialog()
        End Try

        Return sDate
    End Function
    Public Sub Parse_Log(ByVal iChar As Integer, ByVal spath As String)
        'in the log file locates items found in the relevant sections of the EQ2 inventory
        Dim sDate As String = Prune_Log(iChar, spath)
        ' Prune_Log runs first so the text read below is the rewritten file, and its result is
        ' shown on the character node when enabled.
        If My.Settings.CheckDateStamp = True Then
            TreeView1.Nodes(iChar).Text = TreeView1.Nodes(iChar).Text & " " & sDate
        End If

        Try
            Dim sReadall As String = My.Computer.FileSystem.ReadAllText(spath)
            Dim aSplit() As String = Split(sReadall, vbCrLf)
            sReadall = ""

            Dim logLine As String = ""
            For i As Integer = 0 To UBound(aSplit)
                logLine = aSplit(i)
                ' iTag is class-level state carrying the tag position into Parse_Line.
                iTag = InStr(logLine, sTag_Found1)
                If iTag > 0 Then
                    ' A line that cannot be placed is skipped, and the lines after it still load.
                    Try
                        Parse_Line(iChar, logLine, iTag)
                    Catch ex As Exception
                    End Try
                End If
            Next
        Catch ex As Exception

        End Try
        ' Display_Results runs even if reading failed, showing whatever the arrays already hold.
        Display_Results(iChar)

    End Sub
    Private Sub Parse_Line(ByVal iChar As Integer, ByVal sLine As String, ByVal iTag As Integer)
        'the log-data reader. 
        'MONSTROUS.

        Dim mSection As String = ""
        Dim slotSection As String = ""
        Dim bagNumber As String = ""
        Dim x As Integer = 0
        Dim y As Integer = 0
        Dim N As Integer = 0
        Dim thisLine As String = ""
        Dim preLine As String = ""
        Dim sPart As String = ""

        ' sPart is the link markup from "\a" through the end of "\/a", stored after "||" in each
        ' slot value.
        sPart = Strings.Right(sLine, Len(sLine) - InStr(sLine, "\a") + 1)
        sPart = Strings.Left(sPart, InStr(sPart, "\/a") + 2)

        ' Dropping iTag characters removes everything up to the tag's first character; the cut at
        ' the first ":" below removes the rest of the tag.
        logLine = Strings.Right(sLine, Len(sLine) - iTag)

        iTag = InStr(logLine, ":")
        logLine = Strings.Right(logLine, Len(logLine) - iTag)

        ' Index 0 is the item text and index 1 the location phrase; a line without sTag_Found2
        ' throws here and is skipped by Parse_Log.
        Dim aLogLine() As String = Split(logLine, sTag_Found2)
        logLine = aLogLine(0)
        mSection = aLogLine(1)
        preLine = aLogLine(0)
        thisLine = preLine & "||" & sPart

        Dim aMsection() As String

        'the following reads the text and uses it to place the item in the proper slot in the array
        If InStr(mSection, ",") <> 0 Then 'indicates it is in a container
            ' For a location like "bank bag 3, slot 5." the two parts give slotSection "bank bag",
            ' x = 2 and y = 4, both zero-based.
            aMsection = Split(mSection, ", ")
            aMsection(1) = Replace(aMsection(1), ".", "")
            mSection = aMsection(1)

            mSection = Strings.Right(mSection, Len(mSection) - InStrRev(mSection, " "))
            aMsection(1) = mSection
            slotSection = Strings.Left(aMsection(0), InStrRev(aMsection(0), " ") - 1)
            ' A non-numeric bag or slot number throws, and Parse_Log skips that line.
            x = Int(Strings.Right(aMsection(0), Len(aMsection(0)) - InStrRev(aMsection(0), " ")) - 1)
            y = Int(aMsection(1)) - 1
            Select Case slotSection
                Case "bank bag"
                    Bank(iChar, x, y) = thisLine
                Case "shared bank bag"
                    SBank(iChar, x, y) = thisLine
                Case "house vault bag"
                    Vault(iChar, x, y) = thisLine
                Case "inventory bag"
                    ' Inventory bag 18 (x = 17) is not stored.
                    If x <> 17 Then
                        Inven(iChar, x, y) = thisLine
                    End If
                ' Any other container name falls back to the inventory array.
                Case Else
                    Inven(iChar, x, y) = thisLine
            End Select
        Else
            Dim inventory As String = "inventory slot"
            Dim bankSlot As String = "bank slot"
            Dim sbankSlot As String = "shared bank slot"
            Dim vaultSlot As String = "house vault slot"
            Dim Q As Integer = 0

            ' The last word becomes aMsection(1) and the rest aMsection(0), whatever the number of
            ' words.
            aMsection = Split(mSection, " ")
            aMsection(1) = Strings.Right(mSection, Len(mSection) - InStrRev(mSection, " "))
            aMsection(0) = Strings.Left(mSection, Len(mSection) - Len(aMsection(1)) - 1)
            aMsection(1) = Replace(aMsection(1), ".", "")

            ' These locations name the container itself, so only the tree node label changes and
            ' no slot array is written.
            If InStr(mSection, inventory) Or InStr(mSection, bankSlot) Or InStr(mSection, sbankSlot) Or InStr(mSection, vaultSlot) Then

                ' For "bank slot 4." this gives slotSection "bank" and, below, N = 3.
                slotSection = Strings.Left(aMsection(0), InStrRev(aMsection(0), " ") - 1)
                x = aMsection(1)
                bagNumber = mSection
                ' The longer phrases are removed first because "bank slot" is contained in "shared
                ' bank slot"; the other order would leave "shared 4", which Val reads as 0.
                bagNumber = Replace(bagNumber, vaultSlot, "")
                bagNumber = Replace(bagNumber, sbankSlot, "")
                bagNumber = Replace(bagNumber, bankSlot, "")
                bagNumber = Replace(bagNumber, inventory, "")
                bagNumber = Replace(bagNumber, ".", "")
                N = Val(Trim(bagNumber)) - 1

                ' Q picks the group node under the character; an unmatched name leaves Q at 0.
                Select Case slotSection
                    Case "inventory"
                        Q = Inven_
                    Case "bank"
                        Q = Bank_
                    Case "shared bank"
                        Q = SBank_
                    Case "house vault"
                        Q = Vault_
                End Select

                Dim sTree As String = ""


                If My.Settings.CheckBagName = True Then
                    sTree = "Bag " & (N + 1).ToString & ": " & preLine
                Else
                    sTree = "Bag " & (N + 1).ToString
                End If

                TreeView1.Nodes(iChar).Nodes(Q).Nodes(N).Text = sTree


            Else : 'equipment
                ' Stripping these suffixes leaves bare slot names such as Head or Head appearance;
                ' names matching no Case are ignored.
                mSection = Replace(mSection, " slot.", "")
                mSection = Replace(mSection, " equipment", "")
                Select Case mSection
                    Case "Head" : Chara(iChar, 0, Head_) = thisLine
                    Case "Shoulders" : Chara(iChar, 0, Shoulder_) = thisLine
                    Case "Chest" : Chara(iChar, 0, Chest_) = thisLine
                    Case "Forearms" : Chara(iChar, 0, Forearms_) = thisLine
                    Case "Hands" : Chara(iChar, 0, Hands_) = thisLine
                    Case "Legs" : Chara(iChar, 0, Legs_) = thisLine
                    Case "Feet" : Chara(iChar, 0, Feet_) = thisLine
                    Case "Food" : Chara(iChar, 0, Food_) = thisLine
                    Case "Drink" : Chara(iChar, 0, Drink_) = thisLine
                    Case "Primary" : Chara(iChar, 0, Primary_) = thisLine
                    Case "Secondary" : Chara(iChar, 0, Secondary_) = thisLine
                    Case "Ranged" : Chara(iChar, 0, Ranged_) = thisLine
                    Case "Ammo" : Chara(iChar, 0, Ammo_) = thisLine
                    Case "Waist" : Chara(iChar, 0, Waist_) = thisLine
                    ' Paired slots fill slot 1 first; a later different item goes to slot 2, and a
                    ' line identical to slot 1 is not copied.
                    Case "Wrist"
                        If Chara(iChar, 0, Wrist1_) = "" Then
                            Chara(iChar, 0, Wrist1_) = thisLine
                        Else
                            If Chara(iChar, 0, Wrist1_) <> thisLine Then Chara(iChar, 0, Wrist2_) = thisLine
                        End If
                    Case "Finger"
                        If Chara(iChar, 0, Finger1_) = "" Then
                            Chara(iChar, 0, Finger1_) = thisLine
                        Else
                            If Chara(iChar, 0, Finger1_) <> thisLine Then Chara(iChar, 0, Finger2_) = thisLine
                        End If
                    Case "Ear"
                        If Chara(iChar, 0, Ear1_) = "" Then
                            Chara(iChar, 0, Ear1_) = thisLine
                        Else
                            If Chara(iChar, 0, Ear1_) <> thisLine Then Chara(iChar, 0, Ear2_) = thisLine
                        End If
                    Case "Charm"
                        If Chara(iChar, 0, Charm1_) = "" Then
                            Chara(iChar, 0, Charm1_) = thisLine
                        Else
                            If Chara(iChar, 0, Charm1_) <> thisLine Then Chara(iChar, 0, Charm2_) = thisLine
                        End If
                    Case "Neck" : Chara(iChar, 0, Neck_) = thisLine
                    ' Back and Cloak share one index, as do their appearance forms below.
                    Case "Back", "Cloak" : Chara(iChar, 0, Back_) = thisLine
                    Case "Head appearance" : Chara(iChar, 0, AppHead_) = thisLine
                    Case "Shoulders appearance" : Chara(iChar, 0, AppShoulder_) = thisLine
                    Case "Chest appearance" : Chara(iChar, 0, AppChest_) = thisLine
                    Case "Forearms appearance" : Chara(iChar, 0, AppForearms_) = thisLine
                    Case "Hands appearance" : Chara(iChar, 0, AppHands_) = thisLine
                    Case "Legs appearance" : Chara(iChar, 0, AppLegs_) = thisLine
                    Case "Feet appearance" : Chara(iChar, 0, AppFeet_) = thisLine
                    Case "Primary appearance" : Chara(iChar, 0, AppPrimary_) = thisLine
                    Case "Secondary appearance" : Chara(iChar, 0, AppSecondary_) = thisLine
                    Case "Ranged appearance" : Chara(iChar, 0, AppRanged_) = thisLine
                    Case "Back appearance", "Cloak appearance" : Chara(iChar, 0, AppBack_) = thisLine
                End Select
            End If
        End If

    End Sub

End Class
