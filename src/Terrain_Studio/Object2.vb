Namespace Terrain_Studio
''' <summary>
''' Opens an image into Principal's object 2 slot, the reverse of its eraser (Button7).
''' </summary>
Public Class Object2
    Inherits Background

    Public Sub New()
        Text = "Object 2"
    End Sub

    Protected Overrides Sub Fill(ByVal Imagen As Image)
        Principal.PictureBox3.Image = Imagen
        Principal.TextBox2.Visible = True
        Principal.PictureBox3.Visible = True
        Principal.LineShape4.Visible = True
    End Sub
End Class
End Namespace
