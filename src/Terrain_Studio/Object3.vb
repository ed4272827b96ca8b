Namespace Terrain_Studio
''' <summary>
''' Opens an image into Principal's object 3 slot, the reverse of its eraser (Button10).
''' </summary>
Public Class Object3
    Inherits Background

    Public Sub New()
        Text = "Object 3"
    End Sub

    Protected Overrides Sub Fill(ByVal Imagen As Image)
        Principal.PictureBox4.Image = Imagen
        Principal.TextBox1.Visible = True
        Principal.PictureBox4.Visible = True
    End Sub
End Class
End Namespace
