''' <summary>
''' Checks that Form1's Button6 opens About showing the title and Form1's assembly version, and that
''' Button1 disposes About while Form1 stays visible.
''' </summary>
Public Class AboutTests

    <Fact>
    Public Sub AboutShowsTheNameAndTheAssemblysVersionAndCloses()
        Dim f = ShownForm1()
        f.Button6.PerformClick()
        Dim a = Forms.About
        Assert.True(a.Visible)
        Assert.Equal("Quametors Timer 9", a.Label1.Text)
        Assert.Equal("Version : " & GetType(Global.Timer.Form1).Assembly.GetName().Version.ToString(), a.Label2.Text)
        a.Button1.PerformClick()
        Assert.True(a.IsDisposed)
        Assert.True(f.Visible)
    End Sub
End Class
