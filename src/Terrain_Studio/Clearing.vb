Namespace Terrain_Studio
''' <summary>
''' Declares no members, so instances hold no state and offer only inherited Object behavior.
''' </summary>
Public Class Clearing

End Class
End Namespace
