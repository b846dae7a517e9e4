''' <summary>
''' Shared values any code can read or set: base address &amp;H9B00, name "FTS", two
''' False-initialized flags, FTS_Count 6.
''' </summary>
Public Class clsFTSGlobals_V6F
    Public Shared ModuleBaseAddress As Integer = &H9B00
    Public Shared gblnIsModuleFormLoaded As Boolean
    Public Shared gblnAutoGenStarted As Boolean = False
    Public Shared strModuleName As String = "FTS"
    Public Shared FTS_Count As Object = 6
End Class
