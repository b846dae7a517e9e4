' Keeps one shared object whose register list is built once, in its constructor, by
' clsPlaceholderRegisters from the FTS tag, the FTS count and the module base address. Callers get
' it through GetRegs.
Option Explicit On
Option Strict On

Imports BadgerInterfaces.Interfaces
Imports DLLImports.GenericModels

Partial Public Class clsFTSRegisters_V8G

    Private Shared _Registers As clsFTSRegisters_V8G

    Private _lstRegisters As List(Of IBadgerRegister)

    Public Shared Function GetRegs() As clsFTSRegisters_V8G

        ' Only the first call constructs the object, so later calls return the same instance and
        ' list.
        If _Registers Is Nothing Then _Registers = New clsFTSRegisters_V8G

        Return _Registers

    End Function

    Private Sub New()
        _lstRegisters = GetRegisters()
    End Sub

    Public Property FTSRegisters_V8 As List(Of IBadgerRegister)
        Get
            Return _lstRegisters
        End Get
        Set(ByVal value As List(Of IBadgerRegister))
            ' Replacing the list affects every caller holding this shared instance.
            _lstRegisters = value
        End Set
    End Property

    Private Function GetRegisters() As List(Of IBadgerRegister)
        ' Placeholder map: the tree holds no register data for this module.
        Return clsPlaceholderRegisters.GetRegisters("FTS", CInt(clsFTSGlobals_V8G.FTS_Count), clsFTSGlobals_V8G.ModuleBaseAddress)
    End Function

End Class
