' Keeps one shared instance whose constructor fills a register list from clsPlaceholderRegisters,
' given "FTS", the FTS count and the module base address; callers get it through GetRegs and read
' or replace that list through the property.
Option Explicit On
Option Strict On
Imports BadgerInterfaces.Interfaces
Imports BadgerInterfaces

Partial Public Class clsFTSRegisters_V8I
    Private Shared _Registers As ModuleRegs.clsFTSRegisters_V8I

    Public Shared Function GetRegs() As clsFTSRegisters_V8I
        If _Registers Is Nothing Then
            _Registers = New clsFTSRegisters_V8I()

        End If

        Return _Registers
    End Function

    Private _lstRegisters As List(Of IBadgerRegister)

    ''' <summary>
    ''' Private, so GetRegs is the only way to obtain an instance.
    ''' </summary>
    Private Sub New()
        _lstRegisters = GetRegisters()
    End Sub

    Public Property FTSRegisters_V8() As List(Of IBadgerRegister)
        Get
            Return _lstRegisters
        End Get
        Set(ByVal value As List(Of IBadgerRegister))
            ' Every caller shares this one instance, so a replaced list is seen by all.
            _lstRegisters = value
        End Set
    End Property


    Private Function GetRegisters() As List(Of IBadgerRegister)
        ' Placeholder map: the tree holds no register data for this module.
        Return clsPlaceholderRegisters.GetRegisters("FTS", CInt(clsFTSGlobals_V8I.FTS_Count), clsFTSGlobals_V8I.ModuleBaseAddress)
    End Function

End Class
