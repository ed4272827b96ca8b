Namespace Terrain_Studio
''' <summary>
''' The command window: Principal's code toolbar runs, edits, saves and opens RichTextBox1's text.
''' </summary>
Public Class Code

End Class
End Namespace
