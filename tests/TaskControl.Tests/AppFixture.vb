''' <summary>
''' Runs every test on one UI thread, the way the program runs its forms, with the settings and log
''' folder in a temporary folder of their own, and answers the modal boxes the program shows.
''' </summary>
<CollectionDefinition("App")>
Public Class AppCollection
    Implements ICollectionFixture(Of AppFixture)
End Class

Public Class AppFixture
    Implements IDisposable

    Public Shared Root As String
    Public Shared LogDir As String
    Private Shared host As Control

    Public Sub New()
        Root = Path.Combine(Path.GetTempPath(), "TaskControl.Tests." & Guid.NewGuid().ToString("N"))
        LogDir = Path.Combine(Root, "logs")
        Directory.CreateDirectory(LogDir)
        ' The settings file lives under XDG_DATA_HOME, so the user's own settings are not touched.
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Root)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Root)
        Dim ready As New Threading.ManualResetEvent(False)
        Dim ui As New Threading.Thread(Sub()
                                           host = New Control()
                                           Dim handle = host.Handle
                                           ready.Set()
                                           Application.Run()
                                       End Sub)
        ui.SetApartmentState(Threading.ApartmentState.STA)
        ui.IsBackground = True
        ui.Start()
        ready.WaitOne()
        ' No test reaches the maker's site: without a stand-in, calls go to a closed local port.
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & FreePort())
        Run(Sub()
                ' As the splash screen does on a first run, which reads runOnce before the reset.
                If Settings.runOnce = 0 Then Settings.Reset()
                Settings.runOnce = 1
                Settings.prefLogDir = LogDir
                Settings.Save()
                ' Commom reads the log folder once, on first use.
                verifyDayFile()
            End Sub)
    End Sub

    Public Shared Sub Run(ByVal action As Action)
        Dim failure As Exception = Nothing
        host.Invoke(Sub()
                        Try
                            action()
                        Catch ex As Exception
                            failure = ex
                        End Try
                    End Sub)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Runs the action and closes each modal window it opens with the given result; returns their captions.</summary>
    Public Shared Function Answer(ByVal result As DialogResult, ByVal action As Action) As List(Of String)
        Dim captions As New List(Of String)
        Run(Sub()
                Dim closer As New Timer()
                closer.Interval = 100
                AddHandler closer.Tick, Sub()
                                            For Each f As Form In Application.OpenForms
                                                If f.Modal AndAlso f.Visible Then
                                                    captions.Add(f.Text)
                                                    f.DialogResult = result
                                                    Exit For
                                                End If
                                            Next
                                        End Sub
                closer.Start()
                Try
                    action()
                Finally
                    closer.Stop()
                    closer.Dispose()
                End Try
            End Sub)
        Return captions
    End Function

    ''' <summary>Lets the UI thread handle its messages and timers for a while.</summary>
    Public Shared Sub Wait(ByVal milliseconds As Integer)
        Dim until As Date = Now.AddMilliseconds(milliseconds)
        Do While Now < until
            Run(Sub() Application.DoEvents())
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Begins an assignment from the name screen, as its Begin button does.</summary>
    Public Shared Sub Begin(ByVal name As String, Optional ByVal simple As Boolean = False)
        Run(Sub()
                Settings.prefAutoSimple = simple
                MyProject.Forms.ProjectName.Show()
                MyProject.Forms.ProjectName.txtProjectName.Text = name
                MyProject.Forms.ProjectName.btnStart.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Closes the task screen without finishing; returns the captions of the boxes shown.</summary>
    Public Shared Function Abandon() As List(Of String)
        Dim captions = Answer(DialogResult.OK, Sub() MyProject.Forms.TaskScreen.Close())
        Run(Sub() MyProject.Forms.SimpleModeScreen.Hide())
        Return captions
    End Function

    ''' <summary>Queues a key press for a window, as the X server's key event would arrive under Mono.</summary>
    Public Shared Sub PressKey(ByVal window As Control, ByVal key As Keys)
        Dim xplat As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.XplatUI")
        Dim msgType As Type = GetType(Form).Assembly.GetType("System.Windows.Forms.Msg")
        xplat.GetMethod("PostMessage", Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic, Nothing, {GetType(IntPtr), msgType, GetType(IntPtr), GetType(IntPtr)}, Nothing).Invoke(Nothing, {window.Handle, [Enum].ToObject(msgType, &H100), New IntPtr(key), IntPtr.Zero})
        Application.DoEvents()
    End Sub

    Public Shared Function FreePort() As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
    End Function

    Public Shared Function ReadLog(ByVal pattern As String) As String
        Return File.ReadAllText(Directory.GetFiles(LogDir, pattern).Single())
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Root, True)
    End Sub
End Class
