''' <summary>
''' Keeps the theme, logging and run-at-startup choices with GetSetting and SaveSetting, and applies
''' the chosen theme straight to the main form. Load fills the controls from the saved values and
''' leaves Apply disabled; any change to a check box or the theme list enables it again. Apply may
''' first log to Log.txt in the working directory, then saves the choices and re-reads the saved
''' theme to restyle Form1. Last, it copies the program into the startup folder or deletes that
''' copy. Theme and log values use the application name QuametorsTimer and the startup flag uses
''' Quametors Timer 8, so each read must use the same name as its write.
''' </summary>
Public Class Options

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes without saving, so changes made since the last Apply are dropped.
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' This reads the log flag saved earlier, because the new one is saved below. Unchecking
        ' logging and applying still writes this entry, while turning logging on does not log that
        ' Apply.
        If GetSetting("QuametorsTimer", "Log", "Allow") = "Yes" Then
            ' The text is appended, and the leading newline puts each entry on its own line. Only
            ' the date part of the local time is written, followed by the name saved under
            ' Startup.
            My.Computer.FileSystem.WriteAllText(CurDir() + "/Log.txt", vbNewLine + My.Computer.Clock.LocalTime.Date + " : " + GetSetting("QuametorsTimer", "Startup", "Name") + " : " + "Applied New Options", True)
        End If
        ' The theme is saved before it is checked, so the restyling below works from the stored
        ' value, not from the combo box.
        SaveSetting("QuametorsTimer", "Themes", "Selected Theme", ComboBox1.Text)
        If CheckBox1.Checked = True Then
            SaveSetting("QuametorsTimer", "Log", "Allow", "Yes")
        Else
            SaveSetting("QuametorsTimer", "Log", "Allow", "No")
        End If
        ' An empty theme text falls back to Orb.
        If GetSetting("QuametorsTimer", "Themes", "Selected Theme") = "" Then
            SaveSetting("QuametorsTimer", "Themes", "Selected Theme", "Orb")
        End If
        ' Clean, Default and Chroma are matched exactly. Any other name falls through to the
        ' ScratchLife look, which Orb and LavaFlow then overwrite. For example, Orb first sets the
        ' ScratchLife image and panels and then replaces every one of those properties.
        If GetSetting("QuametorsTimer", "Themes", "Selected Theme") = "Clean" Then
            ' Form1 is the default instance of the main form, so the open window changes at once.
            Form1.BackgroundImage = My.Resources.Clean
            Form1.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Form1.ShowIcon = False
            Form1.Panel1.Enabled = True
            Form1.Panel2.Enabled = True
            Form1.Label3.Visible = True
            Form1.Panel3.Enabled = False
            Form1.Panel4.Enabled = False
            Form1.Label3.ForeColor = Color.White
        ElseIf GetSetting("QuametorsTimer", "Themes", "Selected Theme") = "Default" Then
            Form1.BackgroundImage = My.Resources._Default
            ' Default is the only theme that keeps a window border and icon and hides Label3.
            Form1.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Form1.ShowIcon = True
            Form1.Panel1.Enabled = False
            Form1.Panel2.Enabled = False
            Form1.Label3.Visible = False
            Form1.Panel3.Enabled = False
            Form1.Panel4.Enabled = False
            Form1.Label3.ForeColor = Color.Black
        ElseIf GetSetting("QuametorsTimer", "Themes", "Selected Theme") = "Chroma" Then
            Form1.BackgroundImage = My.Resources.Chroma
            Form1.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Form1.ShowIcon = False
            Form1.Panel1.Enabled = True
            Form1.Panel2.Enabled = True
            Form1.Label3.Visible = True
            Form1.Panel3.Enabled = False
            Form1.Panel4.Enabled = False
            Form1.Label3.ForeColor = Color.Black
        Else
            Form1.BackgroundImage = My.Resources.ScratchLife
            Form1.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Form1.ShowIcon = False
            Form1.Panel1.Enabled = False
            Form1.Panel2.Enabled = False
            Form1.Label3.Visible = True
            ' ScratchLife is the only look that enables Panel3 and Panel4 instead of Panel1 and
            ' Panel2.
            Form1.Panel3.Enabled = True
            Form1.Panel4.Enabled = True
            Form1.Label3.ForeColor = Color.Black
            If GetSetting("QuametorsTimer", "Themes", "Selected Theme") = "Orb" Then
                Form1.BackgroundImage = My.Resources.Orb
                Form1.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                Form1.ShowIcon = False
                Form1.Panel1.Enabled = True
                Form1.Panel2.Enabled = True
                Form1.Label3.Visible = True
                Form1.Panel3.Enabled = False
                Form1.Panel4.Enabled = False
                Form1.Label3.ForeColor = Color.White
            End If
            If GetSetting("QuametorsTimer", "Themes", "Selected Theme") = "LavaFlow" Then
                Form1.BackgroundImage = My.Resources.LavaFlow
                Form1.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                Form1.ShowIcon = False
                Form1.Panel1.Enabled = True
                Form1.Panel2.Enabled = True
                Form1.Label3.Visible = True
                Form1.Panel3.Enabled = False
                Form1.Panel4.Enabled = False
                Form1.Label3.ForeColor = Color.White
            End If
        End If
        If CheckBox2.Checked = True Then
            ' Options_Load reads this flag back under the same Quametors Timer 8 name.
            SaveSetting("Quametors Timer 8", "Startup", "Start", "True")
            ' Apply is disabled in both branches, so it stays off until a control changes again.
            Button1.Enabled = False
            ' Copy only when the file is absent, because CopyFile without overwrite fails if the
            ' target already exists. The copy is of the running program itself, wherever it was
            ' started from. The all-users folder needs an administrator, so a denied copy or
            ' delete is told to the user.
            If My.Computer.FileSystem.FileExists("C:\Documents and Settings\All Users\Start Menu\Programs\Startup\Timer.exe") Then
            Else
                Try
                    My.Computer.FileSystem.CopyFile(Reflection.Assembly.GetExecutingAssembly().Location, "C:\Documents and Settings\All Users\Start Menu\Programs\Startup\Timer.exe")
                Catch ex As UnauthorizedAccessException
                    MsgBox(ex.Message)
                End Try
            End If
        Else
            SaveSetting("Quametors Timer 8", "Startup", "Start", "False")
            Button1.Enabled = False
            ' A file is deleted only if it exists, so unchecking with no copy present just saves
            ' the flag.
            If My.Computer.FileSystem.FileExists("C:\Documents and Settings\All Users\Start Menu\Programs\Startup\Timer.exe") Then
                Try
                    My.Computer.FileSystem.DeleteFile("C:\Documents and Settings\All Users\Start Menu\Programs\Startup\Timer.exe")
                Catch ex As UnauthorizedAccessException
                    MsgBox(ex.Message)
                End Try
            End If
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Any change to the log check box re-enables Apply.
        Me.Button1.Enabled = True
    End Sub

    Private Sub Options_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If GetSetting("Quametors Timer 8", "Startup", "Start") = "True" Then
            CheckBox2.Checked = True
        Else
            CheckBox2.Checked = False
        End If
        ' The saved theme is shown without SelectedIndexChanged, so a saved "Modify. . ." does not
        ' open the design window again. The check box changes above enable Apply, so disabling
        ' Apply must stay last.
        RemoveHandler ComboBox1.SelectedIndexChanged, AddressOf ComboBox1_SelectedIndexChanged_1
        ComboBox1.Text = GetSetting("QuametorsTimer", "Themes", "Selected Theme")
        AddHandler ComboBox1.SelectedIndexChanged, AddressOf ComboBox1_SelectedIndexChanged_1
        Button1.Enabled = False
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Me.Button1.Enabled = True
        ' Modify. . . opens the design window with Show, so this dialog stays usable. If Apply is
        ' then clicked, that text is saved as the theme and gets the ScratchLife look.
        If ComboBox1.Text = "Modify. . ." Then
            design.Show()
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Any change to the startup check box re-enables Apply.
        Me.Button1.Enabled = True
    End Sub
End Class
