''' <summary>
''' Checks Form1's timing. The buttons and tray items start, pause and stop Timer1 and keep each
''' other's Enabled state in step. A Timer1 tick adds a second and carries full units upward. A
''' Timer2 tick refreshes the labels, the tray text and the alert. A minimized window hides into the
''' tray.
''' </summary>
Public Class TimingTests

    <Fact>
    Public Sub TheButtonsStartAndPauseTimer1()
        Dim f = ShownForm1()
        f.Button1.PerformClick()
        Assert.True(f.Timer1.Enabled)
        Assert.False(f.Button1.Enabled OrElse f.Button4.Enabled OrElse f.CheckBox1.Enabled)
        Assert.True(f.Button2.Enabled AndAlso f.Button3.Enabled)

        f.Button2.PerformClick()
        Assert.False(f.Timer1.Enabled)
        Assert.True(f.Button4.Enabled AndAlso f.Button1.Enabled)
        Assert.Equal("Resume Timing", f.Button1.Text)
    End Sub

    <Fact>
    Public Sub TheTrayStartsAndPausesTimer1WithTheButtonsAndItemsInStep()
        Dim f = ShownForm1()
        f.StartTimingToolStripMenuItem.PerformClick()
        Assert.True(f.Timer1.Enabled AndAlso f.Button2.Enabled)
        Assert.False(f.StartTimingToolStripMenuItem.Enabled OrElse f.Button1.Enabled OrElse f.Button4.Enabled)

        f.PauseTimingToolStripMenuItem.PerformClick()
        Assert.False(f.Timer1.Enabled OrElse f.PauseTimingToolStripMenuItem.Enabled)
        Assert.True(f.StartTimingToolStripMenuItem.Enabled AndAlso f.Button4.Enabled)
        Assert.Equal("Resume Timing", f.StartTimingToolStripMenuItem.Text)
        Assert.Equal("Resume Timing", f.Button1.Text)

        f.StartTimingToolStripMenuItem.PerformClick()
        Assert.True(f.PauseTimingToolStripMenuItem.Enabled)
        ' Resuming from the tray sets the item's text back to "Start Timing".
        Assert.Equal("Start Timing", f.StartTimingToolStripMenuItem.Text)
    End Sub

    <Fact>
    Public Sub OneTickCarriesEachFullUnitIntoTheNext()
        Dim f = ShownForm1()
        ' Every unit is one short of full (59 seconds, 59 minutes, 23 hours, 29 days, 11 months),
        ' so one tick carries all the way into years and zeroes the rest. Days are full at 30 and
        ' months at 12.
        f.seconds1 = "59" : f.minutes1 = "59" : f.hours1 = "23" : f.days1 = "29" : f.months1 = "11"
        Tick(f.Timer1)
        Tick(f.Timer2)
        ' Label2 lists years:months:days:hours:minutes:seconds, while the tray text shows only
        ' hours:minutes:seconds.
        Assert.Equal("1:0:0:0:0:0", f.Label2.Text)
        Assert.Equal("Years : 1", f.years.Text)
        Assert.Equal("Approx Months : 0", f.months.Text)
        Assert.Equal("Total Time : 0:0:0", f.NotifyIcon1.Text)
    End Sub

    <Fact>
    Public Sub ACarryStopsAtTheFirstUnitThatIsNotFull()
        Dim f = ShownForm1()
        ' Full seconds carry into minutes, and 58 + 1 = 59 is not yet 60, so the carry stops
        ' there.
        f.seconds1 = "59" : f.minutes1 = "58"
        Tick(f.Timer1)
        Tick(f.Timer2)
        Assert.Equal("0:0:0:0:59:0", f.Label2.Text)
        Assert.Equal("Minutes : 59", f.minutes.Text)
        Assert.Equal("Total Time : 0:59:0", f.NotifyIcon1.Text)
    End Sub

    <Fact>
    Public Sub StopResetsTheCountersAndUnlocksTheAlert()
        Dim f = ShownForm1()
        f.Button1.PerformClick()
        ' A nonzero hour and one tick make sure Stop zeroes more than a fresh start would.
        f.hours1 = "3"
        Tick(f.Timer1)
        f.Button3.PerformClick()
        Assert.False(f.Timer1.Enabled)
        Assert.Equal("0", f.seconds1)
        Assert.Equal("0", f.hours1)
        Assert.Equal("Seconds : 0", f.seconds.Text)
        Assert.Equal("Hours : 0", f.hours.Text)
        Assert.True(f.CheckBox1.Enabled AndAlso f.Button1.Enabled)
        Assert.False(f.Button3.Enabled)
    End Sub

    <Fact>
    Public Sub TheAlertShowsItsBalloonOnceWhenTheTextMatchesTheCounter()
        Dim f = ShownForm1()
        f.CheckBox1.Checked = True
        Assert.True(f.TextBox1.Enabled AndAlso f.ComboBox1.Enabled)
        f.ComboBox1.Text = "Seconds"
        f.seconds1 = "5"
        ' The alert compares text, so "05" does not match a counter of 5 while "5" does.
        f.TextBox1.Text = "05"
        Tick(f.Timer2)
        Assert.True(f.CheckBox1.Checked)

        f.TextBox1.Text = "5"
        Tick(f.Timer2)
        ' Showing the balloon unchecks CheckBox1, so the alert fires only once.
        Assert.False(f.CheckBox1.Checked)
        Assert.Equal("Time Reached!", f.NotifyIcon1.BalloonTipTitle)
        Assert.Equal("Your specified time of 5 seconds has been reached!", f.NotifyIcon1.BalloonTipText)
    End Sub

    <Fact>
    Public Sub AMinimizedWindowHidesIntoTheTrayAndOpenShowsIt()
        Dim f = ShownForm1()
        f.WindowState = FormWindowState.Minimized
        Assert.True(WaitFor(Function() f.WindowState = FormWindowState.Minimized))
        ' Timer2 hides a minimized form; WaitFor first lets the window manager confirm the
        ' minimized state.
        Tick(f.Timer2)
        Assert.False(f.Visible)

        f.OpenToolStripMenuItem.PerformClick()
        Assert.True(f.Visible)
        Assert.True(WaitFor(Function() f.WindowState = FormWindowState.Normal))
    End Sub

    <Fact>
    Public Sub TheMinimizePanelsOfTheBorderlessThemesMinimize()
        ' Panel2 and Panel4 are the minimize panels of the two borderless looks, and each is
        ' tested on a fresh Form1.
        Dim panels As Func(Of Global.Timer.Form1, Panel)() = {Function(x) x.Panel2, Function(x) x.Panel4}
        For Each panel In panels
            Dim f = ShownForm1()
            Raise(panel(f), "OnClick", EventArgs.Empty)
            ' The panel's name identifies which panel failed.
            Assert.True(WaitFor(Function() f.WindowState = FormWindowState.Minimized), panel(f).Name)
        Next
    End Sub
End Class
