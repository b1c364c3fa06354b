''' <summary>
''' Checks that all twelve embedded images load as bitmaps under default culture lookup and again
''' with fr-FR forced.
''' </summary>
Public Class ResourcesTests

    <Fact>
    Public Sub EachImageLoadsAlsoUnderACultureWithoutResources()
        Try
            ' Nothing makes lookup use the current UI culture.
            For Each culture In {Nothing, New Globalization.CultureInfo("fr-FR")}
                My.Resources.Culture = culture
                Assert.All({My.Resources.bookmark, My.Resources.bookmark1, My.Resources.colorize, My.Resources.colorize1,
                            My.Resources.Down, My.Resources.history, My.Resources.history1, My.Resources.klipper,
                            My.Resources.klipper_dock, My.Resources.Up, My.Resources.wizard, My.Resources.wizard1},
                           Sub(image) Assert.IsType(Of Bitmap)(image))
            Next
        Finally
            ' Culture is shared state, so it is reset even after a failed assertion.
            My.Resources.Culture = Nothing
        End Try
    End Sub
End Class
