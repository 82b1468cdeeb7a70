Option Explicit On
Option Strict On

''' <summary>
''' Main screen of the alarm. Shows current time, a combobox to select
''' the time the alarm should go off after being compared to the current
''' time, a status strip at the bottom, the start/stop/exit buttons, a 
''' menu strip, the options menu that allows the user to change settings
''' and some other items like the notify icon to send the alarm to the 
''' system tray, the context menu, the menu items in the systray 
''' context menu, a tooltip control, the status update timer, and a timer 
''' to determine when time is up for the alarm.
''' </summary>
Public Class frmAlarm

    ''' <summary>
    ''' True only on the Exit commands or a Windows shutdown; while False, closing the form hides it
    ''' to the tray.
    ''' </summary>
    Private DoClose As Boolean = False
    Private blnLoaded As Boolean

    '===============================================================
    '=----------------------DISPLAY AND STATUS--------------=
    '===============================================================

    ''' <summary>
    ''' Shows or hides the date or time of the alarm in the bottom
    ''' of the form.
    ''' </summary>
    Private Sub sHideDateTime()
        ' Check to see if the date should be visible and if the
        ' time should NOT be visible.
        If Not optChkHideDate.Checked Then
            statDate.Visible = True
            If optChkHideTime.Checked Then
                statSep1.Visible = False
                statSep2.Visible = True
            Else
                statSep1.Visible = True
                statSep2.Visible = True
            End If
        Else
            statDate.Visible = False
            If optChkHideTime.Checked Then
                statSep1.Visible = False
                statSep2.Visible = False
            Else
                statSep1.Visible = False
                statSep2.Visible = True
            End If
        End If

        ' Check to see if the time should be visible and if the
        ' date should NOT be visible.
        If Not optChkHideTime.Checked Then
            statTime.Visible = True
            If optChkHideDate.Checked Then
                statSep1.Visible = False
                statSep2.Visible = True
            Else
                statSep1.Visible = True
                statSep2.Visible = True
            End If
        Else
            statTime.Visible = False
            If optChkHideDate.Checked Then
                statSep1.Visible = False
                statSep2.Visible = False
            Else
                statSep1.Visible = True
                statSep2.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stops the alarm from going off if the alarm is running.
    ''' </summary>
    Private Sub sStop()
        ' Enable the start buttons.
        cmdStart.Enabled = True
        fileStart.Enabled = True
        StartToolStripMenuItem.Enabled = True

        ' Stop the time and disable the stop buttons.
        tmrAlarm.Stop()
        ' Start and Stop are kept in opposite enabled states on the button, the File menu and the
        ' tray menu.
        cmdStop.Enabled = False
        fileStop.Enabled = False
        StopToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Starts the alarm if the alarm is not running.
    ''' </summary>
    Private Sub sStart()
        ' Enable the stop buttons.
        cmdStop.Enabled = True
        fileStop.Enabled = True
        StopToolStripMenuItem.Enabled = True

        ' Start the time and disable the start buttons.
        tmrAlarm.Start()
        cmdStart.Enabled = False
        fileStart.Enabled = False
        StartToolStripMenuItem.Enabled = False
    End Sub

    ''' <summary>
    ''' Changes the time to 24-hour or global time or 
    ''' changes between day/month or month/day for the 
    ''' date.
    ''' </summary>
    Private Sub sChangeDisplay()
        ' Check if the 24-hour clock checkbox is checked.
        ' If so, update the time with the 24-hour clock.
        ' If not, update the time with the 12-hour clock.
        If optChkStatusBarTime.Checked Then
            ' "HH" is 24-hour and "hh" is 12-hour with no AM/PM designator, so 14:05:09 shows as
            ' "02:05:09".
            statTime.Text = TimeOfDay.ToString("HH:mm:ss")
        Else
            statTime.Text = TimeOfDay.ToString("hh:mm:ss")
        End If
        ' Check to see if the date should be in day/month/year
        ' or month/day/year.
        If optChkStatusBarDate.Checked Then
            ' In a .NET custom format, "/" is replaced by the culture's date separator, so some
            ' cultures show dots or dashes instead.
            statDate.Text = Today.Date.ToString("dd/MM/yyyy")
        Else
            statDate.Text = Today.Date.ToString("MM/dd/yyyy")
        End If
    End Sub

    ''' <summary>
    ''' Fills the hour list with the 24-hour clock, 00 to 23, if it
    ''' holds the 12-hour clock, keeping the chosen hour.
    ''' </summary>
    Private Sub s24HourChecked()
        If cmbHour.Items.Contains("00") Then Exit Sub
        Dim vIndex As Integer = cmbHour.SelectedIndex
        cmbHour.Items.Clear()
        For vHour As Integer = 0 To 23
            cmbHour.Items.Add(Format(vHour, "00"))
        Next
        cmbHour.SelectedIndex = vIndex
    End Sub

    ''' <summary>
    ''' Fills the hour list with the 12-hour clock, 12 AM to 11 PM, if
    ''' it holds the 24-hour clock, keeping the chosen hour.
    ''' </summary>
    Private Sub s24HourUnchecked()
        If cmbHour.Items.Contains("12 AM") Then Exit Sub
        Dim vIndex As Integer = cmbHour.SelectedIndex
        cmbHour.Items.Clear()
        For vHour As Integer = 0 To 23
            cmbHour.Items.Add(Format((vHour + 11) Mod 12 + 1, "00") & If(vHour < 12, " AM", " PM"))
        Next
        cmbHour.SelectedIndex = vIndex
    End Sub

    '===============================================================
    '=-------------------------MAIN REGION------------------------=
    '===============================================================

    ''' <summary>
    ''' When the Alarm is loaded, yada yada.
    ''' </summary>
    Private Sub frmAlarm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The hide-date, hide-time and disable-popup handlers do nothing while this is False. Load
        ' applies those settings itself below.
        blnLoaded = False

        ' Disable the stop buttons.
        cmdStop.Enabled = False
        ' The alarm timer is not running at load, so only Start is usable.
        fileStop.Enabled = False
        StopToolStripMenuItem.Enabled = False

        ' Hide the notify icon.
        nfyTaskbar.Visible = False

        ' If 24-hour time is checked, enable 24-hour time.
        ' Otherwise, disable it.
        If optChkStatusBarTime.Checked Then : s24HourChecked()
        Else : s24HourUnchecked()
        End If

        ' Hide the  date or time from the status bar
        sHideDateTime()

        ' Update the status bar with the new changes.
        ' Check to see if the date should be displayed in
        ' day/month/year or month/day/year format.
        If optChkStatusBarDate.Checked Then
            ' These formats repeat sChangeDisplay and the status tick; a change must be made in
            ' all three places.
            statDate.Text = Today.Date.ToString("dd/MM/yyyy")
        Else
            statDate.Text = Today.Date.ToString("MM/dd/yyyy")
        End If

        ' Check to see if the time should be the 24-hour or 12-hour
        ' clock.
        If optChkStatusBarTime.Checked Then
            statTime.Text = TimeOfDay.ToString("HH:mm:ss")
        Else
            statTime.Text = TimeOfDay.ToString("hh:mm:ss")
        End If

        ' Start the status update timer.
        tmrStatusUpdate.Start()

        ' Select the starting item of the Hour, Minute, and
        ' Second comboboxes.
        cmbHour.SelectedIndex = 0
        cmbMinute.SelectedIndex = 0
        cmbSecond.SelectedIndex = 0

        ' Set the alarm time.
        tslAlarmTime.Text = "12:00:00 AM"

        ' If the Always show Notification Area icon is checked,
        ' show it.
        If optChkSysTray.Checked Then
            nfyTaskbar.Visible = True
        End If

        ' If the Disable Popup checkbox is checked, disable the
        ' message box.
        If Not optChkDisablePopup.Checked Then
            txtMessage.Enabled = True
        Else
            txtMessage.Enabled = False
        End If

        ' From here on, option changes are applied immediately by their handlers.
        blnLoaded = True

        ' Changing the index raises SelectedValueChanged, which rebuilds tslAlarmTime from the
        ' combos and replaces the text set above. At 14:05 index 15 is chosen. At 23:xx it wraps
        ' to 0 instead of 24.
        If Now.Hour <> 23 Then
            cmbHour.SelectedIndex = Now.Hour + 1
        Else
            cmbHour.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' When the Alarm is asked to close, yada yada.
    ''' </summary>
    Private Sub frmAlarm_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' CBool of a CheckState gives False only for Unchecked; Checked and Indeterminate both
        ' give True. These run on every closing attempt, including one that is turned into a hide
        ' to the tray.
        My.Settings.vChecked = CBool(optChkStatusBarTime.CheckState)
        My.Settings.vSBTime = CBool(optChkStatusBarTime.CheckState)
        My.Settings.vSBDate = CBool(optChkStatusBarDate.CheckState)
        My.Settings.vHideDate = CBool(optChkHideDate.CheckState)
        My.Settings.vHideTime = CBool(optChkHideTime.CheckState)
        My.Settings.vSysemTray = CBool(optChkSysTray.CheckState)
        My.Settings.vPopup = CBool(optChkDisablePopup.CheckState)

        ' DoClose is False for any close not coming from an Exit command. The form is then hidden
        ' and the close cancelled, so the alarm keeps running.
        If DoClose = False Then
            ' On Windows shutdown DoClose is set first, so a later closing pass takes the Else
            ' branch, and this one leaves before cancelling the close.
            If e.CloseReason = CloseReason.WindowsShutDown Then : DoClose = True : Application.Exit() : Exit Sub
            End If
            ' Minimize the window, set the context menu for the tray icon,
            ' don't display the form, and cancel the form close.
            Me.WindowState = FormWindowState.Minimized
            nfyTaskbar.ContextMenu = Me.ContextMenu
            Me.Visible = False
            e.Cancel = True

            ' If the Always show Notification Area icon is checked,
            ' don't do anything. If not, show it.
            If optChkSysTray.Checked Then
            Else
                ' The icon is forced visible here because it is the only way back to the hidden
                ' window.
                nfyTaskbar.Visible = True
            End If
        Else
            If e.CloseReason = CloseReason.WindowsShutDown Then : DoClose = True : Application.Exit()
            End If
            ' If the Always show Notification Area icon is checked,
            ' don't do anything. If not, hide it.
            If optChkSysTray.Checked Then
            Else
                ' When really exiting, the icon is removed unless the user asked for it to be
                ' always shown.
                nfyTaskbar.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Update the status bar for the time and the date.
    ''' </summary>
    Private Sub tmrStatusUpdate_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrStatusUpdate.Tick
        ' Update the time with the correct clock.
        If optChkStatusBarTime.Checked Then
            ' tmrStatusUpdate has no Interval set in the designer, so it ticks at the Timer
            ' default of 100 ms. That rewrites the status bar and the alarm label about ten times
            ' a second.
            statTime.Text = TimeOfDay.ToString("HH:mm:ss")
            sUpdateDisplay()
            s24HourChecked()
        Else
            statTime.Text = TimeOfDay.ToString("hh:mm:ss")
            sUpdateDisplay()
            s24HourUnchecked()
        End If

        ' Update the date with the correct format.
        If optChkStatusBarDate.Checked Then
            statDate.Text = Today.Date.ToString("dd/MM/yyyy")
            sUpdateDisplay()
        Else
            statDate.Text = Today.Date.ToString("MM/dd/yyyy")
            sUpdateDisplay()
        End If
    End Sub

    Private Sub cmbHour_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHour.SelectedValueChanged
        sUpdateDisplay()
    End Sub

    Private Sub cmbMinute_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbMinute.SelectedValueChanged
        sUpdateDisplay()
    End Sub

    Private Sub cmbSecond_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSecond.SelectedValueChanged
        sUpdateDisplay()
    End Sub

    Private Sub sUpdateDisplay()
        ' Variable declarations.
        Dim vRestOfString As String = ""
        Dim vStartString As String = ""
        Dim vHour As String = CStr(cmbHour.SelectedItem)
        Dim vMinute As String = CStr(cmbMinute.SelectedItem)
        Dim vSecond As String = CStr(cmbSecond.SelectedItem)

        ' Check to see if the hour was comibned with AM or PM
        ' and, if so, strip it out of the string and display
        ' it separately.
        If Len(vHour) = 5 Then
            vStartString = Mid$(vHour, 1, 2)
            vRestOfString = Mid$(vHour, 4, 2)
        Else
            vStartString = vHour
        End If

        ' Change the label to reflect the change to the alarm
        ' selection.
        vStartString = vStartString & ":" & vMinute & ":" & vSecond

        ' Only a split 12-hour item adds the AM/PM suffix.
        If vRestOfString <> "" Then
            vStartString = vStartString & " " & vRestOfString
        End If

        tslAlarmTime.Text = vStartString
    End Sub

    '===============================================================
    '=---------------------BUTTON REGION--------------------------=
    '===============================================================

    ''' <summary>
    ''' Enables the stop button and starts the timers.
    ''' </summary>
    Private Sub cmdStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        sStart()
    End Sub

    ''' <summary>
    ''' Disables the stop button.
    ''' </summary>
    Private Sub tmrAlarm_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrAlarm.Tick
        ' The alarm time is read back from the label text and parsed with CDate under the current
        ' culture. Any format sUpdateDisplay writes, such as "07:30:00 PM" or "19:30:00", must
        ' stay parseable.
        Dim vAlarmTime As Date = CDate(tslAlarmTime.Text)
        If TimeOfDay = vAlarmTime Then
            ' Same steps as sStop, so the alarm fires once and must be started again.
            cmdStop.Enabled = False
            fileStop.Enabled = False
            StopToolStripMenuItem.Enabled = False
            cmdStart.Enabled = True
            fileStart.Enabled = True
            StartToolStripMenuItem.Enabled = True
            tmrAlarm.Stop()
            If Not optChkDisablePopup.Checked Then
                If optChkSysTray.Checked Then
                Else
                    nfyTaskbar.Visible = False
                End If
                ' The window is brought back from the tray before the message box is shown.
                Me.Visible = True
                Me.WindowState = FormWindowState.Normal
                System.Media.SystemSounds.Asterisk.Play()
                If txtMessage.Text <> "" Then
                    MsgBox(txtMessage.Text)
                Else
                    MsgBox("Time's up.")
                End If
            Else
                ' With the popup disabled, the sound is the only signal and the window stays as it
                ' is.
                System.Media.SystemSounds.Asterisk.Play()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Disables the stop button and stops the timers.
    ''' </summary>
    Private Sub cmdStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStop.Click
        sStop()
    End Sub

    '===============================================================
    '=-------------------MENUSTRIP OPTIONS MENU--------------------=
    '===============================================================
    ''' <summary>
    ''' Changes the dateformat from MM/DD to DD/MM.
    ''' </summary>
    Private Sub optChkStatusBarDate_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optChkStatusBarDate.CheckStateChanged
        sChangeDisplay()
    End Sub

    ''' <summary>
    ''' Changes the time format from 12-hour clock to 24-hour clock.
    ''' </summary>
    Private Sub optChkStatusBarTime_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optChkStatusBarTime.CheckStateChanged
        sChangeDisplay()
    End Sub

    '===============================================================
    '=-------------------CONTEXTMENUSTRIP OPTIONS MENU-------------=
    '===============================================================
    ''' <summary>
    ''' Shows the program's classic window.
    ''' </summary>
    Private Sub ShowWindowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowWindowToolStripMenuItem.Click
        ' If the Always show Notification Area icon is checked,
        ' don't do anything. If not, hide it.
        If optChkSysTray.Checked Then
        Else
            ' The icon is hidden on restore unless always-show is on, since it was only shown to
            ' recover the window.
            nfyTaskbar.Visible = False
        End If
        Me.Visible = True
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Exits the program.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' DoClose must be set before Application.Exit, or FormClosing would cancel the exit and
        ' hide to the tray.
        DoClose = True
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Exits the program.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Set before exiting for the same reason as the Exit button.
        DoClose = True
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Hides the date.
    ''' </summary>
    Private Sub optChkHideDate_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optChkHideDate.CheckStateChanged
        ' Skipped until Load finishes; Load calls sHideDateTime once itself.
        If blnLoaded Then : sHideDateTime()
        End If
    End Sub

    ''' <summary>
    ''' Hides the time.
    ''' </summary>
    Private Sub optChkHideTime_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optChkHideTime.CheckStateChanged
        If blnLoaded Then : sHideDateTime()
        End If
    End Sub

    ''' <summary>
    ''' Shows the alarm window.
    ''' </summary>
    Private Sub nfyTaskbar_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles nfyTaskbar.MouseDoubleClick
        ' If the Always show Notification Area icon is checked,
        ' don't do anything. If not, hide it.
        If optChkSysTray.Checked Then
        Else
            ' Same rule as the Show Window menu item.
            nfyTaskbar.Visible = False
        End If
        Me.Visible = True
        Me.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' Sets whether or not to store the application in the system tray.
    ''' </summary>
    Private Sub optChkSysTray_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optChkSysTray.CheckedChanged
        If optChkSysTray.Checked Then
            nfyTaskbar.Visible = True
        Else
            nfyTaskbar.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Allows the alarm to start.
    ''' </summary>
    Private Sub StartToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartToolStripMenuItem.Click
        sStart()
    End Sub

    ''' <summary>
    ''' Allows the alarm to stop.
    ''' </summary>
    Private Sub StopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem.Click
        sStop()
    End Sub

    ''' <summary>
    ''' Disables the alarm popup.
    ''' </summary>
    Private Sub optChkDisablePopup_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optChkDisablePopup.CheckedChanged
        ' Same rule Load applies; the message box is only editable while the popup is enabled.
        If blnLoaded Then
            If Not optChkDisablePopup.Checked Then
                txtMessage.Enabled = True
            Else
                txtMessage.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows help frm.
    ''' </summary>
    Private Sub helpHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpHelp.Click
        frmHelp.ShowDialog()
    End Sub

    ''' <summary>
    ''' Exits the program.
    ''' </summary>
    Private Sub fileExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileExit.Click
        ' Me.Close goes through FormClosing too; DoClose lets it close instead of hiding.
        DoClose = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Starts the alarm.
    ''' </summary>
    Private Sub fileStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileStart.Click
        sStart()
    End Sub

    ''' <summary>
    ''' Stops the alarm.
    ''' </summary>
    Private Sub fileStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileStop.Click
        sStop()
    End Sub

    ''' <summary>
    ''' Displays the about frm.
    ''' </summary>
    Private Sub helpAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles helpAbout.Click
        frmAbout.ShowDialog()
    End Sub
End Class
