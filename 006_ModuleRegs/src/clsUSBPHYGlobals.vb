''' <summary>
''' Holds shared static state for all callers: two Boolean flags, a name string, and an integer
''' initialised to 2.
''' </summary>
Public Class clsUSBPHYGlobals
    Public Shared gblnIsModuleFormLoaded As Boolean
    Public Shared strModuleName As String = "USBPDPHY"
    Public Shared gblnAutoGenStarted As Boolean = False
    Public Shared USBPHY_SID As Integer = 2
End Class
