' Holds one peripheral block's data: its base address, size, names, path and FTRIM flag. It also
' holds the list of registers that belong to it. Callers can look up a register by name through
' the default indexed property. The Registers list must be assigned before any lookup, because the
' lookup walks that list directly.
Imports BadgerInterfaces.Interfaces

Public Class BadgerPeripheral
    Private _BaseAddress As Long '0x20110000
    Private _Size As Integer 'not used yet
    Private _Name As String 'LDO CNTL
    ''' <summary>
    ''' Example: LDO or LDO2 ... for duplicate block instance
    ''' </summary>
    ''' <remarks></remarks>
    Private _InstanceName As String
    Private _lstRegisters As List(Of BadgerRegister)
    Private _PeripheralPath As String 'ex: Base_Peripherals.PwrmCntl 
    Private _Has_FTRIM_ATTRIB As Boolean = False

    Public Property HasFTRimAttribute As Boolean
        Get
            Return _Has_FTRIM_ATTRIB
        End Get
        Set(ByVal value As Boolean)
            _Has_FTRIM_ATTRIB = value
        End Set
    End Property
    ''' <summary>
    ''' The setter stores into an Integer field, so a Long value outside the Integer range raises
    ''' OverflowException on assignment.
    ''' </summary>
    Public Property Size As Long
        Get
            Return _Size
        End Get
        Set(ByVal value As Long)
            _Size = value
        End Set
    End Property
    Public Property InstanceName As String
        Get
            Return _InstanceName
        End Get
        Set(ByVal value As String)
            _InstanceName = value
        End Set
    End Property
    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    Public Property BaseAddress As Long
        Get
            Return _BaseAddress
        End Get
        Set(ByVal value As Long)
            _BaseAddress = value
        End Set
    End Property
    Public Property PeripheralPath As String
        Get
            Return _PeripheralPath
        End Get
        Set(ByVal value As String)
            _PeripheralPath = value
        End Set
    End Property
    Public Property Registers As List(Of BadgerRegister)
        Get
            Return _lstRegisters
        End Get
        Set(ByVal value As List(Of BadgerRegister))
            _lstRegisters = value
        End Set
    End Property

    ''' <summary>
    ''' Because this is the default property, a caller can write peripheral("ctrl"). Names are
    ''' upper-cased on both sides, so the match ignores case. The list is scanned in order, so with
    ''' duplicate names the first one wins, and Nothing is returned when none matches. A Nothing
    ''' Registers list makes the loop throw.
    ''' </summary>
    Default Public ReadOnly Property GetRegister(strRegisterName As String) As IBadgerRegister
        Get
            For Each reg As IBadgerRegister In _lstRegisters
                If reg.Name.ToUpper = strRegisterName.ToUpper Then
                    Return reg
                End If
            Next
            Return Nothing
        End Get
    End Property
End Class
