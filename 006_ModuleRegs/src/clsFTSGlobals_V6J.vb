''' <summary>
''' Same shared values as clsFTSGlobals_V6F: base &amp;H9B00, name "FTS", two flags starting False,
''' FTS_Count 6.
''' </summary>
Public Class clsFTSGlobals_V6J
    Public Shared ModuleBaseAddress As Integer = &H9B00
    Public Shared gblnIsModuleFormLoaded As Boolean
    Public Shared gblnAutoGenStarted As Boolean = False
    Public Shared strModuleName As String = "FTS"
    Public Shared FTS_Count As Object = 6
End Class
