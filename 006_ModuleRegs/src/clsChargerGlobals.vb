''' <summary>
''' Holds shared state for the battery charger module: a name, flags for form-loaded and
''' auto-generation status, and a structure grouping charger parameters.
''' </summary>
Public Class clsChargerGlobals

    Public Shared strModuleName As String = "Battery Charger"
    Public Shared gblnIsModuleFormLoaded As Boolean
    Public Shared gblnAutoGenStarted As Boolean = False

    ''' <summary>
    ''' Dim inside a Structure declares Public fields.
    ''' </summary>
    Public Structure BatteryChargerParams

        Dim PreChargeCurrent As Double
        Dim Pre2FastThreshold As Double
        Dim FloatVoltage As Double
        Dim TerminationCurrent As Double
        Dim FastChargeCurrent As Double
        Dim InputCurrent As Double
        Dim ESR As Double
        Dim InputVoltage As Double

    End Structure
End Class
