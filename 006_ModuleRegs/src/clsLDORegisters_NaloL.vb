' Keeps one lazily created shared instance whose register list is filled once, at construction,
' from clsLDORegisters.GetLDORegisters, and can later be read or replaced through the property.
Option Explicit On
Imports BadgerInterfaces
Imports BadgerInterfaces.Interfaces
Partial Public Class clsLDORegisters_NaloL

    Private Shared _Registers As clsLDORegisters_NaloL
    Public Shared Function GetRegs() As clsLDORegisters_NaloL
        ' Only the first call builds the instance, so every caller shares one register list.
        If _Registers Is Nothing Then _Registers = New clsLDORegisters_NaloL
        Return _Registers
    End Function

    Private Sub New()
        _lstRegisters = GetRegisters()
    End Sub
    Private _lstRegisters As List(Of IBadgerRegister)
    Public Property LDORegisters_NaloL As List(Of IBadgerRegister)
        Get
            Return _lstRegisters
        End Get
        Set(value As List(Of IBadgerRegister))
            ' Replacing the list here changes it for every holder of the shared instance.
            _lstRegisters = value
        End Set
    End Property

    Private Function GetRegisters() As List(Of IBadgerRegister)
        Return New clsLDORegisters().GetLDORegisters()
    End Function

End Class
