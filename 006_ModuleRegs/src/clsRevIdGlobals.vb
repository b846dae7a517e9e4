''' <summary>
''' Per-module status flags. They are shared, so there is one value for the whole process.
''' </summary>
Public Class clsREVIDGlobals
    ''' <summary>
    ''' Used to indicate if the frmModulePage has been loaded during execution of the program
    ''' </summary>
    Public Shared gblnIsModuleFormLoaded As Boolean
    Public Shared gblnAutoGenStarted As Boolean = False
    Public Shared strModuleName As String = "REVID"

End Class
