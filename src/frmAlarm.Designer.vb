<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlarm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAlarm))
        Me.lblHour = New System.Windows.Forms.Label()
        Me.lblMinute = New System.Windows.Forms.Label()
        Me.lblSecond = New System.Windows.Forms.Label()
        Me.cmbHour = New System.Windows.Forms.ComboBox()
        Me.cmbSecond = New System.Windows.Forms.ComboBox()
        Me.cmbMinute = New System.Windows.Forms.ComboBox()
        Me.statStrip = New System.Windows.Forms.StatusStrip()
        Me.statDate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statSep1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statSep2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tslAlarmTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tmrStatusUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.tmrAlarm = New System.Windows.Forms.Timer(Me.components)
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.TextBox()
        Me.nfyTaskbar = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.cxtSysTray = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.StartToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.menuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.fileStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.fileStop = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.fileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuOptions = New System.Windows.Forms.ToolStripMenuItem()
        Me.optChkSysTray = New System.Windows.Forms.ToolStripMenuItem()
        Me.optChkDisablePopup = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.optChkStatusBarTime = New System.Windows.Forms.ToolStripMenuItem()
        Me.optChkStatusBarDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.optChkHideDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.optChkHideTime = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.helpHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.helpAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdStop = New System.Windows.Forms.Button()
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.statStrip.SuspendLayout()
        Me.cxtSysTray.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHour
        '
        Me.lblHour.AutoSize = True
        Me.lblHour.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblHour.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHour.Location = New System.Drawing.Point(12, 38)
        Me.lblHour.Name = "lblHour"
        Me.lblHour.Size = New System.Drawing.Size(39, 13)
        Me.lblHour.TabIndex = 200
        Me.lblHour.Text = "Hour:"
        '
        'lblMinute
        '
        Me.lblMinute.AutoSize = True
        Me.lblMinute.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblMinute.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinute.Location = New System.Drawing.Point(12, 65)
        Me.lblMinute.Name = "lblMinute"
        Me.lblMinute.Size = New System.Drawing.Size(49, 13)
        Me.lblMinute.TabIndex = 300
        Me.lblMinute.Text = "Minute:"
        '
        'lblSecond
        '
        Me.lblSecond.AutoSize = True
        Me.lblSecond.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblSecond.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecond.Location = New System.Drawing.Point(12, 93)
        Me.lblSecond.Name = "lblSecond"
        Me.lblSecond.Size = New System.Drawing.Size(54, 13)
        Me.lblSecond.TabIndex = 400
        Me.lblSecond.Text = "Second:"
        '
        'cmbHour
        '
        Me.cmbHour.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHour.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbHour.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbHour.FormattingEnabled = True
        Me.cmbHour.Location = New System.Drawing.Point(86, 35)
        Me.cmbHour.Name = "cmbHour"
        Me.cmbHour.Size = New System.Drawing.Size(93, 21)
        Me.cmbHour.TabIndex = 0
        '
        'cmbSecond
        '
        Me.cmbSecond.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSecond.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbSecond.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSecond.FormattingEnabled = True
        Me.cmbSecond.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.cmbSecond.Location = New System.Drawing.Point(86, 90)
        Me.cmbSecond.Name = "cmbSecond"
        Me.cmbSecond.Size = New System.Drawing.Size(93, 21)
        Me.cmbSecond.TabIndex = 3
        '
        'cmbMinute
        '
        Me.cmbMinute.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMinute.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbMinute.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMinute.FormattingEnabled = True
        Me.cmbMinute.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31", "32", "33", "34", "35", "36", "37", "38", "39", "40", "41", "42", "43", "44", "45", "46", "47", "48", "49", "50", "51", "52", "53", "54", "55", "56", "57", "58", "59"})
        Me.cmbMinute.Location = New System.Drawing.Point(86, 62)
        Me.cmbMinute.Name = "cmbMinute"
        Me.cmbMinute.Size = New System.Drawing.Size(93, 21)
        Me.cmbMinute.TabIndex = 2
        '
        'statStrip
        '
        Me.statStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statDate, Me.statSep1, Me.statTime, Me.statSep2, Me.ToolStripStatusLabel2, Me.tslAlarmTime})
        Me.statStrip.Location = New System.Drawing.Point(0, 173)
        Me.statStrip.Name = "statStrip"
        Me.statStrip.Padding = New System.Windows.Forms.Padding(1, 0, 16, 0)
        Me.statStrip.Size = New System.Drawing.Size(385, 22)
        Me.statStrip.TabIndex = 402
        Me.statStrip.Text = "StatusStrip1"
        '
        'statDate
        '
        Me.statDate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.statDate.Name = "statDate"
        Me.statDate.Size = New System.Drawing.Size(34, 17)
        Me.statDate.Text = "Date"
        '
        'statSep1
        '
        Me.statSep1.Name = "statSep1"
        Me.statSep1.Size = New System.Drawing.Size(10, 17)
        Me.statSep1.Text = "|"
        '
        'statTime
        '
        Me.statTime.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.statTime.Name = "statTime"
        Me.statTime.Size = New System.Drawing.Size(35, 17)
        Me.statTime.Text = "Time"
        '
        'statSep2
        '
        Me.statSep2.Name = "statSep2"
        Me.statSep2.Size = New System.Drawing.Size(10, 17)
        Me.statSep2.Text = "|"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(75, 17)
        Me.ToolStripStatusLabel2.Text = "Alarm Time: "
        '
        'tslAlarmTime
        '
        Me.tslAlarmTime.Name = "tslAlarmTime"
        Me.tslAlarmTime.Size = New System.Drawing.Size(71, 17)
        Me.tslAlarmTime.Text = "12:00:00 AM"
        '
        'tmrAlarm
        '
        Me.tmrAlarm.Interval = 1000
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.Location = New System.Drawing.Point(12, 121)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(61, 13)
        Me.lblMessage.TabIndex = 404
        Me.lblMessage.Text = "Message:"
        '
        'txtMessage
        '
        Me.txtMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMessage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(86, 117)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(293, 21)
        Me.txtMessage.TabIndex = 4
        '
        'nfyTaskbar
        '
        Me.nfyTaskbar.BalloonTipText = "DralaVel"
        Me.nfyTaskbar.BalloonTipTitle = "Alarm"
        Me.nfyTaskbar.ContextMenuStrip = Me.cxtSysTray
        Me.nfyTaskbar.Icon = CType(resources.GetObject("nfyTaskbar.Icon"), System.Drawing.Icon)
        Me.nfyTaskbar.Text = "DralaVel"
        Me.nfyTaskbar.Visible = True
        '
        'cxtSysTray
        '
        Me.cxtSysTray.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cxtSysTray.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StartToolStripMenuItem, Me.StopToolStripMenuItem, Me.ToolStripMenuItem1, Me.ShowWindowToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.cxtSysTray.Name = "cxtSysTray"
        Me.cxtSysTray.Size = New System.Drawing.Size(154, 98)
        '
        'StartToolStripMenuItem
        '
        Me.StartToolStripMenuItem.Image = My.Resources.Resources.control_play_blue
        Me.StartToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StartToolStripMenuItem.Name = "StartToolStripMenuItem"
        Me.StartToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.StartToolStripMenuItem.Text = "Start"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Image = My.Resources.Resources.control_stop_blue
        Me.StopToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.StopToolStripMenuItem.Text = "Stop"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(150, 6)
        '
        'ShowWindowToolStripMenuItem
        '
        Me.ShowWindowToolStripMenuItem.Image = My.Resources.Resources.application_get
        Me.ShowWindowToolStripMenuItem.Name = "ShowWindowToolStripMenuItem"
        Me.ShowWindowToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ShowWindowToolStripMenuItem.Text = "Show Window"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = My.Resources.Resources.cross
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFile, Me.menuOptions, Me.menuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(385, 24)
        Me.MenuStrip1.TabIndex = 417
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'menuFile
        '
        Me.menuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.fileStart, Me.fileStop, Me.ToolStripMenuItem4, Me.fileExit})
        Me.menuFile.Name = "menuFile"
        Me.menuFile.Size = New System.Drawing.Size(37, 20)
        Me.menuFile.Text = "File"
        '
        'fileStart
        '
        Me.fileStart.Image = My.Resources.Resources.control_play_blue
        Me.fileStart.Name = "fileStart"
        Me.fileStart.Size = New System.Drawing.Size(98, 22)
        Me.fileStart.Text = "Start"
        '
        'fileStop
        '
        Me.fileStop.Image = My.Resources.Resources.control_stop_blue
        Me.fileStop.Name = "fileStop"
        Me.fileStop.Size = New System.Drawing.Size(98, 22)
        Me.fileStop.Text = "Stop"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(95, 6)
        '
        'fileExit
        '
        Me.fileExit.Image = My.Resources.Resources.cross
        Me.fileExit.Name = "fileExit"
        Me.fileExit.Size = New System.Drawing.Size(98, 22)
        Me.fileExit.Text = "Exit"
        '
        'menuOptions
        '
        Me.menuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.optChkSysTray, Me.optChkDisablePopup, Me.ToolStripMenuItem2, Me.optChkStatusBarTime, Me.optChkStatusBarDate, Me.ToolStripMenuItem5, Me.optChkHideDate, Me.optChkHideTime})
        Me.menuOptions.Name = "menuOptions"
        Me.menuOptions.Size = New System.Drawing.Size(61, 20)
        Me.menuOptions.Text = "Options"
        '
        'optChkSysTray
        '
        Me.optChkSysTray.Checked = My.MySettings.Default.vSysemTray
        Me.optChkSysTray.CheckOnClick = True
        Me.optChkSysTray.Name = "optChkSysTray"
        Me.optChkSysTray.Size = New System.Drawing.Size(235, 22)
        Me.optChkSysTray.Text = "Always show System Tray icon"
        '
        'optChkDisablePopup
        '
        Me.optChkDisablePopup.Checked = My.MySettings.Default.vPopup
        Me.optChkDisablePopup.CheckOnClick = True
        Me.optChkDisablePopup.Name = "optChkDisablePopup"
        Me.optChkDisablePopup.Size = New System.Drawing.Size(235, 22)
        Me.optChkDisablePopup.Text = "Disable alarm popup"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(232, 6)
        '
        'optChkStatusBarTime
        '
        Me.optChkStatusBarTime.Checked = My.MySettings.Default.vChecked
        Me.optChkStatusBarTime.CheckOnClick = True
        Me.optChkStatusBarTime.Name = "optChkStatusBarTime"
        Me.optChkStatusBarTime.Size = New System.Drawing.Size(235, 22)
        Me.optChkStatusBarTime.Text = "24-hour clock"
        '
        'optChkStatusBarDate
        '
        Me.optChkStatusBarDate.Checked = My.MySettings.Default.vSBDate
        Me.optChkStatusBarDate.CheckOnClick = True
        Me.optChkStatusBarDate.Name = "optChkStatusBarDate"
        Me.optChkStatusBarDate.Size = New System.Drawing.Size(235, 22)
        Me.optChkStatusBarDate.Text = "Day/Month/Year format"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(232, 6)
        '
        'optChkHideDate
        '
        Me.optChkHideDate.Checked = My.MySettings.Default.vHideDate
        Me.optChkHideDate.CheckOnClick = True
        Me.optChkHideDate.Name = "optChkHideDate"
        Me.optChkHideDate.Size = New System.Drawing.Size(235, 22)
        Me.optChkHideDate.Text = "Hide date in statusbar"
        '
        'optChkHideTime
        '
        Me.optChkHideTime.Checked = My.MySettings.Default.vHideTime
        Me.optChkHideTime.CheckOnClick = True
        Me.optChkHideTime.Name = "optChkHideTime"
        Me.optChkHideTime.Size = New System.Drawing.Size(235, 22)
        Me.optChkHideTime.Text = "Hide time in statusbar"
        '
        'menuHelp
        '
        Me.menuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.helpHelp, Me.ToolStripMenuItem3, Me.helpAbout})
        Me.menuHelp.Name = "menuHelp"
        Me.menuHelp.Size = New System.Drawing.Size(44, 20)
        Me.menuHelp.Text = "Help"
        '
        'helpHelp
        '
        Me.helpHelp.Image = My.Resources.Resources.help
        Me.helpHelp.Name = "helpHelp"
        Me.helpHelp.Size = New System.Drawing.Size(152, 22)
        Me.helpHelp.Text = "Help"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(149, 6)
        '
        'helpAbout
        '
        Me.helpAbout.Image = My.Resources.Resources.information
        Me.helpAbout.Name = "helpAbout"
        Me.helpAbout.Size = New System.Drawing.Size(152, 22)
        Me.helpAbout.Text = "About"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Image = My.Resources.Resources.cross
        Me.cmdExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdExit.Location = New System.Drawing.Point(286, 144)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(87, 23)
        Me.cmdExit.TabIndex = 412
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdStop
        '
        Me.cmdStop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStop.Image = My.Resources.Resources.control_stop_blue
        Me.cmdStop.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStop.Location = New System.Drawing.Point(292, 62)
        Me.cmdStop.Name = "cmdStop"
        Me.cmdStop.Size = New System.Drawing.Size(87, 23)
        Me.cmdStop.TabIndex = 6
        Me.cmdStop.Text = "Stop"
        Me.cmdStop.UseVisualStyleBackColor = True
        '
        'cmdStart
        '
        Me.cmdStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStart.Image = My.Resources.Resources.control_play_blue
        Me.cmdStart.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdStart.Location = New System.Drawing.Point(292, 33)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(87, 23)
        Me.cmdStart.TabIndex = 5
        Me.cmdStart.Text = "Start"
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'frmAlarm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(385, 195)
        Me.Controls.Add(Me.statStrip)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.cmbHour)
        Me.Controls.Add(Me.cmbMinute)
        Me.Controls.Add(Me.lblHour)
        Me.Controls.Add(Me.txtMessage)
        Me.Controls.Add(Me.cmbSecond)
        Me.Controls.Add(Me.lblMinute)
        Me.Controls.Add(Me.lblSecond)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.cmdStop)
        Me.Controls.Add(Me.cmdExit)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(583, 343)
        Me.Name = "frmAlarm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DralaVel"
        Me.statStrip.ResumeLayout(False)
        Me.statStrip.PerformLayout()
        Me.cxtSysTray.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHour As System.Windows.Forms.Label
    Friend WithEvents lblMinute As System.Windows.Forms.Label
    Friend WithEvents lblSecond As System.Windows.Forms.Label
    Friend WithEvents cmbHour As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSecond As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMinute As System.Windows.Forms.ComboBox
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents cmdStop As System.Windows.Forms.Button
    Friend WithEvents statStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents statTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tmrStatusUpdate As System.Windows.Forms.Timer
    Friend WithEvents tmrAlarm As System.Windows.Forms.Timer
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents statDate As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents nfyTaskbar As System.Windows.Forms.NotifyIcon
    Friend WithEvents cxtSysTray As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ShowWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents statSep1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StartToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents statSep2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslAlarmTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents menuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents optChkSysTray As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents optChkDisablePopup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents optChkStatusBarTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents optChkStatusBarDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents optChkHideDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents optChkHideTime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents helpHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents helpAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fileExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fileStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents fileStop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator

End Class
