Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program runs on one UI thread, where its default form instances live; every test step runs
''' on one such thread too, and a step that hangs on a prompt fails instead of waiting.
''' </summary>
Friend Module UI
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private Courier As Control
    Private Swallowed As Exception
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                Try
                                    Courier = New Control()
                                    Courier.CreateControl()
                                Catch ex As Exception
                                    ' With no display each step fails at once, on the same cause.
                                End Try
                                AddHandler Application.ThreadException, Sub(s, e) Swallowed = e.Exception
                                For Each a As Action In Work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    Public Sub Run(ByVal body As Action)
        Dim err As Exception = Nothing
        Dim done As New ManualResetEventSlim
        Work.Add(Sub()
                     Try
                         Swallowed = Nothing
                         body()
                         Application.DoEvents()
                         ' An exception in an event handler stops there and reaches only this hook.
                         If Swallowed IsNot Nothing Then err = Swallowed
                     Catch ex As Exception
                         err = ex
                     End Try
                     done.Set()
                 End Sub)
        If Not done.Wait(60000) Then
            ' Close what waits, so the next test finds the program free again.
            Dim waiting As String = ""
            Courier?.BeginInvoke(Sub()
                                    For Each w As Form In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.Modal).ToList()
                                        waiting &= " " & w.Name
                                        w.DialogResult = DialogResult.Cancel
                                    Next
                                End Sub)
            done.Wait(10000)
            Throw New TimeoutException("The step waited for a user:" & waiting)
        End If
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    Public ReadOnly Property Forms As PelleNo.My.MyProject.MyForms
        Get
            Return PelleNo.My.MyProject.Forms
        End Get
    End Property

    Public ReadOnly Property Settings As PelleNo.My.MySettings
        Get
            Return PelleNo.My.MySettings.Default
        End Get
    End Property

    ''' <summary>
    ''' Puts every setting back to its default, as a new user's first start has them; Mono's
    ''' Reset leaves the settings not yet read as they were saved.
    ''' </summary>
    Public Sub ResetSettings()
        For Each p As Configuration.SettingsProperty In Settings.Properties
            Settings(p.Name) = New Configuration.SettingsPropertyValue(p).PropertyValue
        Next
        Settings.Save()
    End Sub

    ''' <summary>
    ''' Answers the next showing of a modal dialog as a user would, after an optional look or
    ''' click inside it, and returns the text it showed.
    ''' </summary>
    Public Function Answer(ByVal dialog As Form, ByVal reply As DialogResult, ByVal act As Action, Optional ByVal inside As Action = Nothing) As String
        Dim shown As String = Nothing
        Dim failed As Exception = Nothing
        Dim h As EventHandler = Sub(s, e)
                                    If shown IsNot Nothing OrElse Not dialog.Visible Then Return
                                    shown = If(dialog.Controls.Find("Label1", True).FirstOrDefault()?.Text, dialog.Text)
                                    Try
                                        If inside IsNot Nothing Then inside()
                                    Catch ex As Exception
                                        failed = ex
                                    End Try
                                    If dialog.Visible Then dialog.DialogResult = reply
                                End Sub
        AddHandler Application.Idle, h
        Try
            act()
        Finally
            RemoveHandler Application.Idle, h
        End Try
        If failed IsNot Nothing Then Throw New Exception(failed.Message, failed)
        Return shown
    End Function

    ''' <summary>
    ''' Opens the inventory settings dialog from the main window and works inside it.
    ''' </summary>
    Public Sub InSettings(ByVal f As PelleNo.Form1, ByVal inside As Action)
        Answer(Forms.SettingsDialog, DialogResult.OK, Sub() f.SettingsButton.PerformClick(), inside)
    End Sub

    ''' <summary>
    ''' Picks a file, folder, colour or font in the dialog that act shows, or cancels it
    ''' for "", through the controls of Mono's dialog window.
    ''' </summary>
    Public Sub Choose(ByVal dialog As CommonDialog, ByVal pick As Object, ByVal act As Action)
        Dim t As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim all As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
                               Dim field As Func(Of String, Object) = Function(n) If(GetType(FileDialog).GetField(n, all), dialog.GetType().GetField(n, all)).GetValue(dialog)
                               Dim press As Button = CType(field(If(Equals(pick, ""), "cancelButton", If(TypeOf dialog Is FileDialog, "openSaveButton", "okButton"))), Button)
                               If Not press.Visible Then Return
                               t.Stop()
                               If TypeOf pick Is Color Or TypeOf pick Is Font Then
                                   CallByName(dialog, If(TypeOf pick Is Color, "Color", "Font"), CallType.Set, pick)
                               ElseIf TypeOf dialog Is FolderBrowserDialog Then
                                   CType(dialog, FolderBrowserDialog).SelectedPath = pick
                               ElseIf Not Equals(pick, "") Then
                                   CType(field("fileNameComboBox"), ComboBox).Text = pick
                               End If
                               press.PerformClick()
                           End Sub
        t.Start()
        act()
        t.Dispose()
    End Sub

    ''' <summary>
    ''' Raises a control's event the way a click or a move by the user raises it.
    ''' </summary>
    Public Sub Raise(ByVal target As Object, ByVal onEvent As String, ByVal args As EventArgs)
        target.GetType().GetMethod(onEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, New Object() {args})
    End Sub

    ''' <summary>
    ''' The program as a new user starts it, on logs and with these characters checked for the
    ''' auto-load.
    ''' </summary>
    Public Function Main(ByVal logs As String, ByVal ParamArray chars() As String) As PelleNo.Form1
        ResetSettings()
        Settings.LogPath = logs
        Settings.WarnedOnce = True
        Settings.AutoLoadList = Join(chars, "|")
        Dim f As PelleNo.Form1 = Restart()
        f.TabControl1.SelectedTab = f.TabPage1
        Return f
    End Function

    ''' <summary>
    ''' Closes the program's windows and starts it again on the saved settings, as its next start
    ''' does.
    ''' </summary>
    Public Function Restart() As PelleNo.Form1
        Forms.Form1.Clear_TreeView()
        PelleNo.SettingsDialog.WarnMe = False
        For Each p As PropertyInfo In GetType(PelleNo.My.MyProject.MyForms).GetProperties()
            p.SetValue(Forms, Nothing)
        Next
        Forms.Form1.Show()
        Return Forms.Form1
    End Function

    ''' <summary>
    ''' A logs folder as the game writes it: one folder a server, lines ending in CR LF.
    ''' </summary>
    Public Function MakeLogs(ByVal ParamArray files() As String) As String
        Dim root As String = Path.Combine(Path.GetTempPath(), "PelleNoTests", Guid.NewGuid().ToString("N"), "logs")
        Directory.CreateDirectory(root)
        For i As Integer = 0 To UBound(files) Step 2
            Dim f As String = Path.Combine(root, files(i))
            Directory.CreateDirectory(Path.GetDirectoryName(f))
            File.WriteAllText(f, files(i + 1).Replace(vbLf, vbCrLf))
        Next
        Return root
    End Function
End Module

''' <summary>
''' Log lines in the game's own format.
''' </summary>
Friend Module Lines
    Public Const Day1 As String = "(1388925296)[Sun Jan 05 12:34:56 2014] "
    Public Const Day2 As String = "(1389000000)[Mon Jan 06 09:20:00 2014] "

    Public Function Header(ByVal stamp As String, ByVal name As String) As String
        Return stamp & "Logging to 'C:\EQ2\logs\Antonia\EQ2INV_" & name & ".txt' is now *ON*." & vbLf
    End Function

    Public Function Found(ByVal stamp As String, ByVal item As String, ByVal place As String) As String
        Return stamp & "Found \aITEM 123 456:" & item & "\/a in " & place & "." & vbLf
    End Function
End Module
