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
        Me.seconds = New System.Windows.Forms.Label()
        Me.minutes = New System.Windows.Forms.Label()
        Me.hours = New System.Windows.Forms.Label()
        Me.days = New System.Windows.Forms.Label()
        Me.months = New System.Windows.Forms.Label()
        Me.years = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PauseTimingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartTimingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'seconds
        '
        Me.seconds.AutoSize = True
        Me.seconds.BackColor = System.Drawing.Color.Transparent
        Me.seconds.ForeColor = System.Drawing.Color.Black
        Me.seconds.Location = New System.Drawing.Point(417, 95)
        Me.seconds.Name = "seconds"
        Me.seconds.Size = New System.Drawing.Size(58, 13)
        Me.seconds.TabIndex = 0
        Me.seconds.Text = "Seconds : "
        Me.ToolTip1.SetToolTip(Me.seconds, "Number of seconds the timer has been timing")
        '
        'minutes
        '
        Me.minutes.AutoSize = True
        Me.minutes.BackColor = System.Drawing.Color.Transparent
        Me.minutes.ForeColor = System.Drawing.Color.Black
        Me.minutes.Location = New System.Drawing.Point(355, 95)
        Me.minutes.Name = "minutes"
        Me.minutes.Size = New System.Drawing.Size(53, 13)
        Me.minutes.TabIndex = 1
        Me.minutes.Text = "Minutes : "
        Me.ToolTip1.SetToolTip(Me.minutes, "Number of minutes the timer has been timing")
        '
        'hours
        '
        Me.hours.AutoSize = True
        Me.hours.BackColor = System.Drawing.Color.Transparent
        Me.hours.ForeColor = System.Drawing.Color.Black
        Me.hours.Location = New System.Drawing.Point(286, 95)
        Me.hours.Name = "hours"
        Me.hours.Size = New System.Drawing.Size(44, 13)
        Me.hours.TabIndex = 2
        Me.hours.Text = "Hours : "
        Me.ToolTip1.SetToolTip(Me.hours, "Number of hours the timer has been timing")
        '
        'days
        '
        Me.days.AutoSize = True
        Me.days.BackColor = System.Drawing.Color.Transparent
        Me.days.ForeColor = System.Drawing.Color.Black
        Me.days.Location = New System.Drawing.Point(209, 95)
        Me.days.Name = "days"
        Me.days.Size = New System.Drawing.Size(40, 13)
        Me.days.TabIndex = 3
        Me.days.Text = "Days : "
        Me.ToolTip1.SetToolTip(Me.days, "Number of days the timer has been timing")
        '
        'months
        '
        Me.months.AutoSize = True
        Me.months.BackColor = System.Drawing.Color.Transparent
        Me.months.ForeColor = System.Drawing.Color.Black
        Me.months.Location = New System.Drawing.Point(90, 95)
        Me.months.Name = "months"
        Me.months.Size = New System.Drawing.Size(87, 13)
        Me.months.TabIndex = 5
        Me.months.Text = "Approx Months : "
        Me.ToolTip1.SetToolTip(Me.months, "Number of months the timer has been timing")
        '
        'years
        '
        Me.years.AutoSize = True
        Me.years.BackColor = System.Drawing.Color.Transparent
        Me.years.ForeColor = System.Drawing.Color.Black
        Me.years.Location = New System.Drawing.Point(12, 95)
        Me.years.Name = "years"
        Me.years.Size = New System.Drawing.Size(43, 13)
        Me.years.TabIndex = 6
        Me.years.Text = "Years : "
        Me.ToolTip1.SetToolTip(Me.years, "Number of years the timer has been timing")
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(12, 34)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Start Timing"
        Me.ToolTip1.SetToolTip(Me.Button1, "Starts timing")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(12, 63)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 23)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Pause Timing"
        Me.ToolTip1.SetToolTip(Me.Button2, "Pauses the timer")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(93, 34)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 9
        Me.Button3.Text = "Stop Timing"
        Me.ToolTip1.SetToolTip(Me.Button3, "Stops and resets the clock")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Total Time : 0"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripMenuItem, Me.PauseTimingToolStripMenuItem, Me.StartTimingToolStripMenuItem, Me.ToolStripSeparator1, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(148, 98)
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.OpenToolStripMenuItem.Text = "Open"
        '
        'PauseTimingToolStripMenuItem
        '
        Me.PauseTimingToolStripMenuItem.Name = "PauseTimingToolStripMenuItem"
        Me.PauseTimingToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.PauseTimingToolStripMenuItem.Text = "Pause Timing"
        '
        'StartTimingToolStripMenuItem
        '
        Me.StartTimingToolStripMenuItem.Name = "StartTimingToolStripMenuItem"
        Me.StartTimingToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.StartTimingToolStripMenuItem.Text = "Start Timing"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(144, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(147, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(501, 38)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(81, 17)
        Me.CheckBox1.TabIndex = 10
        Me.CheckBox1.Text = "Alert After : "
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "If this is checked, you will be alerted after a certain amount of time")
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(587, 37)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.TextBox1, "Amount of time to be alerted after")
        '
        'ComboBox1
        '
        Me.ComboBox1.ForeColor = System.Drawing.Color.Black
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Seconds", "Minutes", "Hours", "Days", "Weeks", "Months", "Years"})
        Me.ComboBox1.Location = New System.Drawing.Point(693, 36)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 12
        Me.ComboBox1.Text = "Seconds"
        Me.ToolTip1.SetToolTip(Me.ComboBox1, "Form of amount of time to be alerted after")
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel1.Location = New System.Drawing.Point(781, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(33, 21)
        Me.Panel1.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.Panel1, "Close")
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel2.Location = New System.Drawing.Point(720, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(30, 21)
        Me.Panel2.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Panel2, "Minimize")
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel3.Location = New System.Drawing.Point(6, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(14, 16)
        Me.Panel3.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.Panel3, "Close")
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Transparent
        Me.Panel4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel4.Location = New System.Drawing.Point(44, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(11, 16)
        Me.Panel4.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.Panel4, "Minimize")
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.ForeColor = System.Drawing.Color.Black
        Me.Button4.Location = New System.Drawing.Point(93, 63)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(75, 23)
        Me.Button4.TabIndex = 14
        Me.Button4.Text = "Save Time!"
        Me.ToolTip1.SetToolTip(Me.Button4, "Saves the current time")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Yellow
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(291, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 24)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "0:0:0:0:0:0:0"
        Me.ToolTip1.SetToolTip(Me.Label2, "Total Time this program has been timing")
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(174, 34)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(111, 23)
        Me.Button5.TabIndex = 18
        Me.Button5.Text = "Open Recent Time"
        Me.ToolTip1.SetToolTip(Me.Button5, "Opens the last saved time")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(420, 63)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 23)
        Me.Button6.TabIndex = 19
        Me.Button6.Text = "About"
        Me.ToolTip1.SetToolTip(Me.Button6, "View info about this program")
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(174, 63)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(111, 23)
        Me.Button8.TabIndex = 21
        Me.Button8.Text = "Display Log File"
        Me.ToolTip1.SetToolTip(Me.Button8, "Displays the log")
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(420, 34)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 22
        Me.Button9.Text = "Options"
        Me.ToolTip1.SetToolTip(Me.Button9, "Edit options for this program")
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(333, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(121, 15)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Quametors Timer 9"
        '
        'Timer3
        '
        Me.Timer3.Interval = 2
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.Timer.My.Resources.Resources.Clean
        Me.ClientSize = New System.Drawing.Size(819, 123)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.minutes)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.months)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.years)
        Me.Controls.Add(Me.days)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.hours)
        Me.Controls.Add(Me.seconds)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Opacity = 0.95R
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quametors Timer 9"
        Me.TransparencyKey = System.Drawing.Color.LavenderBlush
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents seconds As System.Windows.Forms.Label
    Friend WithEvents minutes As System.Windows.Forms.Label
    Friend WithEvents hours As System.Windows.Forms.Label
    Friend WithEvents days As System.Windows.Forms.Label
    Friend WithEvents months As System.Windows.Forms.Label
    Friend WithEvents years As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PauseTimingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartTimingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
