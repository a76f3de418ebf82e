Imports System.IO
Imports System.Net.Sockets

Partial Public Class Form1

    Dim PortNum As Integer = 1024
    Dim LoopNum As Integer = 1
    Dim Connected As Boolean = False
    Dim FileOpen As Boolean = False
    Dim TrapComError As Boolean = True
    Dim Client As TcpClient

    Dim IntervalNum As Single
    Dim IntervalUnit As Single

    Dim Reply As String = ""
    Dim ReplyString As String = ""
    Dim Header As String = ""


    Dim StreamToWrite As StreamWriter

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ButtonDisable() 'disable all buttons
        ' Index 0 is seconds in CalcInterval.
        cmbIntUnits.SelectedIndex = 0 'default to seconds
        chkWriteToFile.Enabled = False 'disable check until file ready
    End Sub

    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click

        Try
            Client = New TcpClient("localhost", PortNum) 'connect to localhost via the port
            ButtonEnable() 'enable all buttons
            ' Clearing the error flag lets calculation cycles run again.
            TrapComError = False 'no longer in error state
        Catch
            MsgBox("BeamView TCP/IP connection is not available. Please check remote settings in BeamView.", MsgBoxStyle.Exclamation, Me.Text) 'warning message
        End Try

    End Sub

    Private Sub btnDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisconnect.Click
        If Timer1.Enabled Then 'stop a running calculation loop
            StopCalcLoop()
        End If
        Client.Close() 'disconnect
        ButtonDisable() 'disable all except connect button
    End Sub


    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click

        If Not txtSend.Text = "" Then 'check to make sure there is something to send
            SendData(txtSend.Text) 'send data to host server
            ReadData() 'read return data
            txtReceive.AppendText(Reply & vbCrLf) 'print data to screen

        End If

    End Sub

    Private Sub SendData(ByVal data As String)

        ' Write exceptions are swallowed here; only ReadData reports a lost connection.
        Try
            '	Create a new StreamWriter object
            Dim SW As New StreamWriter(Client.GetStream())
            '	Write a line of text
            SW.WriteLine(data)
            '	Write a copy of the text to the network stream with no buffering
            SW.Flush()
        Catch

        End Try
    End Sub

    Private Sub ReadData()


        Try
            Dim SR As New StreamReader(Client.GetStream)
            Reply = SR.ReadLine()

        Catch
            ' A failed read closes the connection, stops the calculation loop and disables the
            ' buttons.
            Reply = "" 'a failed read has no reply
            ErrorTrap()

        End Try


    End Sub

    Private Sub ErrorTrap()
        TrapComError = True 'flag error
        StopCalcLoop()   'stop any loops
        Client.Close() 'close connection
        ButtonDisable()   'disable all buttons
        MsgBox("Remote connection with BeamView was lost. Check to make sure BeamView is still operating and is in remote mode.", MsgBoxStyle.Exclamation, Text)
    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearRec.Click
        txtReceive.Clear() 'clears main receive box
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        StopCalcLoop() 'stop any loops and close the log file
        If Connected Then 'may need to close if still connected
            Client.Close()
        End If
    End Sub

    Private Sub btnCapture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRun.Click
        SendData("cmode;r;")
        ReadData()
        txtReceive.AppendText(Reply & vbCrLf) 'print data to screen

    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click

        SendData("cmode;s;")
        ReadData()
        txtReceive.AppendText(Reply & vbCrLf) 'print data to screen
    End Sub

    Private Sub ButtonDisable()
        ' FormClosing reads this flag to decide whether the client must be closed.
        Connected = False
        btnConnect.Enabled = True
        btnSend.Enabled = False
        btnDisconnect.Enabled = False
        btnRun.Enabled = False
        btnStop.Enabled = False
        btnStartCalc.Enabled = False
        btnStopCalc.Enabled = False
    End Sub

    Private Sub ButtonEnable()
        Connected = True
        btnConnect.Enabled = False
        btnSend.Enabled = True
        btnDisconnect.Enabled = True
        btnRun.Enabled = True
        btnStop.Enabled = True
        btnStartCalc.Enabled = True
        btnStopCalc.Enabled = True
    End Sub

    'sends each calc command and collects the replies
    Private Sub SendRecCalcs()

        ReplyString = ""
        ' Replies are joined with tabs in the same order and under the same empty-box checks as
        ' BuildHeader, so each value lines up under its header column in the log file.
        If Not txtCalc1.Text = "" Then 'check to make sure there is something to send
            SendData(txtCalc1.Text) 'send data to host server
            ReadData() 'read return data
            ReplyString = Reply
        End If
        If Not txtCalc2.Text = "" And Not TrapComError Then 'check to make sure there is something to send
            SendData(txtCalc2.Text) 'send data to host server
            ReadData() 'read return data
            ReplyString += (vbTab & Reply)
        End If
        If Not txtCalc3.Text = "" And Not TrapComError Then 'check to make sure there is something to send
            SendData(txtCalc3.Text) 'send data to host server
            ReadData() 'read return data
            ReplyString += (vbTab & Reply)
        End If
        If Not txtCalc4.Text = "" And Not TrapComError Then 'check to make sure there is something to send
            SendData(txtCalc4.Text) 'send data to host server
            ReadData() 'read return data
            ReplyString += (vbTab & Reply)
        End If
        If Not txtCalc5.Text = "" And Not TrapComError Then 'check to make sure there is something to send
            SendData(txtCalc5.Text) 'send data to host server
            ReadData() 'read return data
            ReplyString += (vbTab & Reply)

        End If

        If TrapComError Then 'a lost connection ends the cycle without a row
            Exit Sub
        End If

        If chkTimeStamp.Checked Then
            ' The date and time go first, as their own tab-separated column, to match the
            ' "Timestamp" column that BuildHeader adds.
            ReplyString = DateString & " " & TimeString & vbTab & ReplyString
        End If

        txtCalcRec.AppendText(ReplyString & vbCrLf) 'print data to screen

        If chkWriteToFile.Checked Then
            WriteToFile(ReplyString)
        End If
    End Sub

    Private Sub BuildHeader()
        Header = ""
        If Not txtCalc1.Text = "" Then 'check to make sure there is something to send
            Header = txtCalc1.Text
        End If
        If Not txtCalc2.Text = "" Then 'check to make sure there is something to send
            Header += (vbTab & txtCalc2.Text)
        End If
        If Not txtCalc3.Text = "" Then 'check to make sure there is something to send
            Header += (vbTab & txtCalc3.Text)
        End If
        If Not txtCalc4.Text = "" Then 'check to make sure there is something to send
            Header += (vbTab & txtCalc4.Text)
        End If
        If Not txtCalc5.Text = "" Then 'check to make sure there is something to send
            Header += (vbTab & txtCalc5.Text)
        End If

        If chkTimeStamp.Checked Then
            Header = "Timestamp" & vbTab & Header
        End If


    End Sub


    Private Sub btnStartCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartCalc.Click
        LoopNum = 1 'reset loop count
        lblLoopValue.Text = LoopNum 'display in label
        btnCreateFile.Enabled = False 'disable creating new file
        ' The write checkbox stays disabled while the loop runs, so the file state checked in
        ' StopCalcLoop cannot change mid-run.
        chkWriteToFile.Enabled = False 'disable check until file ready
        txtFolder.Enabled = False

        ' The header is written only when this run opens the file. OpenFile appends, so reusing
        ' the same path adds a new header block after the earlier data.
        If chkWriteToFile.Checked And Not FileOpen Then
            OpenFile() 'if writing is selected but no file created, create file
            'when file is first open, create and write header

            BuildHeader()
            WriteToFile(Header)
        End If

        SendRecCalcs()
        If TrapComError Then 'ErrorTrap has stopped the loop
            Exit Sub
        End If


        ' Both 0 (run indefinitely) and any count above 1 start the timer; only exactly 1 finishes
        ' here after the single pass.
        If Not numCycles.Value = 1 Then 'if more than one iteration, start timer for extra cycles
            Timer1.Interval = CalcInterval() 'calculate and set the interval time
            Timer1.Enabled = True 'starts the loop for sending / receive calculation commands
        Else 'when loop is over close file if necessary

            If chkWriteToFile.Checked And FileOpen Then
                CloseFile()
            End If
            btnCreateFile.Enabled = True 'enable creating new file
            chkWriteToFile.Enabled = True 'enable check until file ready
            txtFolder.Enabled = True
        End If
    End Sub


    Private Sub btnStopCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopCalc.Click
        StopCalcLoop() 'stops calculation loop
    End Sub

    Private Sub StopCalcLoop()
        Timer1.Enabled = False
        'when loop is over close file if necessary
        If chkWriteToFile.Checked And FileOpen Then
            CloseFile()
        End If
        btnCreateFile.Enabled = True 'enable creating new file
        chkWriteToFile.Enabled = True 'enable check until file ready
        txtFolder.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' ErrorTrap sets this flag, so any tick that fires after a lost connection does nothing.
        ' Connecting again clears it.
        If TrapComError = True Then 'skip the cycle on error state
            Exit Sub
        End If
        LoopNum += 1 'increment counter
        SendRecCalcs()
        If TrapComError Then 'ErrorTrap has stopped the loop
            Exit Sub
        End If
        lblLoopValue.Text = LoopNum 'display in label
        Timer1.Interval = CalcInterval()

        ' A cycle count of 0 means run until Stop is pressed or the connection fails.
        If numCycles.Value = 0 Then 'if set to 0
            Timer1.Enabled = True 'reset timer
        Else
            ' The Start click already ran cycle 1 with LoopNum = 1, so each tick runs one more.
            ' With 3 cycles, ticks run cycles 2 and 3, and the loop stops once LoopNum reaches 3.
            If LoopNum < numCycles.Value Then
                Timer1.Enabled = True 'reset timer
            Else
                StopCalcLoop() 'if equal to number of cycles, close calculation loop
            End If
        End If

    End Sub


    Private Function CalcInterval()
        'gets interval number and units
        IntervalNum = numInterval.Value
        Select Case cmbIntUnits.SelectedIndex
            Case 0
                IntervalUnit = 1
            Case 1
                IntervalUnit = 60
            Case 2
                IntervalUnit = 3600
        End Select


        ' Index 0, 1 and 2 match the combo items sec, min and hr, so the unit is a seconds
        ' multiplier. Example: 2.5 with min gives 2.5 * 60 * 1000 = 150000 ms. The value is
        ' recalculated on every tick, so a changed interval applies from the next cycle.
        CalcInterval = IntervalNum * IntervalUnit * 1000 'returns the interval number as miliseconds

    End Function

    'Below is code for the file save options.

    Private Sub OpenFile()
        If Not txtFolder.Text = "" Then
            ' The second argument True appends to an existing file rather than overwriting it.
            StreamToWrite = My.Computer.FileSystem.OpenTextFileWriter(txtFolder.Text, True) 'Open the text file for writing and allow appending to the end
            FileOpen = True
            radFileOpen.Checked = True 'flag that the file has been opened. This also triggers a label to change to 'file open'
        End If
    End Sub


    Private Sub WriteToFile(ByVal write As String)   'this is the sub that writes information to the open file

        ' Any write exception is ignored, so logging failures do not stop the calculation loop.
        Try  'Try/Catch looks for errors and responds to them
            StreamToWrite.WriteLine(write) 'Write a line of text 

        Catch ex As Exception
        End Try

    End Sub

    Private Sub CloseFile()  'stop reading and close the open file
        StreamToWrite.Close() ' close the file

        FileOpen = False
        radFileOpen.Checked = False
    End Sub
    Private Sub btnCreateFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateFile.Click
        SaveFileDialog1.Filter = "txt files (*.txt)|*.txt" 'filters save window to only .txt
        'lets user choose to save
        If (SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            ' If the dialog is cancelled, the previous path is kept, and the checks below still
            ' re-enable writing to it.
            txtFolder.Text = SaveFileDialog1.FileName ' because save has occurred, the folder textbox is updated with the filename
        End If

        If Not txtFolder.Text = "" Then 'when a filename is chosen, enable the write checkbox
            chkWriteToFile.Enabled = True
            chkWriteToFile.Checked = True
        End If
    End Sub

    Private Sub btnClearCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearCalc.Click
        txtCalcRec.Clear()

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        HelpInfo.Show()
    End Sub
End Class
