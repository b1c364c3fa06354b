''' <summary>
''' Starts the application for real, closes the main form once the message loop first goes idle,
''' then checks that twelve bitmaps were shown and that settings were saved.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub RunShowsTheImagesAndClosingSavesTheSettings()
        Dim saved As Boolean
        AddHandler My.Settings.SettingsSaving, Sub() saved = True
        Dim images As Integer
        Dim closeMainForm As EventHandler = Nothing
        closeMainForm = Sub()
                            ' Idle fires repeatedly, so the handler unhooks itself first to run
                            ' only once.
                            RemoveHandler Application.Idle, closeMainForm
                            Dim form As Form = My.Application.OpenForms(0)
                            images = form.Controls(0).Controls.OfType(Of PictureBox)().Count(Function(box) TypeOf box.Image Is Bitmap)
                            form.Close()
                        End Sub
        AddHandler Application.Idle, closeMainForm
        ' Blocks until the main form is closed by the idle handler.
        My.Application.Run(New String() {})
        Assert.Equal(12, images)
        Assert.True(saved)
    End Sub
End Class
