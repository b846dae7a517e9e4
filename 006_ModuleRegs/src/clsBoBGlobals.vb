''' <summary>
''' Process-wide shared load and auto-generation flags, with a fixed module name and base address.
''' </summary>
Public Class clsBoBGlobals
    Public Shared gblnIsModuleFormLoaded As Boolean
    Public Shared gblnAutoGenStarted As Boolean = False
    Public Shared strModuleName As String = "BoB1"
    Public Shared ModuleBaseAddress As Integer = &HE400
End Class
