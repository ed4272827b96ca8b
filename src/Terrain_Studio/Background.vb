Namespace Terrain_Studio
''' <summary>
''' Opens an image into Principal's background slot, the reverse of its eraser (Button9).
''' Object1, Object2 and Object3 override Fill for their own slots.
''' </summary>
Public Class Background

    ''' <summary>
    ''' Only a chosen file fills the slot, so a cancelled dialog changes nothing.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Fill(Image.FromFile(OpenFileDialog1.FileName))
            Close()
        End If
    End Sub

    Protected Overridable Sub Fill(ByVal Imagen As Image)
        Principal.PictureBox1.Image = Imagen
        Principal.Label1.Visible = True
        Principal.TextBox4.Visible = True
        Principal.PictureBox1.Visible = True
        Principal.LineShape2.Visible = True
    End Sub
End Class
End Namespace
