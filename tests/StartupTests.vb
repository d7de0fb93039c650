''' <summary>
''' Checks that Apply with the startup box checked sets the flag and copies the program into the
''' Startup folder. Also checks that Form1 then starts timing and minimizes itself, and that
''' clearing the box removes the copy.
''' </summary>
Public Class StartupTests
    Private Const Copy = "C:/Documents and Settings/All Users/Start Menu/Programs/Startup/Timer.exe"

    <Fact>
    Public Sub ApplyCopiesTheProgramIntoStartupAndAStartWithTheFlagTimesMinimized()
        ' The working folder is not the program's own, and holds no Timer.exe.
        Dim folder = Fresh()
        Dim o = Forms.Options
        o.Show()
        o.CheckBox2.Checked = True
        o.Button1.PerformClick()
        Assert.Equal("True", GetSetting("Quametors Timer 8", "Startup", "Start"))
        ' Off Windows "C:/..." is not a rooted path, so Path.Combine places it under the working
        ' folder.
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, Copy)))
        ' Applying again while the copy already exists must succeed and keep the copy.
        o.CheckBox2.Checked = False
        o.CheckBox2.Checked = True
        o.Button1.PerformClick()
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, Copy)))

        Dim f = Forms.Form1
        f.Show()
        Assert.True(f.Timer1.Enabled)
        Assert.True(WaitFor(Function() f.WindowState = FormWindowState.Minimized))

        o.CheckBox2.Checked = False
        o.Button1.PerformClick()
        Assert.Equal("False", GetSetting("Quametors Timer 8", "Startup", "Start"))
        Assert.False(IO.File.Exists(IO.Path.Combine(folder, Copy)))
    End Sub
End Class
