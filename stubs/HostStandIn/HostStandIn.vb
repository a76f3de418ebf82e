' Stand-in for the beam-profiler host program that the data logger talks to. The real host is a
' whole program with a camera behind it; this plain stand-in only lets the logger's jobs run.
' It listens on the loopback address, port 1024, serves one client at a time and answers each
' command line with exactly one reply line, made from the command, the capture state and the number of replies so far.
' It runs until its process is ended, which is how a lost connection is produced by hand.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets

Module HostStandIn

    Dim Capturing As Boolean = False
    Dim Answered As Integer = 0

    Sub Main()
        Dim Listener As New TcpListener(IPAddress.Loopback, 1024)
        Listener.Start()
        Do
            Using Client As TcpClient = Listener.AcceptTcpClient()
                Serve(Client.GetStream())
            End Using
        Loop
    End Sub

    Private Sub Serve(ByVal Stream As NetworkStream)
        Dim SR As New StreamReader(Stream)
        Dim SW As New StreamWriter(Stream) With {.AutoFlush = True}
        Try
            Dim Command As String = SR.ReadLine()
            Do Until Command Is Nothing
                SW.WriteLine(Answer(Command))
                Command = SR.ReadLine()
            Loop
        Catch ex As IOException 'the client went away; wait for the next
        End Try
    End Sub

    Private Function Answer(ByVal Command As String) As String
        If Command = "cmode;r;" Then
            Capturing = True
        ElseIf Command = "cmode;s;" Then
            Capturing = False
        End If
        Answered += 1
        Return Command & " " & If(Capturing, "running", "stopped") & " " & Answered
    End Function
End Module
