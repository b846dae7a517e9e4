' Gives every caller one shared FTS register list, built once from the module count and base
' address.
Imports BadgerInterfaces.Interfaces
Partial Public Class clsFTSRegisters_V8D

    Private Shared _Registers As clsFTSRegisters_V8D

    Public Shared Function GetRegs() As clsFTSRegisters_V8D
        ' Only the first call constructs; later calls return that same instance.
        If _Registers Is Nothing Then _Registers = New clsFTSRegisters_V8D
        Return _Registers
    End Function

    Private _lstRegisters As List(Of IBadgerRegister) = GetRegisters()
    Private Sub New()

    End Sub

    Public Property FTSRegisters_V8() As List(Of IBadgerRegister)
        Get
            Return _lstRegisters
        End Get
        Set(value As List(Of IBadgerRegister))
            ' Replacing the list affects every caller of GetRegs, since they share this instance.
            _lstRegisters = value
        End Set
    End Property

    Private Function GetRegisters() As List(Of IBadgerRegister)
        ' Placeholder map: the tree holds no register data for this module.
        Return clsPlaceholderRegisters.GetRegisters("FTS", CInt(clsFTSGlobals_V8D.FTS_Count), clsFTSGlobals_V8D.ModuleBaseAddress)
    End Function

End Class
