' Keeps one shared instance whose register list is built once, on first request, from the FTS
' count and module base address, and exposed through a settable property.
Option Explicit On
Option Strict On
Imports BadgerInterfaces.Interfaces


Partial Public Class clsFTSRegisters_V8F
    Private Shared _Registers As clsFTSRegisters_V8F
    Private _lstRegisters As List(Of IBadgerRegister)
    Public Shared Function GetRegs() As clsFTSRegisters_V8F
        ' The first call creates the instance; later calls reuse it.
        If _Registers Is Nothing Then
            _Registers = New clsFTSRegisters_V8F
        End If
        Return _Registers
    End Function
    Private Sub New()
        _lstRegisters = GetRegisters()
    End Sub
    Public Property FTSRegisters_V8 As List(Of IBadgerRegister)
        Get
            Return _lstRegisters
        End Get
        Set(value As List(Of IBadgerRegister))
            ' A list set here is seen by every later GetRegs caller.
            _lstRegisters = value
        End Set
    End Property
    Private Function GetRegisters() As List(Of IBadgerRegister)
        ' Placeholder map: the tree holds no register data for this module.
        Return clsPlaceholderRegisters.GetRegisters("FTS", CInt(clsFTSGlobals_V8F.FTS_Count), clsFTSGlobals_V8F.ModuleBaseAddress)
    End Function

End Class
