Namespace Terrain_Studio
''' <summary>
''' Members declared here are shared project-wide without a module prefix.
''' </summary>
Module Datos_Generales
    Public Splash_Screen2 As Form = Activator.CreateInstance("terrain_studio", "terrain_studio.splash_screen").Unwrap()
    Public x, y As Integer
    Public newpoint As Point
    Public down1, down2, down3, down4, down123, over, over1, over3, over4, over123, ola, olakease As Boolean
End Module
End Namespace
