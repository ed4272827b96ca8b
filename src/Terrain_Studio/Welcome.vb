Namespace Terrain_Studio
''' <summary>
''' The help page, opened from Help > Help.
''' </summary>
Public Class Welcome

End Class
End Namespace
