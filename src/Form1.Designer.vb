<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.txtSend = New System.Windows.Forms.TextBox()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.txtReceive = New System.Windows.Forms.TextBox()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.btnDisconnect = New System.Windows.Forms.Button()
        Me.btnClearRec = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Send = New System.Windows.Forms.Label()
        Me.btnRun = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.grpConnect = New System.Windows.Forms.GroupBox()
        Me.grpCapture = New System.Windows.Forms.GroupBox()
        Me.grpSendReceive = New System.Windows.Forms.GroupBox()
        Me.txtCalc1 = New System.Windows.Forms.TextBox()
        Me.numInterval = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbIntUnits = New System.Windows.Forms.ComboBox()
        Me.btnStartCalc = New System.Windows.Forms.Button()
        Me.numCycles = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnStopCalc = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lblLoopValue = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCalc2 = New System.Windows.Forms.TextBox()
        Me.txtCalc3 = New System.Windows.Forms.TextBox()
        Me.txtCalc4 = New System.Windows.Forms.TextBox()
        Me.txtCalc5 = New System.Windows.Forms.TextBox()
        Me.btnCreateFile = New System.Windows.Forms.Button()
        Me.txtFolder = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.chkWriteToFile = New System.Windows.Forms.CheckBox()
        Me.chkTimeStamp = New System.Windows.Forms.CheckBox()
        Me.radFileOpen = New System.Windows.Forms.RadioButton()
        Me.txtCalcRec = New System.Windows.Forms.TextBox()
        Me.btnClearCalc = New System.Windows.Forms.Button()
        Me.grpCalc = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.grpConnect.SuspendLayout()
        Me.grpCapture.SuspendLayout()
        Me.grpSendReceive.SuspendLayout()
        CType(Me.numInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numCycles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpCalc.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSend
        '
        Me.txtSend.Location = New System.Drawing.Point(8, 40)
        Me.txtSend.Name = "txtSend"
        Me.txtSend.Size = New System.Drawing.Size(260, 20)
        Me.txtSend.TabIndex = 5
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(8, 66)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(75, 23)
        Me.btnSend.TabIndex = 6
        Me.btnSend.Text = "Send"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'txtReceive
        '
        Me.txtReceive.Location = New System.Drawing.Point(8, 122)
        Me.txtReceive.Multiline = True
        Me.txtReceive.Name = "txtReceive"
        Me.txtReceive.ReadOnly = True
        Me.txtReceive.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtReceive.Size = New System.Drawing.Size(260, 91)
        Me.txtReceive.TabIndex = 0
        Me.txtReceive.TabStop = False
        '
        'btnConnect
        '
        Me.btnConnect.Location = New System.Drawing.Point(8, 19)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(75, 23)
        Me.btnConnect.TabIndex = 1
        Me.btnConnect.Text = "Connect"
        Me.btnConnect.UseVisualStyleBackColor = True
        '
        'btnDisconnect
        '
        Me.btnDisconnect.Location = New System.Drawing.Point(89, 19)
        Me.btnDisconnect.Name = "btnDisconnect"
        Me.btnDisconnect.Size = New System.Drawing.Size(75, 23)
        Me.btnDisconnect.TabIndex = 2
        Me.btnDisconnect.Text = "Disconnect"
        Me.btnDisconnect.UseVisualStyleBackColor = True
        '
        'btnClearRec
        '
        Me.btnClearRec.Location = New System.Drawing.Point(8, 219)
        Me.btnClearRec.Name = "btnClearRec"
        Me.btnClearRec.Size = New System.Drawing.Size(75, 23)
        Me.btnClearRec.TabIndex = 7
        Me.btnClearRec.Text = "Clear"
        Me.btnClearRec.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Receive"
        '
        'Send
        '
        Me.Send.AutoSize = True
        Me.Send.Location = New System.Drawing.Point(8, 24)
        Me.Send.Name = "Send"
        Me.Send.Size = New System.Drawing.Size(32, 13)
        Me.Send.TabIndex = 7
        Me.Send.Text = "Send"
        '
        'btnRun
        '
        Me.btnRun.Location = New System.Drawing.Point(8, 19)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(75, 23)
        Me.btnRun.TabIndex = 3
        Me.btnRun.Text = "Run"
        Me.btnRun.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.Location = New System.Drawing.Point(89, 19)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(75, 23)
        Me.btnStop.TabIndex = 4
        Me.btnStop.Text = "Stop"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'grpConnect
        '
        Me.grpConnect.Controls.Add(Me.btnConnect)
        Me.grpConnect.Controls.Add(Me.btnDisconnect)
        Me.grpConnect.Location = New System.Drawing.Point(13, 48)
        Me.grpConnect.Name = "grpConnect"
        Me.grpConnect.Size = New System.Drawing.Size(173, 50)
        Me.grpConnect.TabIndex = 10
        Me.grpConnect.TabStop = False
        Me.grpConnect.Text = "Connect to BeamView"
        '
        'grpCapture
        '
        Me.grpCapture.Controls.Add(Me.btnRun)
        Me.grpCapture.Controls.Add(Me.btnStop)
        Me.grpCapture.Location = New System.Drawing.Point(13, 104)
        Me.grpCapture.Name = "grpCapture"
        Me.grpCapture.Size = New System.Drawing.Size(173, 50)
        Me.grpCapture.TabIndex = 11
        Me.grpCapture.TabStop = False
        Me.grpCapture.Text = "Capture Images"
        '
        'grpSendReceive
        '
        Me.grpSendReceive.Controls.Add(Me.txtSend)
        Me.grpSendReceive.Controls.Add(Me.btnSend)
        Me.grpSendReceive.Controls.Add(Me.Send)
        Me.grpSendReceive.Controls.Add(Me.btnClearRec)
        Me.grpSendReceive.Controls.Add(Me.Label1)
        Me.grpSendReceive.Controls.Add(Me.txtReceive)
        Me.grpSendReceive.Location = New System.Drawing.Point(13, 161)
        Me.grpSendReceive.Name = "grpSendReceive"
        Me.grpSendReceive.Size = New System.Drawing.Size(277, 255)
        Me.grpSendReceive.TabIndex = 12
        Me.grpSendReceive.TabStop = False
        Me.grpSendReceive.Text = "Send / Receive"
        '
        'txtCalc1
        '
        Me.txtCalc1.Location = New System.Drawing.Point(8, 19)
        Me.txtCalc1.Name = "txtCalc1"
        Me.txtCalc1.Size = New System.Drawing.Size(100, 20)
        Me.txtCalc1.TabIndex = 8
        '
        'numInterval
        '
        Me.numInterval.DecimalPlaces = 1
        Me.numInterval.Location = New System.Drawing.Point(215, 36)
        Me.numInterval.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.numInterval.Name = "numInterval"
        Me.numInterval.Size = New System.Drawing.Size(65, 20)
        Me.numInterval.TabIndex = 16
        Me.numInterval.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(212, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(147, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Time Interval Between Cycles"
        '
        'cmbIntUnits
        '
        Me.cmbIntUnits.FormattingEnabled = True
        Me.cmbIntUnits.Items.AddRange(New Object() {"sec", "min", "hr"})
        Me.cmbIntUnits.Location = New System.Drawing.Point(286, 35)
        Me.cmbIntUnits.Name = "cmbIntUnits"
        Me.cmbIntUnits.Size = New System.Drawing.Size(52, 21)
        Me.cmbIntUnits.TabIndex = 17
        '
        'btnStartCalc
        '
        Me.btnStartCalc.Location = New System.Drawing.Point(141, 27)
        Me.btnStartCalc.Name = "btnStartCalc"
        Me.btnStartCalc.Size = New System.Drawing.Size(75, 23)
        Me.btnStartCalc.TabIndex = 13
        Me.btnStartCalc.Text = "Start"
        Me.btnStartCalc.UseVisualStyleBackColor = True
        '
        'numCycles
        '
        Me.numCycles.Location = New System.Drawing.Point(64, 36)
        Me.numCycles.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.numCycles.Name = "numCycles"
        Me.numCycles.Size = New System.Drawing.Size(70, 20)
        Me.numCycles.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(26, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(125, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Number of Cycles to Run"
        '
        'btnStopCalc
        '
        Me.btnStopCalc.Location = New System.Drawing.Point(224, 27)
        Me.btnStopCalc.Name = "btnStopCalc"
        Me.btnStopCalc.Size = New System.Drawing.Size(75, 23)
        Me.btnStopCalc.TabIndex = 14
        Me.btnStopCalc.Text = "Stop"
        Me.btnStopCalc.UseVisualStyleBackColor = True
        '
        'lblLoopValue
        '
        Me.lblLoopValue.Location = New System.Drawing.Point(4, 34)
        Me.lblLoopValue.Name = "lblLoopValue"
        Me.lblLoopValue.Size = New System.Drawing.Size(36, 20)
        Me.lblLoopValue.TabIndex = 26
        Me.lblLoopValue.Text = "0"
        Me.lblLoopValue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(26, 57)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(163, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "(Set cycles to 0 to run indefinitely)"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(46, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 13)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "of"
        '
        'txtCalc2
        '
        Me.txtCalc2.Location = New System.Drawing.Point(8, 45)
        Me.txtCalc2.Name = "txtCalc2"
        Me.txtCalc2.Size = New System.Drawing.Size(100, 20)
        Me.txtCalc2.TabIndex = 9
        '
        'txtCalc3
        '
        Me.txtCalc3.Location = New System.Drawing.Point(8, 71)
        Me.txtCalc3.Name = "txtCalc3"
        Me.txtCalc3.Size = New System.Drawing.Size(100, 20)
        Me.txtCalc3.TabIndex = 10
        '
        'txtCalc4
        '
        Me.txtCalc4.Location = New System.Drawing.Point(8, 97)
        Me.txtCalc4.Name = "txtCalc4"
        Me.txtCalc4.Size = New System.Drawing.Size(100, 20)
        Me.txtCalc4.TabIndex = 11
        '
        'txtCalc5
        '
        Me.txtCalc5.Location = New System.Drawing.Point(8, 123)
        Me.txtCalc5.Name = "txtCalc5"
        Me.txtCalc5.Size = New System.Drawing.Size(100, 20)
        Me.txtCalc5.TabIndex = 12
        '
        'btnCreateFile
        '
        Me.btnCreateFile.Location = New System.Drawing.Point(8, 179)
        Me.btnCreateFile.Name = "btnCreateFile"
        Me.btnCreateFile.Size = New System.Drawing.Size(75, 23)
        Me.btnCreateFile.TabIndex = 19
        Me.btnCreateFile.Text = "Create File"
        Me.btnCreateFile.UseVisualStyleBackColor = True
        '
        'txtFolder
        '
        Me.txtFolder.Location = New System.Drawing.Point(89, 181)
        Me.txtFolder.Name = "txtFolder"
        Me.txtFolder.Size = New System.Drawing.Size(333, 20)
        Me.txtFolder.TabIndex = 36
        Me.txtFolder.TabStop = False
        '
        'chkWriteToFile
        '
        Me.chkWriteToFile.AutoSize = True
        Me.chkWriteToFile.Location = New System.Drawing.Point(8, 207)
        Me.chkWriteToFile.Name = "chkWriteToFile"
        Me.chkWriteToFile.Size = New System.Drawing.Size(82, 17)
        Me.chkWriteToFile.TabIndex = 20
        Me.chkWriteToFile.Text = "Write to File"
        Me.chkWriteToFile.UseVisualStyleBackColor = True
        '
        'chkTimeStamp
        '
        Me.chkTimeStamp.AutoSize = True
        Me.chkTimeStamp.Location = New System.Drawing.Point(8, 149)
        Me.chkTimeStamp.Name = "chkTimeStamp"
        Me.chkTimeStamp.Size = New System.Drawing.Size(104, 17)
        Me.chkTimeStamp.TabIndex = 18
        Me.chkTimeStamp.Text = "Add Time Stamp"
        Me.chkTimeStamp.UseVisualStyleBackColor = True
        '
        'radFileOpen
        '
        Me.radFileOpen.AutoSize = True
        Me.radFileOpen.BackColor = System.Drawing.SystemColors.Control
        Me.radFileOpen.Enabled = False
        Me.radFileOpen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.radFileOpen.Location = New System.Drawing.Point(430, 182)
        Me.radFileOpen.Name = "radFileOpen"
        Me.radFileOpen.Size = New System.Drawing.Size(89, 17)
        Me.radFileOpen.TabIndex = 39
        Me.radFileOpen.Text = "Writing to File"
        Me.radFileOpen.UseVisualStyleBackColor = False
        '
        'txtCalcRec
        '
        Me.txtCalcRec.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCalcRec.Location = New System.Drawing.Point(8, 235)
        Me.txtCalcRec.Multiline = True
        Me.txtCalcRec.Name = "txtCalcRec"
        Me.txtCalcRec.ReadOnly = True
        Me.txtCalcRec.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCalcRec.Size = New System.Drawing.Size(511, 91)
        Me.txtCalcRec.TabIndex = 0
        Me.txtCalcRec.TabStop = False
        '
        'btnClearCalc
        '
        Me.btnClearCalc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClearCalc.Location = New System.Drawing.Point(8, 332)
        Me.btnClearCalc.Name = "btnClearCalc"
        Me.btnClearCalc.Size = New System.Drawing.Size(75, 23)
        Me.btnClearCalc.TabIndex = 21
        Me.btnClearCalc.Text = "Clear"
        Me.btnClearCalc.UseVisualStyleBackColor = True
        '
        'grpCalc
        '
        Me.grpCalc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpCalc.Controls.Add(Me.GroupBox1)
        Me.grpCalc.Controls.Add(Me.btnClearCalc)
        Me.grpCalc.Controls.Add(Me.txtCalcRec)
        Me.grpCalc.Controls.Add(Me.radFileOpen)
        Me.grpCalc.Controls.Add(Me.chkTimeStamp)
        Me.grpCalc.Controls.Add(Me.chkWriteToFile)
        Me.grpCalc.Controls.Add(Me.txtFolder)
        Me.grpCalc.Controls.Add(Me.btnCreateFile)
        Me.grpCalc.Controls.Add(Me.txtCalc5)
        Me.grpCalc.Controls.Add(Me.txtCalc4)
        Me.grpCalc.Controls.Add(Me.txtCalc3)
        Me.grpCalc.Controls.Add(Me.txtCalc2)
        Me.grpCalc.Controls.Add(Me.btnStopCalc)
        Me.grpCalc.Controls.Add(Me.btnStartCalc)
        Me.grpCalc.Controls.Add(Me.txtCalc1)
        Me.grpCalc.Location = New System.Drawing.Point(306, 48)
        Me.grpCalc.Name = "grpCalc"
        Me.grpCalc.Size = New System.Drawing.Size(527, 368)
        Me.grpCalc.TabIndex = 40
        Me.grpCalc.TabStop = False
        Me.grpCalc.Text = "Calculation Query (enter up to 5 calculations to run each cycle)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblLoopValue)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.numCycles)
        Me.GroupBox1.Controls.Add(Me.cmbIntUnits)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.numInterval)
        Me.GroupBox1.Location = New System.Drawing.Point(141, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(378, 81)
        Me.GroupBox1.TabIndex = 40
        Me.GroupBox1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.COHRlogo_black
        Me.PictureBox1.Location = New System.Drawing.Point(13, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(207, 41)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 41
        Me.PictureBox1.TabStop = False
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(778, 16)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(55, 23)
        Me.btnHelp.TabIndex = 22
        Me.btnHelp.Text = "Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(845, 427)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.grpCalc)
        Me.Controls.Add(Me.grpSendReceive)
        Me.Controls.Add(Me.grpCapture)
        Me.Controls.Add(Me.grpConnect)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(861, 431)
        Me.Name = "Form1"
        Me.Text = "BeamView Data Logger"
        Me.grpConnect.ResumeLayout(False)
        Me.grpCapture.ResumeLayout(False)
        Me.grpSendReceive.ResumeLayout(False)
        Me.grpSendReceive.PerformLayout()
        CType(Me.numInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numCycles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpCalc.ResumeLayout(False)
        Me.grpCalc.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtSend As System.Windows.Forms.TextBox
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents txtReceive As System.Windows.Forms.TextBox
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents btnDisconnect As System.Windows.Forms.Button
    Friend WithEvents btnClearRec As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Send As System.Windows.Forms.Label
    Friend WithEvents btnRun As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents grpConnect As System.Windows.Forms.GroupBox
    Friend WithEvents grpCapture As System.Windows.Forms.GroupBox
    Friend WithEvents grpSendReceive As System.Windows.Forms.GroupBox
    Friend WithEvents txtCalc1 As System.Windows.Forms.TextBox
    Friend WithEvents numInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbIntUnits As System.Windows.Forms.ComboBox
    Friend WithEvents btnStartCalc As System.Windows.Forms.Button
    Friend WithEvents numCycles As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnStopCalc As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblLoopValue As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtCalc2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCalc3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCalc4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCalc5 As System.Windows.Forms.TextBox
    Friend WithEvents btnCreateFile As System.Windows.Forms.Button
    Friend WithEvents txtFolder As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents chkWriteToFile As System.Windows.Forms.CheckBox
    Friend WithEvents chkTimeStamp As System.Windows.Forms.CheckBox
    Friend WithEvents radFileOpen As System.Windows.Forms.RadioButton
    Friend WithEvents txtCalcRec As System.Windows.Forms.TextBox
    Friend WithEvents btnClearCalc As System.Windows.Forms.Button
    Friend WithEvents grpCalc As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnHelp As System.Windows.Forms.Button

End Class
