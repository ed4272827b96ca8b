Namespace Terrain_Studio
''' <summary>
''' Object settings: the values the code window's commands set, chosen from lists.
''' </summary>
Public Class Settings

    ''' <summary>
    ''' Indexed by the SelectedIndex of ComboBox2, ComboBox3 and ComboBox4, so these entries must
    ''' stay in the same order as those lists' items: index 0 gives Zoom and index 3 gives Normal.
    ''' </summary>
    Private ReadOnly Modos() As PictureBoxSizeMode = {PictureBoxSizeMode.Zoom, PictureBoxSizeMode.StretchImage, PictureBoxSizeMode.CenterImage, PictureBoxSizeMode.Normal}

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' The combo's text is parsed as an ImageLayout member name, so "Tile" sets
        ' ImageLayout.Tile; a text that names no member makes Enum.Parse throw.
        Terrain.BackgroundImageLayout = [Enum].Parse(GetType(ImageLayout), ComboBox1.Text)
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Terrain.PictureBox2.SizeMode = Modos(ComboBox2.SelectedIndex)
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox3.SelectedIndexChanged
        Terrain.PictureBox3.SizeMode = Modos(ComboBox3.SelectedIndex)
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox4.SelectedIndexChanged
        Terrain.PictureBox4.SizeMode = Modos(ComboBox4.SelectedIndex)
    End Sub
End Class
End Namespace
