Imports System.IO
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports TCPIP_simple
Imports Xunit

'One host stand-in serves one client at a time, so the tests run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'Each test opens Form1 as the program does (its My.Forms default instance) and clicks its buttons,
'with the host stand-in from stubs/ as the peer on port 1024.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Taken from the My.Forms default instance, which VB recreates once the previous one is closed
    ''' and disposed. Because of that, each test gets a fresh Form1 after Dispose closed the last
    ''' one.
    ''' </summary>
    Private ReadOnly Form As Form1

    Shared Sub New()
        Dim Host As New Thread(Sub()
                                   Try
                                       Global.HostStandIn.HostStandIn.Main()
                                   Catch ex As SocketException 'a stand-in already runs on the port
                                   End Try
                               End Sub) With {.IsBackground = True}
        Host.Start()
        ' Polls up to 100 times, 50 ms apart, which is about five seconds in all. It stops at the
        ' first connection that succeeds.
        For Attempt = 1 To 100 'wait until the port takes connections
            Try
                Using Probe As New TcpClient("localhost", 1024)
                End Using
                Exit For
            Catch ex As SocketException
                Thread.Sleep(50)
            End Try
        Next
    End Sub

    ''' <summary>
    ''' xUnit builds a new instance for every test, so this runs before each one. DoEvents lets the
    ''' newly shown form handle its pending messages.
    ''' </summary>
    Public Sub New()
        Form = TCPIP_simple.My.MyProject.Forms.Form1
        Form.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Closing the form ends any running loop and open log file that the test left behind, and
    ''' disposes the default instance.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
    End Sub

    ''' <summary>
    ''' Keeps the message loop running on the test thread so the form's timers and handlers fire
    ''' while the test waits. It returns without failing when the deadline passes, leaving the
    ''' following asserts to catch a timeout. With Done always False it simply pumps for Seconds.
    ''' </summary>
    Private Shared Sub PumpUntil(ByVal Done As Func(Of Boolean), Optional ByVal Seconds As Integer = 10)
        Dim Deadline = DateTime.Now.AddSeconds(Seconds)
        Do Until Done() OrElse DateTime.Now > Deadline
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    Private Shared Function Lines(ByVal Box As TextBox) As String()
        ' Empty entries are dropped, so a trailing CRLF adds no blank row: "a" & vbCrLf & "b" &
        ' vbCrLf gives {"a", "b"}.
        Return Box.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    Private Function CalcRows() As String()
        Return Lines(Form.txtCalcRec)
    End Function

    <Fact>
    Public Sub MainFormOpensWithLogoAndIcon()
        Assert.True(Form.Visible)
        Assert.NotNull(Form.PictureBox1.Image)
        Assert.Equal(16, Form.Icon.Width)
    End Sub

    <Fact>
    Public Sub HelpOpensHelpInfoWithItsText()
        Form.btnHelp.PerformClick()
        ' Single fails if no HelpInfo window, or more than one, is open.
        Dim Help = Application.OpenForms.OfType(Of HelpInfo)().Single()
        Assert.True(Help.Visible)
        Assert.Contains("Write to File", Help.txtHelp.Text)
        Help.Close()
    End Sub

    <Fact>
    Public Sub ConnectEnablesButtonsAndDisconnectClosesTheConnection()
        Form.btnConnect.PerformClick()
        Assert.True(Form.btnSend.Enabled AndAlso Form.btnRun.Enabled AndAlso Form.btnStartCalc.Enabled)
        Assert.False(Form.btnConnect.Enabled)
        Form.btnDisconnect.PerformClick()
        Assert.False(Form.btnSend.Enabled OrElse Form.btnRun.Enabled OrElse Form.btnStartCalc.Enabled)
        'the stand-in answers a new client only once the old connection is closed
        Form.btnConnect.PerformClick()
        ' A send after reconnecting only gets a reply if the old client was really closed.
        Form.txtSend.Text = "after;reconnect;"
        Form.btnSend.PerformClick()
        Assert.StartsWith("after;reconnect;", Form.txtReceive.Text)
    End Sub

    <Fact>
    Public Sub SendShowsTheReplyAndClearEmptiesReceive()
        Form.btnConnect.PerformClick()
        Form.txtSend.Text = "query;one;"
        Form.btnSend.PerformClick()
        Assert.StartsWith("query;one; ", Form.txtReceive.Text)
        Dim Shown = Form.txtReceive.Text
        Form.txtSend.Text = ""
        Form.btnSend.PerformClick()
        ' An empty command leaves the shown reply unchanged.
        Assert.Equal(Shown, Form.txtReceive.Text)
        Form.btnClearRec.PerformClick()
        Assert.Equal("", Form.txtReceive.Text)
    End Sub

    <Fact>
    Public Sub CaptureRunAndStopSendTheirCommands()
        Form.btnConnect.PerformClick()
        Form.btnRun.PerformClick()
        Form.btnStop.PerformClick()
        Dim Replies = Lines(Form.txtReceive)
        Assert.StartsWith("cmode;r; running", Replies(0))
        Assert.StartsWith("cmode;s; stopped", Replies(1))
    End Sub

    <Fact>
    Public Sub CalcLoopRunsTheSetCyclesAndAppendsThemToTheFile()
        Dim LogFile = Path.GetTempFileName()
        ' The file is deleted so that the form starts the log itself and writes the header row
        ' first.
        File.Delete(LogFile)
        Form.btnConnect.PerformClick()
        Form.txtCalc1.Text = "calc;a;"
        Form.txtCalc3.Text = "calc;b;"
        Form.numCycles.Value = 3
        Form.numInterval.Value = Form.numInterval.Minimum
        Form.txtFolder.Text = LogFile
        Form.chkWriteToFile.Checked = True
        Form.chkTimeStamp.Checked = True
        Form.btnStartCalc.PerformClick()
        ' btnCreateFile becoming enabled marks the end of the loop.
        PumpUntil(Function() Form.btnCreateFile.Enabled)
        Assert.Equal("3", Form.lblLoopValue.Text)
        Dim Rows = CalcRows()
        ' txtCalc2 is left empty, so each row has a timestamp plus replies for only txtCalc1 and
        ' txtCalc3.
        Assert.Equal(3, Rows.Length)
        For Each Row In Rows
            Dim Cells = Row.Split(vbTab)
            Assert.Equal(3, Cells.Length)
            Assert.Matches("^\d\d-\d\d-\d{4} \d\d:\d\d:\d\d$", Cells(0))
            Assert.StartsWith("calc;a; ", Cells(1))
            Assert.StartsWith("calc;b; ", Cells(2))
        Next

        Form.chkTimeStamp.Checked = False
        Form.btnStartCalc.PerformClick()
        ' The second run adds to txtCalcRec, so the wait lasts until six rows are shown.
        PumpUntil(Function() Form.btnCreateFile.Enabled AndAlso CalcRows().Length = 6)
        Dim Logged = File.ReadAllLines(LogFile)
        File.Delete(LogFile)
        ' Eight lines: a header and three rows for each run. The second header has no Timestamp
        ' column.
        Assert.Equal(8, Logged.Length)
        Assert.Equal("Timestamp" & vbTab & "calc;a;" & vbTab & "calc;b;", Logged(0))
        Assert.Equal(Rows, Logged.Skip(1).Take(3))
        Assert.Equal("calc;a;" & vbTab & "calc;b;", Logged(4))
        Assert.Equal(CalcRows().Skip(3), Logged.Skip(5))
        ' Without a timestamp, a row has only the two reply cells.
        Assert.Equal(2, Logged(7).Split(vbTab).Length)
    End Sub

    <Fact>
    Public Sub StopEndsALoopOfZeroCyclesAndClearEmptiesTheResults()
        Form.btnConnect.PerformClick()
        Form.txtCalc1.Text = "calc;a;"
        ' With zero cycles, the loop runs until it is stopped.
        Form.numCycles.Value = 0
        Form.numInterval.Value = Form.numInterval.Minimum
        Form.btnStartCalc.PerformClick()
        PumpUntil(Function() CalcRows().Length >= 3)
        Form.btnStopCalc.PerformClick()
        Dim Count = CalcRows().Length
        PumpUntil(Function() False, 1)
        ' A second of pumping after the stop must add no rows.
        Assert.Equal(Count, CalcRows().Length)
        Assert.True(Form.btnCreateFile.Enabled)
        Form.btnClearCalc.PerformClick()
        Assert.Equal("", Form.txtCalcRec.Text)
    End Sub

    <Fact>
    Public Sub ALostConnectionDisconnectOrClosingTheWindowEndsTheLoopAndClosesTheFile()
        Dim LogFile = Path.GetTempFileName()
        File.Delete(LogFile)
        Dim Warnings = 0
        ' Each warning box carries the form's caption; this timer counts and closes every one. It
        ' still ticks while a modal box is open.
        Dim Closer As New Windows.Forms.Timer With {.Interval = 50, .Enabled = True} 'answers each warning box
        AddHandler Closer.Tick, Sub()
                                    For Each Box In Application.OpenForms.OfType(Of Form)().Where(Function(F) F IsNot Form AndAlso F.Text = Form.Text).ToList()
                                        Warnings += 1
                                        Box.Close()
                                    Next
                                End Sub
        Form.btnConnect.PerformClick()
        Form.txtCalc1.Text = "calc;a;"
        Form.txtCalc2.Text = "calc;b;"
        Form.txtCalc3.Text = "calc;c;"
        Form.numCycles.Value = 0
        Form.numInterval.Value = Form.numInterval.Minimum
        Form.txtFolder.Text = LogFile
        Form.chkWriteToFile.Checked = True
        Form.btnStartCalc.PerformClick()
        'the connection drops under the running loop
        CType(GetType(Form1).GetField("Client", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form), TcpClient).Close()
        PumpUntil(Function() Form.btnConnect.Enabled)
        Form.btnConnect.PerformClick()
        PumpUntil(Function() False, 1)
        ' One loss gives exactly one warning, and one row was logged before the drop.
        Assert.Equal(1, Warnings)
        Assert.Single(CalcRows())
        ' Two lines: the header and that single row.
        Assert.Equal(2, File.ReadAllLines(LogFile).Length)

        Form.btnStartCalc.PerformClick()
        Form.btnDisconnect.PerformClick()
        ' Disconnecting mid-loop ends the loop and closes the file after two more lines.
        Assert.Equal(4, File.ReadAllLines(LogFile).Length)

        Form.btnConnect.PerformClick()
        Form.btnStartCalc.PerformClick()
        Form.Close()
        ' Closing the window does the same, bringing the file to six lines.
        Assert.Equal(6, File.ReadAllLines(LogFile).Length)
        File.Delete(LogFile)
        Closer.Dispose()
    End Sub
End Class
