' Shared fields keep one copy of LDO module settings and flags, used by code without creating an
' instance.
Imports PMICGUI_Common_Library

Public Class clsLDOGlobals_AlrinorM
    Public Shared gblnAutoGenStarted As Boolean = False
    Public Shared strModuleName As String = "LDO"
    Public Shared LDO_Count = 7
    ''' <summary>
    ''' &amp;H4000 is 16384 in decimal.
    ''' </summary>
    Public Shared ModuleBaseAddress As Integer = &H4000
    Public Shared gblnIsModuleFormLoaded As Boolean
    Public Shared gblnIsModuleReadyForPollingStartStop As Boolean

End Class
