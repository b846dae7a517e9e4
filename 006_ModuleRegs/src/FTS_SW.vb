' Two classes each lazily create one shared instance whose register list comes, once, from a new
' clsFTSRegisters's GetRegisters at construction; callers get that instance through GetRegs and
' read or replace the list through FTSRegisters_V6.
Option Explicit On
Option Strict On

Imports BadgerInterfaces

Public Class clsFTSRegisters_V6F

    Private Shared _Registers As clsFTSRegisters_V6F
    Private _lstRegisters As List(Of Interfaces.IBadgerRegister)

    Public Shared Function GetRegs() As clsFTSRegisters_V6F
        ' The instance is built on the first call only; later calls return the same object, so all
        ' callers share its list.
        If _Registers Is Nothing Then _Registers = New clsFTSRegisters_V6F
        Return _Registers
    End Function

    Private Sub New()
        _lstRegisters = GetRegisters()
    End Sub

    Public Property FTSRegisters_V6 As List(Of Interfaces.IBadgerRegister)
        Get
            Return _lstRegisters
        End Get
        Set(ByVal value As List(Of Interfaces.IBadgerRegister))
            ' Replacing the list affects every caller of GetRegs.
            _lstRegisters = value
        End Set
    End Property

    Private Function GetRegisters() As List(Of Interfaces.IBadgerRegister)
        Return New clsFTSRegisters().GetRegisters()
    End Function
End Class

Public Class clsFTSRegisters_V6J

    ''' <summary>
    ''' This field is separate from the V6F one, so this class keeps its own instance and list
    ''' reference.
    ''' </summary>
    Private Shared _Registers As clsFTSRegisters_V6J
    Private _lstRegisters As List(Of Interfaces.IBadgerRegister)

    Public Shared Function GetRegs() As clsFTSRegisters_V6J
        If _Registers Is Nothing Then _Registers = New clsFTSRegisters_V6J
        Return _Registers
    End Function

    Private Sub New()
        _lstRegisters = GetRegisters()
    End Sub

    Public Property FTSRegisters_V6 As List(Of Interfaces.IBadgerRegister)
        Get
            Return _lstRegisters
        End Get
        Set(ByVal value As List(Of Interfaces.IBadgerRegister))
            _lstRegisters = value
        End Set
    End Property

    Private Function GetRegisters() As List(Of Interfaces.IBadgerRegister)
        Return New clsFTSRegisters().GetRegisters()

    End Function
End Class
