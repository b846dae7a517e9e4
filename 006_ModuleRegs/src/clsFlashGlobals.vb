' Shared fields give all code one copy of these flags and this name.
Option Explicit On


Public Class clsFlashGlobals

    Public Shared gblnIsModuleFormLoaded As Boolean
    Public Shared gblnAutoGenStarted As Boolean = False
    Public Shared strModuleName As String = "Flash"

End Class
