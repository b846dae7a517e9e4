''' <summary>
''' Shared values: base &amp;H9B00, name "FTS", two flags starting False, and FTS_Count 8, held
''' boxed in an Object.
''' </summary>
Public Class clsFTSGlobals_V8D
    Public Shared ModuleBaseAddress As Integer = &H9B00
    Public Shared gblnIsModuleFormLoaded As Boolean
    Public Shared gblnAutoGenStarted As Boolean = False
    Public Shared strModuleName As String = "FTS"
    Public Shared FTS_Count As Object = 8
End Class
