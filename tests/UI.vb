Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' The program runs on one UI thread, where its default form instances live; every test step runs
''' on one such thread too, and a step that hangs on a prompt fails instead of waiting.
''' </summary>
Friend Module UI
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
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
                         body()
                         Application.DoEvents()
                     Catch ex As Exception
                         err = ex
                     End Try
                     done.Set()
                 End Sub)
        If Not done.Wait(60000) Then Throw New TimeoutException("The step waited for a user.")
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
    ''' Answers the next showing of a modal dialog as a user would, and returns the text it showed.
    ''' </summary>
    Public Function Answer(ByVal dialog As Form, ByVal reply As DialogResult, ByVal act As Action) As String
        Dim shown As String = Nothing
        Dim h As EventHandler = Sub(s, e)
                                    shown = If(dialog.Controls.Find("Label1", True).FirstOrDefault()?.Text, dialog.Text)
                                    dialog.DialogResult = reply
                                End Sub
        AddHandler dialog.Shown, h
        Try
            act()
        Finally
            RemoveHandler dialog.Shown, h
        End Try
        Return shown
    End Function

    ''' <summary>
    ''' A logs folder as the game writes it: one folder a server, lines ending in CR LF.
    ''' </summary>
    Public Function MakeLogs(ByVal ParamArray files() As String) As String
        Dim root As String = Path.Combine(Path.GetTempPath(), "PelleNoTests", Guid.NewGuid().ToString("N"), "logs")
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
