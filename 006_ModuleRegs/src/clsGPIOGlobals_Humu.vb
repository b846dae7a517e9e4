''' <summary>
''' Holds the GPIO module's screen-state flags, name, pin count and base address; every member is
''' Shared, so all code reads and writes one single copy without creating an instance.
''' </summary>
Public Class clsGPIOGlobals_Humu
    ''' <summary>
    ''' Used to determine if the GPIO module form is loaded
    ''' </summary>
    Public Shared gblnIsModuleFormLoaded As Boolean
    ''' <summary>
    ''' Used to determine if the GPIO module form is ready for polling changes
    ''' </summary>
    Public Shared gblnIsModuleReadyForPollingStartStop As Boolean
    ''' <summary>
    ''' Used to determine if auto read/write registers has been started
    ''' </summary>
    Public Shared gblnAutoGenStarted As Boolean = False

    ''' <summary>
    ''' The module name
    ''' </summary>
    Public Shared strModuleName As String = "GPIO"
    ''' <summary>
    ''' Number of GPIO on chip
    ''' </summary>
    Public Shared GPIO_Count As Object = 12
    ''' <summary>
    ''' Module base address in hex
    ''' </summary>
    ''' <remarks>0x8800</remarks>
    Public Shared ModuleBaseAddress As Integer = 34816 '0x8800
End Class
