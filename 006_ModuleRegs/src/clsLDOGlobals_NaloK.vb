' Shared LDO settings and flags for this variant, held once per class and changed in place.
Imports PMICGUI_Common_Library

Public Class clsLDOGlobals_NaloK
    Public Shared gblnAutoGenStarted As Boolean = False
    Public Shared strModuleName As String = "LDO"
    Public Shared LDO_Count = 7
    ''' <summary>
    ''' &amp;HC100 is 49408 in decimal.
    ''' </summary>
    Public Shared ModuleBaseAddress As Integer = &HC100
    Public Shared gblnIsModuleFormLoaded As Boolean
    Public Shared gblnIsModuleReadyForPollingStartStop As Boolean

End Class
