''' <summary>
''' Holds Shared flags and a module name that any code reads without an instance.
''' </summary>
Public Class clsTemplateGlobals
    Public Shared gblnIsModuleFormLoaded As Boolean
    Public Shared gblnAutoGenStarted As Boolean = False
    Public Shared strModuleName As String = "Template"
End Class
