Namespace Terrain_Studio
''' <summary>
''' The scene: Principal sets its background and object pictures, moves it by the rulers and
''' saves it as a copy of the screen.
''' </summary>
Public Class Terrain

End Class
End Namespace
