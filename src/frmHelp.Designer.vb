<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtHelp = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtHelp
        '
        Me.txtHelp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHelp.Location = New System.Drawing.Point(12, 12)
        Me.txtHelp.Multiline = True
        Me.txtHelp.Name = "txtHelp"
        Me.txtHelp.ReadOnly = True
        Me.txtHelp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtHelp.Size = New System.Drawing.Size(400, 250)
        Me.txtHelp.TabIndex = 1
        Me.txtHelp.Text = "Choose the hour, minute and second of the alarm in the three lists. The status bar shows the chosen time after ""Alarm Time:""." & vbCrLf & vbCrLf & _
            "Type a message to show when the alarm goes off, or leave it empty for ""Time's up.""." & vbCrLf & vbCrLf & _
            "Start (the button, File > Start or the tray menu) starts the alarm; Stop stops it. At the chosen time a sound plays, the window comes back and the message pops up; the alarm then stops itself." & vbCrLf & vbCrLf & _
            "Options:" & vbCrLf & _
            "- Always show System Tray icon: the icon stays in the system tray." & vbCrLf & _
            "- Disable alarm popup: the alarm only plays its sound, and the message box is disabled." & vbCrLf & _
            "- 24-hour clock: times show as 00 to 23 instead of AM and PM." & vbCrLf & _
            "- Day/Month/Year format: the date shows as day/month/year instead of month/day/year." & vbCrLf & _
            "- Hide date / Hide time in statusbar: takes the date or the time off the status bar." & vbCrLf & _
            "The options are kept for the next start." & vbCrLf & vbCrLf & _
            "Closing the window hides it to the system tray and the alarm keeps running. Double-click the tray icon, or choose Show Window in its menu, to bring it back." & vbCrLf & vbCrLf & _
            "Exit (the button, File > Exit or the tray menu) ends the program."
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK.Location = New System.Drawing.Point(325, 270)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(87, 23)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        '
        'frmHelp
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 305)
        Me.Controls.Add(Me.txtHelp)
        Me.Controls.Add(Me.cmdOK)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmHelp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtHelp As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button

End Class
