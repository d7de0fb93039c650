''' <summary>
''' Checks that choosing "Modify. . ." in Options opens design, that cancelling its file dialog
''' leaves Form1's background unchanged, and that opening a picture makes that picture the
''' background.
''' </summary>
Public Class DesignTests

    <Fact>
    Public Sub ModifyOpensDesignAndThePictureChosenThereBecomesTheBackground()
        Dim f = ShownForm1()
        ' The picture is 3 by 2, and the size check further down looks for exactly that size.
        Dim picture = IO.Path.Combine(CurDir(), "mine.png")
        Using b As New Bitmap(3, 2)
            b.Save(picture, Imaging.ImageFormat.Png)
        End Using
        Dim theme = f.BackgroundImage
        Dim o = Forms.Options
        o.Show()
        o.ComboBox1.SelectedItem = "Modify. . ."
        Dim d = Forms.design
        Assert.True(d.Visible)

        ' Cancel must leave the very same Image object in place, so the check uses Assert.Same.
        Answering(Sub(dialog) Button(dialog, "Cancel").PerformClick(), Sub() d.Button1.PerformClick())
        Assert.Same(theme, f.BackgroundImage)

        Answering(Sub(dialog)
                      ' The file dialog's editable file-name box is the plain ComboBox whose style
                      ' is not DropDownList; typing the path there and pressing Open chooses the
                      ' file.
                      Dim name = dialog.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle <> ComboBoxStyle.DropDownList)
                      name.Text = picture
                      Button(dialog, "Open").PerformClick()
                  End Sub, Sub() d.Button1.PerformClick())
        Assert.Equal(New Size(3, 2), f.BackgroundImage.Size)
        d.Button2.PerformClick()
        Assert.True(d.IsDisposed)
    End Sub
End Class
