Namespace Terrain_Studio
''' <summary>
''' Members declared here are shared project-wide without a module prefix.
''' </summary>
Module Datos_Generales
End Module
End Namespace
