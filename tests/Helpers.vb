Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a clean start, the program's default forms, events raised as their
''' controls raise them, and answers to modal dialogs.
''' </summary>
Friend Module Helpers

    Friend ReadOnly Property Forms As Global.Timer.My.MyProject.MyForms
        Get
            Return Global.Timer.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Clears the program's settings, closes its forms and moves into an empty working folder, where Log.txt goes.</summary>
    Friend Function Fresh() As String
        For Each app In {"QuametorsTimer", "Quametors Timer 8"}
            Try
                DeleteSetting(app)
            Catch ex As ArgumentException
            End Try
        Next
        Forms.Form1 = Nothing
        Forms.Options = Nothing
        Forms.problem = Nothing
        Forms.About = Nothing
        Forms.design = Nothing
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        Return folder
    End Function

    ''' <summary>Form1 shown as the program shows it, after a fresh start.</summary>
    Friend Function ShownForm1() As Global.Timer.Form1
        Fresh()
        Forms.Form1.Show()
        Return Forms.Form1
    End Function

    ''' <summary>Raises an event the way its component does, through its protected On method.</summary>
    Friend Sub Raise(ByVal target As Object, ByVal onMethod As String, ByVal e As EventArgs)
        target.GetType().GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Friend Sub Tick(ByVal timer As Windows.Forms.Timer)
        Raise(timer, "OnTick", EventArgs.Empty)
    End Sub

    ''' <summary>Lets the window manager's answers in until the condition holds, for five seconds at most.</summary>
    Friend Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until = Date.Now.AddSeconds(5)
        Do Until condition() OrElse Date.Now > until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return condition()
    End Function

    ''' <summary>Runs act while a timer answers each modal dialog that comes up, as a user would.</summary>
    Friend Sub Answering(ByVal answer As Action(Of Form), ByVal act As Action)
        Dim seen As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Using t As New Windows.Forms.Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                       If Not seen.Contains(f) AndAlso f.Visible AndAlso f.Modal Then
                                           seen.Add(f)
                                           answer(f)
                                       End If
                                   Next
                               End Sub
            t.Start()
            act()
        End Using
    End Sub

    ''' <summary>The dialog's button that reads text.</summary>
    Friend Function Button(ByVal dialog As Control, ByVal text As String) As Button
        For Each c As Control In dialog.Controls
            If TypeOf c Is Button AndAlso c.Text.Replace("&", "") = text Then Return c
        Next
        Return Nothing
    End Function
End Module
