''' <summary>
''' Checks that Options' Apply saves the theme and the log choice and restyles Form1, that an
''' unknown theme name still gets a borderless look, and that Options opens showing the saved
''' settings with Apply disabled.
''' </summary>
Public Class OptionsTests

    <Fact>
    Public Sub ApplySavesTheThemeAndTheLogChoiceAndRestylesForm1()
        Dim f = ShownForm1()
        Dim o = Forms.Options
        o.Show()
        o.ComboBox1.SelectedItem = "Default"
        ' "Default" is the bordered look: a fixed border with an icon, Label3 hidden, and all of
        ' the borderless theme panels disabled.
        o.CheckBox1.Checked = False
        o.Button1.PerformClick()
        Assert.Equal("Default", GetSetting("QuametorsTimer", "Themes", "Selected Theme"))
        Assert.Equal("No", GetSetting("QuametorsTimer", "Log", "Allow"))
        Assert.Equal(FormBorderStyle.FixedSingle, f.FormBorderStyle)
        Assert.True(f.ShowIcon)
        Assert.False(f.Label3.Visible OrElse f.Panel1.Enabled OrElse f.Panel2.Enabled)
    End Sub

    <Fact>
    Public Sub AnUnknownThemeFallsThroughToTheScratchLifeLook()
        Dim f = ShownForm1()
        Dim o = Forms.Options
        o.Show()
        o.ComboBox1.Text = "Nonesuch"
        ' Turning the box off and back on leaves it checked, and Apply then saves "Yes".
        o.CheckBox1.Checked = False
        o.CheckBox1.Checked = True
        o.Button1.PerformClick()
        Assert.Equal("Yes", GetSetting("QuametorsTimer", "Log", "Allow"))
        Assert.True(f.Panel3.Enabled AndAlso f.Panel4.Enabled AndAlso f.Label3.Visible)
        Assert.False(f.Panel1.Enabled OrElse f.Panel2.Enabled)
        Assert.Equal(Color.Black, f.Label3.ForeColor)
    End Sub

    <Fact>
    Public Sub OptionsShowsTheSavedThemeAndStartupFlagWithApplyDisabledAndCloses()
        Fresh()
        SaveSetting("QuametorsTimer", "Themes", "Selected Theme", "Chroma")
        ' The startup flag is kept under the app name "Quametors Timer 8", not "QuametorsTimer".
        SaveSetting("Quametors Timer 8", "Startup", "Start", "True")
        Dim o = Forms.Options
        o.Show()
        Assert.Equal("Chroma", o.ComboBox1.Text)
        Assert.True(o.CheckBox2.Checked)
        Assert.False(o.Button1.Enabled)
        o.Button2.PerformClick()
        Assert.True(o.IsDisposed)
    End Sub
End Class
