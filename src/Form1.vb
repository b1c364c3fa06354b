''' <summary>
''' Fills the window with a flow panel that lays out twelve embedded images in sequence, wrapping
''' onto new rows as the width allows.
''' </summary>
Public Class Form1
    Inherits Form

    Public Sub New()
        Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
        For Each image As Image In {My.Resources.bookmark, My.Resources.bookmark1, My.Resources.colorize, My.Resources.colorize1,
                                    My.Resources.Down, My.Resources.history, My.Resources.history1, My.Resources.klipper,
                                    My.Resources.klipper_dock, My.Resources.Up, My.Resources.wizard, My.Resources.wizard1}
            ' AutoSize sizes each box to its image's own pixels, so no image is scaled.
            panel.Controls.Add(New PictureBox With {.Image = image, .SizeMode = PictureBoxSizeMode.AutoSize})
        Next
        Controls.Add(panel)
    End Sub
End Class
