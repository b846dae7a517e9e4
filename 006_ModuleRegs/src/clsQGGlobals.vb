''' <summary>
''' All members are Shared, so every form reads and writes one copy.
''' </summary>
Public Class clsQGGlobals

    'Indicates that a Module Form is loaded
    Public Shared gblnIsModuleFormLoaded As Boolean

    'Set this flag to start generating the Register output code
    Public Shared gblnAutoGenStarted As Boolean = False

    ''' <summary>
    ''' This field must be set to the exact PMIC Modeule Name
    ''' </summary>
    Public Shared strModuleName As String = "QG"


End Class
