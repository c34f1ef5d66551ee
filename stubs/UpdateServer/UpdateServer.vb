' Stand-in for the maker's update and usage server (update.php and exec.php on the maker's site),
' which can't be reached here. It serves both on 127.0.0.1 at the port it is given; the program
' reaches it through the http_proxy environment variable, with no change to its own code.
'   update.php answers the newest version the stand-in was started with.
'   exec.php prints each report's fields (and appends them to the file it was given) and answers "True".
' Usage: mono UpdateServer.exe PORT NEWEST-VERSION [REPORT-FILE]

Public Module Program
    Public Sub Main(ByVal args As String())
        Dim server As New StandInServer(CInt(args(0)), args(1), If(args.Length > 2, args(2), Nothing))
        Console.WriteLine("update.php and exec.php on 127.0.0.1:" & args(0) & ", newest version " & args(1))
        server.Serve()
    End Sub
End Module

Public Class StandInServer
    Private ReadOnly listener As TcpListener
    Private ReadOnly newestVersion As String
    Private ReadOnly reportFile As String

    Public Sub New(ByVal port As Integer, ByVal newestVersion As String, ByVal reportFile As String)
        Me.listener = New TcpListener(IPAddress.Loopback, port)
        Me.newestVersion = newestVersion
        Me.reportFile = reportFile
        listener.Start()
    End Sub

    ''' <summary>Answers requests on a background thread until Stop.</summary>
    Public Sub Start()
        Dim worker As New Threading.Thread(AddressOf Serve)
        worker.IsBackground = True
        worker.Start()
    End Sub

    Public Sub [Stop]()
        listener.Stop()
    End Sub

    ''' <summary>Answers one request a connection until the listener is stopped.</summary>
    Public Sub Serve()
        Do
            Dim client As TcpClient
            Try
                client = listener.AcceptTcpClient()
            Catch ex As SocketException
                Return
            Catch ex As ObjectDisposedException
                Return
            End Try
            Using client
                Dim stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Text.Encoding.ASCII)
                Dim requestLine As String = reader.ReadLine()
                Do While Not String.IsNullOrEmpty(reader.ReadLine())
                Loop
                If requestLine Is Nothing Then Continue Do
                ' A proxy request names the whole address; a direct one only the path.
                Dim target As New Uri(New Uri("http://127.0.0.1/"), requestLine.Split(" "c)(1))
                Dim status As String = "200 OK"
                Dim body As String = ""
                Select Case target.AbsolutePath
                    Case "/update.php"
                        body = newestVersion
                    Case "/exec.php"
                        Record(target.Query)
                        body = "True"
                    Case Else
                        status = "404 Not Found"
                End Select
                Dim answer As Byte() = Text.Encoding.UTF8.GetBytes("HTTP/1.1 " & status & vbCrLf & "Content-Type: text/plain" & vbCrLf _
                    & "Content-Length: " & Text.Encoding.UTF8.GetByteCount(body) & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & body)
                stream.Write(answer, 0, answer.Length)
            End Using
        Loop
    End Sub

    Private Sub Record(ByVal query As String)
        Dim fields As New List(Of String)
        For Each pair As String In query.TrimStart("?"c).Split("&"c)
            fields.Add(Uri.UnescapeDataString(pair.Replace("+", " ")))
        Next
        Dim line As String = "exec.php: " & String.Join(" | ", fields)
        Console.WriteLine(line)
        If reportFile IsNot Nothing Then File.AppendAllText(reportFile, line & Environment.NewLine)
    End Sub
End Class
