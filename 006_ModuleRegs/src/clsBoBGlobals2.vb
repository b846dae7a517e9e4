''' <summary>
''' Same shared layout as clsBoBGlobals but in separate fields, so BoB2 state never touches BoB1
''' state.
''' </summary>
Public Class clsBoBGlobals2
    Public Shared gblnIsModuleFormLoaded As Boolean
    Public Shared gblnAutoGenStarted As Boolean = False
    Public Shared strModuleName As String = "BoB2"
    Public Shared ModuleBaseAddress As Integer = &HE600
End Class
