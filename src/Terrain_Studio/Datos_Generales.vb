' Module-wide shared state: a splash form instantiated by type name, integer coordinates, a point,
' and Boolean interaction flags.
Namespace Terrain_Studio
Module Datos_Generales
    ''' <summary>
    ''' Created by assembly and type name when the module first initializes; if that type cannot be
    ''' loaded, module initialization throws.
    ''' </summary>
    Public Splash_Screen2 As Form = Activator.CreateInstance("terrain_studio", "terrain_studio.splash_screen").Unwrap()
    Public x, y As Integer
    Public newpoint As Point
    Public closeDown, restoreDown, minimizeDown, maximizeDown, layersDown, closeOver, restoreOver, minimizeOver, maximizeOver, layersOver, filesOver, gripDown As Boolean
End Module
End Namespace
