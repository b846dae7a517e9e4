''' <summary>
''' Keeps two Shared Boolean flags and a module name string, accessed through the class without an
''' instance.
''' </summary>
Public Class clsHapticsGlobals
    Public Shared gblnIsModuleFormLoaded As Boolean

    Public Shared gblnAutoGenStarted As Boolean = False

    Public Shared strModuleName As String = "Haptics"

End Class
