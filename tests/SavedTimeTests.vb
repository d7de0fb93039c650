''' <summary>
''' Checks that Save stores the six counter values as settings and adds the time to a text file in
''' the chosen folder. Also checks that Open Recent Time shows the saved values without changing the
''' counters.
''' </summary>
Public Class SavedTimeTests

    <Fact>
    Public Sub SaveStoresTheSixValuesAndAddsTheTimeToAFileInTheChosenFolder()
        Dim f = ShownForm1()
        Dim folder = CurDir()
        f.Button1.PerformClick()
        f.Button2.PerformClick()
        f.years1 = "1" : f.months1 = "2" : f.days1 = "3" : f.hours1 = "4" : f.minutes1 = "5" : f.seconds1 = "6"
        f.FolderBrowserDialog1.SelectedPath = folder
        ' The first save is cancelled at the folder dialog, using Cancel or, if the dialog has
        ' none, OK, and no text file may appear.
        Answering(Sub(dialog) Call If(Button(dialog, "Cancel"), Button(dialog, "OK")).PerformClick(), Sub() f.Button4.PerformClick())
        Assert.Empty(IO.Directory.GetFiles(folder, "*.txt"))

        ' Files already named as the next few seconds' saves would be named.
        Dim now = Date.Now
        ' A save's file name is the second multiplied by the hour, so 5 seconds past 14:00 gives
        ' 70.txt. Files are pre-written for the next three seconds, and Distinct drops repeated
        ' names, as at hour 0, where every name is 0.txt.
        Dim earlier = Enumerable.Range(0, 3).Select(Function(i) now.AddSeconds(i)).Select(Function(t) IO.Path.Combine(folder, t.Second * t.Hour & ".txt")).Distinct().ToList()
        earlier.ForEach(Sub(file) IO.File.WriteAllText(file, "earlier"))
        Answering(Sub(dialog) Button(dialog, "OK").PerformClick(), Sub() f.Button4.PerformClick())

        Dim values = {"Years", "Months", "Days", "Hours", "Minutes", "Seconds"}.Select(Function(k) GetSetting("QuametorsTimer", "SavedTime", k))
        Assert.Equal({"1", "2", "3", "4", "5", "6"}, values)
        Assert.All(earlier, Sub(file) Assert.StartsWith("earlier", IO.File.ReadAllText(file)))
        ' Exactly one file changed: the one whose text is no longer just "earlier".
        Dim saved = Assert.Single(IO.Directory.GetFiles(folder, "*.txt"), Function(file) IO.File.ReadAllText(file) <> "earlier")
        ' The save appended to an existing file rather than replacing it, and the time line joins
        ' hours, minutes and seconds with colons: 4:5:6.
        Assert.Contains("earlier" & vbNewLine & "Time : [hours/minutes/seconds]4:5:6", IO.File.ReadAllText(saved))
    End Sub

    <Fact>
    Public Sub OpenRecentTimeShowsTheSavedValuesAndTheCountersKeepTheirs()
        Fresh()
        For Each k In {"Years", "Months", "Days", "Hours", "Minutes", "Seconds"}
            ' Each saved value is the length of its key, so Years is 5, Months 6 and Seconds 7,
            ' all different from the counters.
            SaveSetting("QuametorsTimer", "SavedTime", k, k.Length.ToString())
        Next
        Dim f = Forms.Form1
        f.Show()
        f.seconds1 = "9"
        f.Button5.PerformClick()
        Assert.Equal("Years : 5", f.years.Text)
        Assert.Equal("Approx Months : 6", f.months.Text)
        Assert.Equal("Seconds : 7", f.seconds.Text)
        ' Showing the saved time leaves seconds1 at the 9 it was given.
        Assert.Equal("9", f.seconds1)
    End Sub
End Class
