''' <summary>
''' Fills the window with one docked flow panel that lays out an auto-sized picture box for each of
''' seven resource bitmaps, in listed order.
''' </summary>
Public Class Form1
    Inherits Form

    Public Sub New()
        Dim images As New FlowLayoutPanel With {.Dock = DockStyle.Fill}
        For Each image As Bitmap In {My.Resources.autor, My.Resources.discos_ssd, My.Resources.icono_inicio, My.Resources.icono_inicio1, My.Resources.info_icon1, My.Resources.palssd, My.Resources.salida_icon}
            images.Controls.Add(New PictureBox With {.Image = image, .SizeMode = PictureBoxSizeMode.AutoSize})
        Next
        Controls.Add(images)
    End Sub
End Class
