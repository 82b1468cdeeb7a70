Imports System.Globalization

''' <summary>
''' One test a job of the main window, each through frmAlarm as the program opens it.
''' </summary>
Public Class AlarmTests
    Implements IDisposable

    Private vForm As frmAlarm
    ''' <summary>
    ''' Captured when the test class instance is built, before the culture theory below changes it,
    ''' so Dispose can put it back.
    ''' </summary>
    Private ReadOnly vCulture As CultureInfo = CultureInfo.CurrentCulture

    ' Opens the main window as the program does, with the options at their defaults.
    Private Function Open() As frmAlarm
        ' Every setting is reset to False before the window is built, so each test starts from the
        ' default options whatever an earlier test or run saved; a window would otherwise load
        ' those saved options as it opens.
        For Each vSetting As System.Configuration.SettingsProperty In Global.DralaVel.My.MySettings.Default.Properties
            Global.DralaVel.My.MySettings.Default(vSetting.Name) = False
        Next
        ' Kept in vForm so that Dispose can release the window after the test.
        vForm = New frmAlarm()
        vForm.Show()
        Return vForm
    End Function

    ' Runs the message loop until the condition holds or ten seconds pass.
    Private Sub WaitFor(ByVal vCondition As Func(Of Boolean))
        ' The ten-second cap turns a condition that never holds into a failed assertion instead of
        ' a test that hangs.
        Dim vEnd As Date = Now.AddSeconds(10)
        While Not vCondition() AndAlso Now < vEnd
            ' The tests run on the window's own thread, so form timers and text updates only
            ' happen when this loop pumps messages; the short sleep keeps it from spinning.
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If vForm IsNot Nothing Then vForm.Dispose()
        ' The thread's culture is restored after every test, since xUnit disposes the test class
        ' instance once the test ends.
        Threading.Thread.CurrentThread.CurrentCulture = vCulture
    End Sub

    <Fact>
    Public Sub MainWindowOpensWithNextHourAndOnlyStart()
        Dim f = Open()
        Dim vNext As Integer = (Now.Hour + 1) Mod 24
        Assert.Equal(24, f.cmbHour.Items.Count)
        Assert.Equal(vNext, f.cmbHour.SelectedIndex)
        Assert.Equal(New Date(1, 1, 1, vNext, 0, 0).ToString("hh:mm:ss tt", CultureInfo.InvariantCulture), f.tslAlarmTime.Text)
        Assert.Equal(Today.ToString("MM/dd/yyyy"), f.statDate.Text)
        Assert.Matches("^\d\d:\d\d:\d\d$", f.statTime.Text)
        Assert.True(f.cmdStart.Enabled And f.fileStart.Enabled And f.StartToolStripMenuItem.Enabled)
        Assert.False(f.cmdStop.Enabled Or f.fileStop.Enabled Or f.StopToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub StatusBarFollowsTheClock()
        Dim f = Open()
        ' Both texts are cleared so the wait below can only end after a clock tick has written
        ' them again.
        f.statDate.Text = ""
        f.statTime.Text = ""
        WaitFor(Function() f.statTime.Text <> "")
        Assert.Equal(Today.ToString("MM/dd/yyyy"), f.statDate.Text)
        ' The tick and this reading can fall on either side of a second boundary, so up to one
        ' second apart is accepted.
        Assert.True(Math.Abs((CDate(f.statTime.Text) - CDate(TimeOfDay.ToString("hh:mm:ss"))).TotalSeconds) <= 1)
    End Sub

    <Fact>
    Public Sub ChosenTimeShowsInTheStatusBar()
        Dim f = Open()
        f.cmbHour.SelectedIndex = 19
        f.cmbMinute.SelectedIndex = 30
        f.cmbSecond.SelectedIndex = 0
        ' Index 19 is shown as "07 PM" because the hour list starts in 12-hour form.
        Assert.Equal("07 PM", f.cmbHour.SelectedItem)
        Assert.Equal("07:30:00 PM", f.tslAlarmTime.Text)
    End Sub

    <Fact>
    Public Sub StartAndStopFromEachPlace()
        Dim f = Open()
        ' Each start is paired by index with the stop from the same place, so every place is
        ' checked for turning the alarm both on and off.
        Dim vStarts() As Action = {AddressOf f.cmdStart.PerformClick, AddressOf f.fileStart.PerformClick, AddressOf f.StartToolStripMenuItem.PerformClick}
        Dim vStops() As Action = {AddressOf f.cmdStop.PerformClick, AddressOf f.fileStop.PerformClick, AddressOf f.StopToolStripMenuItem.PerformClick}
        For i As Integer = 0 To 2
            vStarts(i)()
            Assert.True(f.tmrAlarm.Enabled)
            Assert.False(f.cmdStart.Enabled Or f.fileStart.Enabled Or f.StartToolStripMenuItem.Enabled)
            Assert.True(f.cmdStop.Enabled And f.fileStop.Enabled And f.StopToolStripMenuItem.Enabled)
            vStops(i)()
            Assert.False(f.tmrAlarm.Enabled)
            Assert.True(f.cmdStart.Enabled And f.fileStart.Enabled And f.StartToolStripMenuItem.Enabled)
            Assert.False(f.cmdStop.Enabled Or f.fileStop.Enabled Or f.StopToolStripMenuItem.Enabled)
        Next
    End Sub

    ' Sets the lists two seconds ahead, starts the alarm and returns the time it is set to.
    Private Function StartAlarmSoon(ByVal f As frmAlarm) As Date
        ' Two seconds ahead leaves time to set the lists before the alarm second passes; each list
        ' index equals its hour, minute or second value.
        Dim vAt As Date = Now.AddSeconds(2)
        f.cmbHour.SelectedIndex = vAt.Hour
        f.cmbMinute.SelectedIndex = vAt.Minute
        f.cmbSecond.SelectedIndex = vAt.Second
        f.cmdStart.PerformClick()
        ' Milliseconds are dropped so the result is the whole second the lists name, e.g. Now
        ' 10:00:05.700 gives 10:00:07.700 and returns 10:00:07.000.
        Return vAt.AddMilliseconds(-vAt.Millisecond)
    End Function

    ' Under en-GB dates are read day first, so the alarm tick must not write the date month first.
    <Theory>
    <InlineData("en-US")>
    <InlineData("en-GB")>
    Public Sub AlarmGoesOffAtItsSecondAndStopsItself(ByVal vCulture As String)
        ' Set before Open so the window is built and ticks under this culture.
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo(vCulture)
        Dim f = Open()
        ' With the popup off, no dialog opens, so the wait below ends once the timer stops.
        f.optChkDisablePopup.PerformClick()
        Dim vAt As Date = StartAlarmSoon(f)
        WaitFor(Function() Not f.tmrAlarm.Enabled)
        Assert.False(f.tmrAlarm.Enabled)
        Assert.True(Now >= vAt)
        Assert.True(f.cmdStart.Enabled And f.fileStart.Enabled And f.StartToolStripMenuItem.Enabled)
        Assert.False(f.cmdStop.Enabled Or f.fileStop.Enabled Or f.StopToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub AlarmPopupBringsTheWindowBackFromTheTray()
        Dim f = Open()
        f.txtMessage.Text = "Wake up"
        StartAlarmSoon(f)
        ' Close is expected to hide the window rather than end it (see the tray test below), so
        ' the alarm keeps running.
        f.Close()
        ' The wait runs inside DialogOf so its timer can find the alarm's popup and close it.
        Dim vPopup = DialogOf(Sub() WaitFor(Function() Not f.tmrAlarm.Enabled))
        Assert.NotNull(vPopup)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub TwentyFourHourClockKeepsTheChosenHour()
        Dim f = Open()
        f.cmbHour.SelectedIndex = 19
        f.cmbMinute.SelectedIndex = 30
        f.optChkStatusBarTime.PerformClick()
        ' Waits until the hour list has been rebuilt in 24-hour form, which starts at "00".
        WaitFor(Function() f.cmbHour.Items.Contains("00"))
        Assert.Equal("23", f.cmbHour.Items(23))
        ' The chosen index survives the rebuild, so 19 now reads "19" and the alarm time drops
        ' AM/PM.
        Assert.Equal("19", f.cmbHour.SelectedItem)
        Assert.Equal("19:30:00", f.tslAlarmTime.Text)
        Assert.Equal(Now.Hour, CDate(f.statTime.Text).Hour)
        f.optChkStatusBarTime.PerformClick()
        WaitFor(Function() f.cmbHour.Items.Contains("12 AM"))
        Assert.Equal("11 PM", f.cmbHour.Items(23))
        Assert.Equal("07:30:00 PM", f.tslAlarmTime.Text)
    End Sub

    <Fact>
    Public Sub DayMonthYearFormat()
        Dim f = Open()
        f.optChkStatusBarDate.PerformClick()
        Assert.Equal(Today.ToString("dd/MM/yyyy"), f.statDate.Text)
    End Sub

    ' The status bar reads date | time | Alarm Time; hiding one takes a separator with it.
    <Theory>
    <InlineData(False, False, "D|T|")>
    <InlineData(True, False, "T|")>
    <InlineData(False, True, "D|")>
    <InlineData(True, True, "")>
    Public Sub HideDateAndTimeTakeTheirSeparators(ByVal vHideDate As Boolean, ByVal vHideTime As Boolean, ByVal vShown As String)
        Dim f = Open()
        f.statDate.Text = "D"
        f.statTime.Text = "T"
        If vHideDate Then f.optChkHideDate.PerformClick()
        If vHideTime Then f.optChkHideTime.PerformClick()
        Dim vItems = {f.statDate, f.statSep1, f.statTime, f.statSep2}
        ' Only visible items are joined, e.g. hiding the date leaves statTime and statSep2, giving
        ' "T|".
        Assert.Equal(vShown, String.Concat(From i In vItems Where i.Visible Select i.Text))
    End Sub

    <Fact>
    Public Sub AlwaysShowTrayIcon()
        Dim f = Open()
        Assert.False(f.nfyTaskbar.Visible)
        f.optChkSysTray.PerformClick()
        Assert.True(f.nfyTaskbar.Visible)
    End Sub

    <Fact>
    Public Sub DisablePopupDisablesTheMessage()
        Dim f = Open()
        Assert.True(f.txtMessage.Enabled)
        f.optChkDisablePopup.PerformClick()
        Assert.False(f.txtMessage.Enabled)
    End Sub

    <Fact>
    Public Sub OptionsComeBackInANewWindow()
        Dim f = Open()
        ' A function rather than an array, so the same list of options can be taken from the first
        ' window and from the new one.
        Dim vOptions = Function(x As frmAlarm) {x.optChkSysTray, x.optChkDisablePopup, x.optChkStatusBarTime, x.optChkStatusBarDate, x.optChkHideDate, x.optChkHideTime}
        For Each vOption In vOptions(f)
            vOption.PerformClick()
        Next
        f.Close()
        ' The first window is disposed before a new one is built, so the checked states can only
        ' come from the saved settings.
        f.Dispose()
        f = New frmAlarm()
        ' Stored so Dispose releases the new window instead of the already disposed one.
        vForm = f
        f.Show()
        Assert.All(vOptions(f), Sub(o) Assert.True(o.Checked))
        Assert.Equal("00", f.cmbHour.Items(0))
        Assert.False(f.statDate.Visible Or f.statTime.Visible)
        Assert.False(f.txtMessage.Enabled)
        Assert.True(f.nfyTaskbar.Visible)
    End Sub

    <Fact>
    Public Sub ClosingHidesToTheTrayAndShowWindowBringsItBack()
        Dim f = Open()
        f.cmdStart.PerformClick()
        f.Close()
        Assert.False(f.IsDisposed Or f.Visible)
        Assert.True(f.nfyTaskbar.Visible)
        Assert.True(f.tmrAlarm.Enabled)
        f.ShowWindowToolStripMenuItem.PerformClick()
        Assert.True(f.Visible)
        Assert.False(f.nfyTaskbar.Visible)
    End Sub

    <Fact>
    Public Sub ExitFromEachPlaceClosesAndSavesTheOptions()
        ' Each entry takes the window, because each round opens a new window for its own exit.
        Dim vExits() As Func(Of frmAlarm, Action) = {
            Function(x) New Action(AddressOf x.cmdExit.PerformClick),
            Function(x) New Action(AddressOf x.fileExit.PerformClick),
            Function(x) New Action(AddressOf x.ExitToolStripMenuItem.PerformClick)}
        For Each vExit In vExits
            Dim f = Open()
            f.optChkStatusBarTime.PerformClick()
            vExit(f)()
            ' Application.Exit leaves a quit message behind; the message loop takes it here.
            Application.DoEvents()
            Assert.True(f.IsDisposed)
            Assert.True(Global.DralaVel.My.Settings.vChecked)
        Next
    End Sub

    ' Runs the action and returns the dialog that it opens, closed again with its button.
    Private Function DialogOf(ByVal vAction As Action) As Form
        Dim vDialog As Form = Nothing
        ' A Windows Forms timer ticks on this thread, so it keeps firing inside the dialog's own
        ' modal message loop while vAction is still blocked.
        Dim vTimer As New Timer With {.Interval = 100}
        AddHandler vTimer.Tick, Sub()
                                    ' Fewer than two open forms means the dialog is not yet open,
                                    ' so the tick waits for the next one.
                                    If Application.OpenForms.Count < 2 Then Exit Sub
                                    vTimer.Stop()
                                    vDialog = Application.OpenForms(1)
                                    ' Clicking the accept button closes the dialog, which ends the
                                    ' modal loop and lets vAction return.
                                    vDialog.AcceptButton.PerformClick()
                                End Sub
        vTimer.Start()
        vAction()
        vTimer.Stop()
        Return vDialog
    End Function

    <Fact>
    Public Sub HelpTellsHowToUseTheAlarm()
        ' IsType fails when no dialog or the wrong form was found, and otherwise returns it typed
        ' so its controls can be read.
        Dim vHelp = Assert.IsType(Of frmHelp)(DialogOf(AddressOf Open().helpHelp.PerformClick))
        Assert.Contains("Start", vHelp.txtHelp.Text)
        ' Closed by DialogOf through its accept button, so it should no longer be showing.
        Assert.False(vHelp.Visible)
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersion()
        Dim vAbout = Assert.IsType(Of frmAbout)(DialogOf(AddressOf Open().helpAbout.PerformClick))
        Assert.Equal("DralaVel", vAbout.lblName.Text)
        ' The label is "Version " followed by the assembly version.
        Assert.Equal("Version 1.0.0.0", vAbout.lblVersion.Text)
        Assert.False(vAbout.Visible)
    End Sub
End Class
