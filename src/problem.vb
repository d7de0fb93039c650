Public Class problem

    Private Sub problem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Shows Log.txt from the current working directory, the same file the Options dialog
        ' appends its log lines to. Before the first log line there is no file, and the window
        ' opens empty.
        If My.Computer.FileSystem.FileExists(CurDir() + "/Log.txt") Then
            TextBox1.Text = My.Computer.FileSystem.ReadAllText(CurDir() + "/Log.txt")
        End If
    End Sub

    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
