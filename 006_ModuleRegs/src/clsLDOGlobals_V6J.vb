' Shared LDO settings and status flags for this variant, with one copy visible to every caller.
Imports PMICGUI_Common_Library

Public Class clsLDOGlobals_V6J
    Public Shared gblnAutoGenStarted As Boolean = False
    Public Shared strModuleName As String = "LDO"
    Public Shared LDO_Count = 3
    ''' <summary>
    ''' &amp;HC100 equals 49408.
    ''' </summary>
    Public Shared ModuleBaseAddress As Integer = &HC100
    Public Shared gblnIsModuleFormLoaded As Boolean
    Public Shared gblnIsModuleReadyForPollingStartStop As Boolean

End Class
