''' <summary>
''' A stopwatch window that counts elapsed time in string fields and cascades it from seconds up to
''' approximate months and years. Timer1 advances the counters, and Timer2 mirrors them into a
''' summary label and checks the optional alert target. Timer3 drags the borderless window while the
''' mouse is held. The start, pause and stop buttons and the tray menu items switch Timer1 on or off
''' and toggle which controls are usable, so only the actions valid in the current state are
''' enabled. Each action can append a line to Log.txt when the "Log/Allow" setting is "Yes", and the
''' paused time can be saved to the registry and to a text file.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' The counters are Strings but are used as numbers: with late binding, `+=` converts the text
    ''' to a number, adds, and stores the result back as text ("0" + 1 gives "1"). Form1_Load and
    ''' Button3_Click set them to "0" before any counting.
    ''' </summary>
    Public seconds1 As String
    Public minutes1 As String
    Public hours1 As String
    Public days1 As String
    Public months1 As String
    Public years1 As String
    Public millise As String
    Public version As String
    ''' <summary>
    ''' Each tick counts as one second. The rollover checks run in order within the same tick, so
    ''' one tick can carry through every unit. At 0:0:29:23:59:59, the tick makes seconds 60, then
    ''' minutes 60, then hours 24, then days 30, and ends at 0:1:0:0:0:0.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        seconds1 += 1
        seconds.Text = "Seconds : " & seconds1

        If seconds1 = 60 Then
            minutes1 += 1
            minutes.Text = "Minutes : " & minutes1
            seconds1 = 0
            seconds.Text = "Seconds : " & seconds1
        End If

        If minutes1 = 60 Then
            hours1 += 1
            hours.Text = "Hours : " & hours1
            minutes1 = 0
            minutes.Text = "Minutes : " & minutes1
        End If

        If hours1 = 24 Then
            days1 += 1
            days.Text = "Days : " & days1
            hours1 = 0
            hours.Text = "Hours : " & hours1
        End If

        ' A month is taken as exactly 30 days, so a "year" here is 12 × 30 = 360 counted days.
        If days1 = 30 Then
            months1 += 1
            months.Text = "Approx Months : " & months1
            days1 = 0
            days.Text = "Days : " & days1
        End If

        If months1 = 12 Then
            years1 += 1
            years.Text = "Years : " & years1
            months1 = 0
            months.Text = "Approx Months : " & months1
        End If
        ' The tray tooltip shows only hours, minutes and seconds, so days, months and years do not
        ' appear in it.
        NotifyIcon1.Text = "Total Time : " & hours1 & ":" & minutes1 & ":" & seconds1
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Every log entry is appended to Log.txt in the process's current directory rather than
        ' the program folder. Each entry is written as a new line holding the date, the stored
        ' user name and the action.
        If GetSetting("QuametorsTimer", "Log", "Allow") = "Yes" Then

            Dim message As String
            message = "Started Timing"
            My.Computer.FileSystem.WriteAllText(CurDir() & "/Log.txt", vbNewLine & My.Computer.Clock.LocalTime.Date & " : " & GetSetting("QuametorsTimer", "Startup", "Name") & " : " & message, True)

        End If
        ' Start and resume share this handler, and it leaves the counters untouched, so timing
        ' continues from the paused values. The alert controls and the save button stay locked
        ' while the timer runs.
        CheckBox1.Enabled = False
        TextBox1.Enabled = False
        ComboBox1.Enabled = False
        Button4.Enabled = False
        Button1.Text = "Start Timing"
        Timer1.Enabled = True
        Button1.Enabled = False
        Button2.Enabled = True
        Button3.Enabled = True

    End Sub

    ''' <summary>
    ''' Pausing only stops Timer1 and keeps the counters. Button4 (save) is enabled only in this
    ''' paused state.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If GetSetting("QuametorsTimer", "Log", "Allow") = "Yes" Then

            Dim message As String
            message = "Paused Timing"
            My.Computer.FileSystem.WriteAllText(CurDir() & "/Log.txt", vbNewLine & My.Computer.Clock.LocalTime.Date & " : " & GetSetting("QuametorsTimer", "Startup", "Name") & " : " & message, True)

        End If
        CheckBox1.Enabled = False
        TextBox1.Enabled = False
        ComboBox1.Enabled = False
        Button1.Text = "Resume Timing"
        Button4.Enabled = True
        Timer1.Enabled = False
        Button1.Enabled = True
        Button2.Enabled = False
        Button3.Enabled = False
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty theme setting is replaced by "Orb" before the theme is read, so a first run
        ' gets that theme.
        If GetSetting("QuametorsTimer", "Themes", "Selected Theme") = "" Then
            SaveSetting("QuametorsTimer", "Themes", "Selected Theme", "Orb")
        End If

        ' Panel1 and Panel2 serve as the close and minimize controls for the Clean, Chroma, Orb
        ' and LavaFlow themes. Panel3 and Panel4 serve that role for the ScratchLife layout.
        If GetSetting("QuametorsTimer", "Themes", "Selected Theme") = "Clean" Then

            BackgroundImage = My.Resources.Clean
            FormBorderStyle = FormBorderStyle.None
            ShowIcon = False
            Panel1.Enabled = True
            Panel2.Enabled = True
            Label3.Visible = True
            Panel3.Enabled = False
            Panel4.Enabled = False
            Label3.ForeColor = Color.White


        ElseIf GetSetting("QuametorsTimer", "Themes", "Selected Theme") = "Default" Then

            BackgroundImage = My.Resources._Default
            FormBorderStyle = FormBorderStyle.FixedSingle
            ShowIcon = True
            Panel1.Enabled = False
            Panel2.Enabled = False
            Label3.Visible = False
            Panel3.Enabled = False
            Panel4.Enabled = False
            Label3.ForeColor = Color.Black

        ElseIf GetSetting("QuametorsTimer", "Themes", "Selected Theme") = "Chroma" Then

            BackgroundImage = My.Resources.Chroma
            FormBorderStyle = FormBorderStyle.None
            ShowIcon = False
            Panel1.Enabled = True
            Panel2.Enabled = True
            Label3.Visible = True
            Panel3.Enabled = False
            Panel4.Enabled = False
            Label3.ForeColor = Color.Black

        Else

            ' Any theme name not matched above lands here and gets ScratchLife first. The two
            ' checks below then overwrite that for "Orb" or "LavaFlow", so only other names keep
            ' ScratchLife.
            BackgroundImage = My.Resources.ScratchLife
            FormBorderStyle = FormBorderStyle.None
            ShowIcon = False
            Panel1.Enabled = False
            Panel2.Enabled = False
            Label3.Visible = True
            Panel3.Enabled = True
            Panel4.Enabled = True
            Label3.ForeColor = Color.Black

            If GetSetting("QuametorsTimer", "Themes", "Selected Theme") = "Orb" Then

                BackgroundImage = My.Resources.Orb
                FormBorderStyle = FormBorderStyle.None
                ShowIcon = False
                Panel1.Enabled = True
                Panel2.Enabled = True
                Label3.Visible = True
                Panel3.Enabled = False
                Panel4.Enabled = False
                Label3.ForeColor = Color.White

            End If

            If GetSetting("QuametorsTimer", "Themes", "Selected Theme") = "LavaFlow" Then

                BackgroundImage = My.Resources.LavaFlow
                FormBorderStyle = FormBorderStyle.None
                ShowIcon = False
                Panel1.Enabled = True
                Panel2.Enabled = True
                Label3.Visible = True
                Panel3.Enabled = False
                Panel4.Enabled = False
                Label3.ForeColor = Color.White

            End If
        End If
        ' A 2 ms interval makes the drag in Timer3_Tick_1 follow the cursor closely. refpositions
        ' seeds the stored form and cursor positions so the first drag tick has a baseline.
        Timer3.Interval = 2
        refpositions()
        ' The counters are set to "0" before the optional auto-start below, so timing begins from
        ' zero.
        seconds1 = "0"
        minutes1 = "0"
        hours1 = "0"
        days1 = "0"
        months1 = "0"
        years1 = "0"
        TextBox1.Enabled = False
        ComboBox1.Enabled = False
        ' This flag is read under the application name "Quametors Timer 8", not the
        ' "QuametorsTimer" used by every other setting here, so whatever writes it must use that
        ' name. When set, timing starts at load and the window starts minimized, which Timer2 then
        ' hides into the tray.
        If GetSetting("Quametors Timer 8", "Startup", "Start") = "True" Then
            WindowState = FormWindowState.Minimized
            If GetSetting("QuametorsTimer", "Log", "Allow") = "Yes" Then

                Dim message As String
                message = "Started Timing"
                My.Computer.FileSystem.WriteAllText(CurDir() & "/Log.txt", vbNewLine & My.Computer.Clock.LocalTime.Date & " : " & GetSetting("QuametorsTimer", "Startup", "Name") & " : " & message, True)

            End If

            ' This runs the same steps as Button1_Click, inlined here so timing starts without a
            ' click.
            millise = 0
            CheckBox1.Enabled = False
            TextBox1.Enabled = False
            ComboBox1.Enabled = False
            Button4.Enabled = False
            Button1.Text = "Start Timing"
            Timer1.Enabled = True
            Button1.Enabled = False
            Button2.Enabled = True
            Button3.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Stop clears every counter and label and returns to the idle state. It re-enables CheckBox1,
    ''' so an alert target can be set before the next start.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If GetSetting("QuametorsTimer", "Log", "Allow") = "Yes" Then

            Dim message As String
            message = "Stopped Timing"
            My.Computer.FileSystem.WriteAllText(CurDir() & "/Log.txt", vbNewLine & My.Computer.Clock.LocalTime.Date & " : " & GetSetting("QuametorsTimer", "Startup", "Name") & " : " & message, True)

        End If

        CheckBox1.Enabled = True
        TextBox1.Enabled = False
        ComboBox1.Enabled = False
        Button4.Enabled = False
        Button1.Enabled = True
        Button2.Enabled = False
        Button3.Enabled = False
        StartTimingToolStripMenuItem.Enabled = True
        PauseTimingToolStripMenuItem.Enabled = False
        milliseconds = "0"
        seconds1 = "0"
        minutes1 = "0"
        hours1 = "0"
        days1 = "0"
        months1 = "0"
        years1 = "0"
        seconds.Text = "Seconds : " & seconds1
        minutes.Text = "Minutes : " & minutes1
        hours.Text = "Hours : " & hours1
        days.Text = "Days : " & days1
        months.Text = "Approx Months : " & months1
        years.Text = "Years : " & years1
        Timer1.Enabled = False
    End Sub

    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseClick

    End Sub

    ''' <summary>
    ''' Restoring needs both calls, because Timer2 hides the form whenever it is minimized.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        Show()
        WindowState = FormWindowState.Normal
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick

        ' Label2 shows the full years:months:days:hours:minutes:seconds value on every Timer2
        ' tick, whatever the running state.
        Label2.Text = years1 & ":" & months1 & ":" & days1 & ":" & hours1 & ":" & minutes1 & ":" & seconds1
        If CheckBox1.Checked = True Then
            'The time has been checked, so be prepared to notify the user
            'Alas, we shall need to check which time form is selected.

            If ComboBox1.Text = "Seconds" Then
                Dim secondss As String
                secondss = TextBox1.Text
                ' Both sides are Strings here, so this is a text comparison and not a numeric one:
                ' a target of "05" never equals the counter "5". Unchecking the box afterwards
                ' makes the balloon fire once, and through CheckBox1_CheckedChanged it also
                ' disables the target inputs.
                If seconds1 = secondss Then
                    'Alert the user
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Time Reached!"
                    NotifyIcon1.BalloonTipText = "Your specified time of " & secondss & " seconds has been reached!"
                    NotifyIcon1.ShowBalloonTip(1)
                    CheckBox1.Checked = False
                End If
            End If

            If ComboBox1.Text = "Minutes" Then
                Dim minutess As String
                minutess = TextBox1.Text
                ' The minutes, hours, days, months and years cases work the same way against their
                ' own counter, and each fires at the first moment that unit's counter shows the
                ' target text.
                If minutes1 = minutess Then
                    'Alert the user
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Time Reached!"
                    NotifyIcon1.BalloonTipText = "Your specified time of " & minutess & " minutes has been reached!"
                    NotifyIcon1.ShowBalloonTip(1)
                    CheckBox1.Checked = False
                End If
            End If

            If ComboBox1.Text = "Hours" Then
                Dim hourss As String
                hourss = TextBox1.Text
                If hours1 = hourss Then
                    'Alert the user
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Time Reached!"
                    NotifyIcon1.BalloonTipText = "Your specified time of " & hourss & " hours has been reached!"
                    NotifyIcon1.ShowBalloonTip(1)
                    CheckBox1.Checked = False
                End If
            End If

            If ComboBox1.Text = "Days" Then
                Dim dayss As String
                dayss = TextBox1.Text
                If days1 = dayss Then
                    'Alert the user
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Time Reached!"
                    NotifyIcon1.BalloonTipText = "Your specified time of " & dayss & " days has been reached!"
                    NotifyIcon1.ShowBalloonTip(1)
                    CheckBox1.Checked = False
                End If
            End If

            If ComboBox1.Text = "Months" Then
                Dim monthss As String
                monthss = TextBox1.Text
                If months1 = monthss Then
                    'Alert the user
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Time Reached!"
                    NotifyIcon1.BalloonTipText = "Your specified time of " & monthss & " months has been reached!"
                    NotifyIcon1.ShowBalloonTip(1)
                    CheckBox1.Checked = False
                End If
            End If

            If ComboBox1.Text = "Years" Then
                Dim yearss As String
                yearss = TextBox1.Text
                If years1 = yearss Then
                    'Alert the user
                    NotifyIcon1.BalloonTipIcon = ToolTipIcon.Info
                    NotifyIcon1.BalloonTipTitle = "Time Reached!"
                    NotifyIcon1.BalloonTipText = "Your specified time of " & yearss & " years has been reached!"
                    NotifyIcon1.ShowBalloonTip(1)
                    CheckBox1.Checked = False
                End If
            End If
        End If

        ' Minimizing by any route, including Panel2, Panel4 and the start-up path, ends here. The
        ' form is hidden so it lives only in the tray until restored.
        If WindowState = FormWindowState.Minimized Then
            Hide()
        End If

    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click
        Show()
        WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' `End` stops the program at once, without running the normal form-closing events.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Dim strcontents As String
        Dim path As String
        Dim writer As System.IO.StreamWriter

        If GetSetting("QuametorsTimer", "Log", "Allow") = "Yes" Then
            'Log files! Use these to debug!
            Dim message As String
            message = "Saved Time"
            My.Computer.FileSystem.WriteAllText(CurDir() & "/Log.txt", vbNewLine & My.Computer.Clock.LocalTime.Date & " : " & GetSetting("QuametorsTimer", "Startup", "Name") & " : " & message, True)

        End If
        ' The registry copy is written before the folder dialog, so it is saved even when the
        ' dialog is cancelled.
        SaveSetting("QuametorsTimer", "SavedTime", "Years", years1)
        SaveSetting("QuametorsTimer", "SavedTime", "Months", months1)
        SaveSetting("QuametorsTimer", "SavedTime", "Hours", hours1)
        SaveSetting("QuametorsTimer", "SavedTime", "Days", days1)
        SaveSetting("QuametorsTimer", "SavedTime", "Minutes", minutes1)
        SaveSetting("QuametorsTimer", "SavedTime", "Seconds", seconds1)
        If FolderBrowserDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        'Save to file
        strcontents = hours1 & ":" & minutes1 & ":" & seconds1
        ' The file name is the current second times the current hour. At 14:05:30 it is 30 × 14 =
        ' 420, giving "420.txt". Any time with hour 0 or second 0 gives "0.txt", and names repeat
        ' through the day, so a later save with the same name adds its line to that file.
        path = My.Computer.Clock.LocalTime.TimeOfDay.Seconds * My.Computer.Clock.LocalTime.TimeOfDay.Hours
        ' The second argument `True` opens the file in append mode, so it is created if absent and
        ' otherwise extended.
        writer = New System.IO.StreamWriter(FolderBrowserDialog1.SelectedPath & "/" & path & ".txt", True)
        writer.Write(vbNewLine & "Time : [hours/minutes/seconds]" & strcontents & "           " & My.Computer.Clock.LocalTime.Date)
        writer.Close()
        ' The path is written with "/" but shown with "\". Windows accepts both, so the check and
        ' the message refer to the same file.
        If My.Computer.FileSystem.FileExists(FolderBrowserDialog1.SelectedPath & "/" & path & ".txt") Then
            MsgBox("File Saved in : " & FolderBrowserDialog1.SelectedPath & "\" & path & ".txt")
        Else
            MsgBox("File save failed!")
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        'Form is checked, enable textboxes and combobox
        If CheckBox1.Checked = True Then
            TextBox1.Enabled = True
            ComboBox1.Enabled = True
        Else
            TextBox1.Enabled = False
            ComboBox1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' millise steps 0, 10, …, 90 and wraps to 0 when it reaches 100. No `Handles` clause ties this
    ''' method to a timer.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        millise += 10
        If millise = 100 Then
            millise = 0
        End If
    End Sub
    ''' <summary>
    ''' oloc and ocur are the form location and cursor position from the last sample. A drag moves
    ''' the form by the cursor's change since then.
    ''' </summary>
    Private oloc, ocur As Point
    Private Sub refpositions()
        oloc = Me.Location
        ocur = Cursor.Position
    End Sub

    Private Sub Timer3_Tick_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' The form moves by the cursor's offset since the last sample. With the form at (100,100)
        ' and the cursor moving from (150,120) to (160,125), the form goes to (110,105).
        ' Resampling right after keeps each step relative, so offsets never add up twice.
        Location = oloc - ocur + Cursor.Position
        refpositions()
    End Sub

    ''' <summary>
    ''' Holding the mouse on the form starts the drag loop, and this replaces the title-bar drag
    ''' that the borderless themes lack. Resampling here stops the first tick from jumping by any
    ''' cursor movement made before the press.
    ''' </summary>
    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        Timer3.Enabled = True
        Timer3.Start()
        refpositions()
    End Sub

    Private Sub Form1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        Timer3.Stop()
        refpositions()
    End Sub

    ''' <summary>
    ''' Minimizing here relies on Timer2 to then hide the window into the tray.
    ''' </summary>
    Private Sub Panel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Panel2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel2.MouseHover
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    ''' <summary>
    ''' Panel1 and Panel3 act as close buttons and end the program immediately with `End`.
    ''' </summary>
    Private Sub Panel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel1.Click
        End
    End Sub

    Private Sub Panel1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel1.MouseClick

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Only the labels are loaded from the registry, not the counters. The next Timer1 tick
    ''' therefore overwrites them from the in-memory values, and a saved time cannot be resumed this
    ''' way.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        If GetSetting("QuametorsTimer", "Log", "Allow") = "Yes" Then

            Dim message As String
            message = "Opened Time"
            My.Computer.FileSystem.WriteAllText(CurDir() & "/Log.txt", vbNewLine & My.Computer.Clock.LocalTime.Date & " : " & GetSetting("QuametorsTimer", "Startup", "Name") & " : " & message, True)

        End If
        years.Text = "Years : " & GetSetting("QuametorsTimer", "SavedTime", "Years")
        months.Text = "Approx Months : " & GetSetting("QuametorsTimer", "SavedTime", "Months")
        days.Text = "Days : " & GetSetting("QuametorsTimer", "SavedTime", "Days")
        hours.Text = "Hours : " & GetSetting("QuametorsTimer", "SavedTime", "Hours")
        minutes.Text = "Minutes : " & GetSetting("QuametorsTimer", "SavedTime", "Minutes")
        seconds.Text = "Seconds : " & GetSetting("QuametorsTimer", "SavedTime", "Seconds")
    End Sub

    ''' <summary>
    ''' milliseconds counts 0 to 100 inclusive and then wraps to "0". Button3_Click is what resets
    ''' it to "0".
    ''' </summary>
    Public milliseconds As String
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' This check compares text, while the `+= 1` below adds numerically and stores the result
        ' back as text.
        If milliseconds = "100" Then
            milliseconds = "0"
        Else
            milliseconds += 1
        End If
    End Sub

    ''' <summary>
    ''' The About, problem and Options windows open through their default form instances, so
    ''' repeated clicks reuse the same instance.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        About.Show()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        problem.Show()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Options.Show()
    End Sub

    Private Sub Panel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel3.Click
        End
    End Sub

    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

    End Sub

    Private Sub Panel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel4.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub Panel4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel4.Paint

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub NotifyIcon1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseMove

    End Sub

    ''' <summary>
    ''' This handler behaves like Button2_Click and also keeps the tray menu in step, disabling
    ''' Pause and relabelling Start as "Resume Timing".
    ''' </summary>
    Private Sub PauseTimingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseTimingToolStripMenuItem.Click
        If GetSetting("QuametorsTimer", "Log", "Allow") = "Yes" Then

            Dim message As String
            message = "Paused Timing"
            My.Computer.FileSystem.WriteAllText(CurDir() & "/Log.txt", vbNewLine & My.Computer.Clock.LocalTime.Date & " : " & GetSetting("QuametorsTimer", "Startup", "Name") & " : " & message, True)

        End If
        CheckBox1.Enabled = False
        TextBox1.Enabled = False
        ComboBox1.Enabled = False
        Button1.Text = "Resume Timing"
        StartTimingToolStripMenuItem.Text = "Resume Timing"
        Button4.Enabled = True
        Timer1.Enabled = False
        Button1.Enabled = True
        Button2.Enabled = False
        PauseTimingToolStripMenuItem.Enabled = False
        StartTimingToolStripMenuItem.Enabled = True
        Button3.Enabled = False
    End Sub

    ''' <summary>
    ''' This handler behaves like Button1_Click and also switches the tray menu, disabling Start and
    ''' enabling Pause while the timer runs.
    ''' </summary>
    Private Sub StartTimingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartTimingToolStripMenuItem.Click

        If GetSetting("QuametorsTimer", "Log", "Allow") = "Yes" Then

            Dim message As String
            message = "Started Timing"
            My.Computer.FileSystem.WriteAllText(CurDir() & "/Log.txt", vbNewLine & My.Computer.Clock.LocalTime.Date & " : " & GetSetting("QuametorsTimer", "Startup", "Name") & " : " & message, True)

        End If
        CheckBox1.Enabled = False
        TextBox1.Enabled = False
        ComboBox1.Enabled = False
        Button4.Enabled = False
        Button1.Text = "Start Timing"
        StartTimingToolStripMenuItem.Text = "Start Timing"
        Timer1.Enabled = True
        Button1.Enabled = False
        Button2.Enabled = True
        StartTimingToolStripMenuItem.Enabled = False
        PauseTimingToolStripMenuItem.Enabled = True
        Button3.Enabled = True
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub
End Class
