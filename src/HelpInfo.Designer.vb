<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HelpInfo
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
        Me.txtHelp = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtHelp
        '
        Me.txtHelp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHelp.Multiline = True
        Me.txtHelp.Name = "txtHelp"
        Me.txtHelp.ReadOnly = True
        Me.txtHelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHelp.TabIndex = 0
        Me.txtHelp.TabStop = False
        Me.txtHelp.Text = "Connect: connects to the beam-profiler host program on this machine (TCP/IP port 1024). " & _
            "The host must be running and in remote mode. Disconnect closes the connection." & vbCrLf & vbCrLf & _
            "Capture Images: Run starts capture (cmode;r;), Stop stops it (cmode;s;)." & vbCrLf & vbCrLf & _
            "Send / Receive: type a command and press Send; the reply is shown under Receive. Clear empties Receive." & vbCrLf & vbCrLf & _
            "Calculation Query: enter up to 5 calculations to run each cycle. Set the Number of Cycles to Run " & _
            "(set cycles to 0 to run indefinitely, until Stop is pressed) and the Time Interval Between Cycles in sec, min or hr. " & _
            "Start runs the cycles and shows one tab-separated row of replies a cycle; Add Time Stamp puts the date and time first. " & _
            "Stop ends the cycles; Clear empties the results." & vbCrLf & vbCrLf & _
            "Create File chooses a .txt file and checks Write to File. Each Start then writes a header row of the calculations, " & _
            "then one tab-separated row a cycle, appended to the end of the file. Writing to File shows while the file is open."
        '
        'HelpInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 300)
        Me.Controls.Add(Me.txtHelp)
        Me.Name = "HelpInfo"
        Me.Text = "Data Logger Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtHelp As System.Windows.Forms.TextBox

End Class
