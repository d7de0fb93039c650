Imports System.Reflection

''' <summary>
''' Checks that the application's main form is the default Form1, and that a first show with no
''' saved theme stores "Orb" and gives the borderless look with white Label3.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub TheApplicationStartsForm1AndTheFirstLoadStoresOrbWithItsLook()
        Fresh()
        Dim app As New Global.Timer.My.MyApplication()
        Dim flags = BindingFlags.NonPublic Or BindingFlags.Instance
        ' OnCreateMainForm is protected, so it is called through reflection to set MainForm as a
        ' real start would.
        app.GetType().GetMethod("OnCreateMainForm", flags).Invoke(app, Nothing)
        Dim main = CType(app.GetType().GetProperty("MainForm", flags).GetValue(app), Form)
        Assert.Same(Forms.Form1, main)

        main.Show()
        Assert.Equal("Orb", GetSetting("QuametorsTimer", "Themes", "Selected Theme"))
        Dim f = Forms.Form1
        Assert.Equal(FormBorderStyle.None, f.FormBorderStyle)
        Assert.True(f.Panel1.Enabled AndAlso f.Panel2.Enabled)
        Assert.False(f.Panel3.Enabled OrElse f.Panel4.Enabled)
        Assert.Equal(Color.White, f.Label3.ForeColor)
    End Sub
End Class
