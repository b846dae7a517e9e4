' Shared flags for form load, polling readiness and auto-generation, with LDO name, count and base
' address, separate from other LDO globals.
Imports BadgerInterfaces.Interfaces

Public Class clsLDOGlobals_V8G

    Public Shared gblnIsModuleFormLoaded As Boolean
    Public Shared gblnIsModuleReadyForPollingStartStop As Boolean
    Public Shared gblnAutoGenStarted As Boolean = False

    Public Shared strModuleName As String = "LDO"
    ''' <summary>
    ''' The missing As clause types this field as Object holding a boxed 3.
    ''' </summary>
    Public Shared LDO_Count = 3

    Public Shared ModuleBaseAddress As Integer  = &HC100

End Class
