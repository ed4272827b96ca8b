Namespace Terrain_Studio
''' <summary>
''' Opens an image into Principal's object 1 slot, the reverse of its eraser (Button8).
''' </summary>
Public Class Object1
    Inherits Background

    Public Sub New()
        Text = "Object 1"
    End Sub

    Protected Overrides Sub Fill(ByVal Imagen As Image)
        Principal.PictureBox2.Image = Imagen
        Principal.TextBox3.Visible = True
        Principal.PictureBox2.Visible = True
        Principal.LineShape3.Visible = True
    End Sub
End Class
End Namespace
