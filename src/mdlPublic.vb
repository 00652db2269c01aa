''' <summary>
''' Holds one project-wide SysConfigPart instance, created once and shared through this public
''' field.
''' </summary>
Module mdlPublic
    Public main_ObjPart As New SysConfigPart
End Module
