''' <summary>
''' Checks Log.txt in the working folder: actions add lines only while the Log/Allow setting is
''' "Yes", and Display Log File shows the file's text, or an empty box when no file exists.
''' </summary>
Public Class LogTests

    <Fact>
    Public Sub ActionsAppendTheirDatedLinesOnlyWhileLoggingIsAllowed()
        Dim f = ShownForm1()
        Dim log = IO.Path.Combine(CurDir(), "Log.txt")
        SaveSetting("QuametorsTimer", "Log", "Allow", "No")
        f.Button1.PerformClick()
        Assert.False(IO.File.Exists(log))

        SaveSetting("QuametorsTimer", "Log", "Allow", "Yes")
        f.Button2.PerformClick()
        f.Button1.PerformClick()
        Dim day = CStr(Today)
        ' Each line is written with a leading vbNewLine, so the file starts with a line break.
        ' Lines follow the order of the actions, so the pause line comes before the start line.
        Assert.Equal(vbNewLine & day & " :  : Paused Timing" & vbNewLine & day & " :  : Started Timing", IO.File.ReadAllText(log))
    End Sub

    <Fact>
    Public Sub DisplayLogFileShowsLogTxtOrNothingBeforeTheFirstLineAndCloses()
        Dim f = ShownForm1()
        Dim errors As New List(Of String)
        ' Any modal dialog that opens while a missing log is shown is recorded as an error and
        ' closed, so the test fails rather than hangs.
        Answering(Sub(dialog)
                      errors.Add(dialog.Text)
                      dialog.Close()
                  End Sub, Sub() f.Button8.PerformClick())
        Assert.Empty(errors)
        Assert.Equal("", Forms.problem.TextBox1.Text)
        Forms.problem.Close()

        IO.File.WriteAllText(IO.Path.Combine(CurDir(), "Log.txt"), "one" & vbNewLine & "two")
        f.Button8.PerformClick()
        Dim p = Forms.problem
        Assert.True(p.Visible)
        Assert.Equal("one" & vbNewLine & "two", p.TextBox1.Text)
        p.Button1.PerformClick()
        Assert.True(p.IsDisposed)
    End Sub
End Class
