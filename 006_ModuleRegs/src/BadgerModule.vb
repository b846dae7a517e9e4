''' <summary>
''' Groups a module's peripherals and offers lookups over them. Peripherals must be assigned before
''' NumberOfPeripherals, the default indexer or GetAllRegisters is used, because each one reads the
''' list directly.
''' </summary>
Public Class BadgerModule

#Region "Properties"

    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(value As String)
            _Name = value
        End Set
    End Property

    Public Property IsBadgerModule As Boolean
        Get
            Return _IsBadgerModule
        End Get
        Set(value As Boolean)
            _IsBadgerModule = value
        End Set
    End Property

    Public Property Peripherals As List(Of BadgerPeripheral)
        Get
            Return _lstPeripherals
        End Get
        Set(value As List(Of BadgerPeripheral))
            _lstPeripherals = value
        End Set
    End Property

    Public ReadOnly Property NumberOfPeripherals As Integer
        Get
            Return _lstPeripherals.Count
        End Get
    End Property

    ''' <summary>
    ''' This is the default property, so module("name") works. It compares InstanceName, not Name,
    ''' ignoring case, and returns the first match or Nothing.
    ''' </summary>
    Default Public ReadOnly Property GetPeripheral(strPeripheralName As String) As BadgerPeripheral
        Get
            For Each _Peripheral As BadgerPeripheral In _lstPeripherals
                If _Peripheral.InstanceName.ToUpper = strPeripheralName.ToUpper Then Return _Peripheral
            Next
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Builds a new list on every call, with registers in peripheral order and each peripheral's
    ''' registers in their own order. Adding or removing items in the result leaves the peripherals'
    ''' own lists unchanged.
    ''' </summary>
    Public ReadOnly Property GetAllRegisters As List(Of BadgerRegister)
        Get
            Dim _lstAllRegisters As New List(Of BadgerRegister)
            For Each _peripheral As BadgerPeripheral In _lstPeripherals
                _lstAllRegisters.AddRange(_peripheral.Registers)
            Next
            Return _lstAllRegisters
        End Get
    End Property
#End Region

#Region "Private Variables"
    Private _Name As String
    Private _lstPeripherals As List(Of BadgerPeripheral)
    Private _IsBadgerModule As Boolean
#End Region

End Class
