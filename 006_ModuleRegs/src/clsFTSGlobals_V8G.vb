' Shared load and auto-generation flags, with the FTS name, count and base address; the fields are
' separate from the other FTS globals classes.
Imports BadgerInterfaces.Interfaces

Public Class clsFTSGlobals_V8G

    Public Shared gblnIsModuleFormLoaded As Boolean
    Public Shared gblnAutoGenStarted As Boolean = False

    Public Shared strModuleName As String = "FTS"
    ''' <summary>
    ''' With no As clause, this field is typed Object holding a boxed 8, not an Integer.
    ''' </summary>
    Public Shared FTS_Count = 8

    Public Shared ModuleBaseAddress As Integer = &H9B00



End Class
