' Holds one shared register list for this module, built on the first GetRegs call from
' clsPlaceholderRegisters with the LDO count and base address in clsLDOGlobals_AlrinorM.
Option Strict On
Imports System.Collections.Generic
Imports BadgerInterfaces.Interfaces

Partial Public Class clsLDORegisters_AlrinorM
    'Registers for Alrinor M Module

    Private Shared _Registers As clsLDORegisters_AlrinorM

    Public Shared Function GetRegs() As clsLDORegisters_AlrinorM
        ' Creates the instance only on the first call, so every later caller gets the same object
        ' and list.
        If _Registers Is Nothing Then
            _Registers = New clsLDORegisters_AlrinorM()
        End If
        Return _Registers
    End Function

    Private Sub New()
        _lstRegisters = clsLDORegisters_AlrinorM.GetRegisters()
    End Sub

    Private _lstRegisters As List(Of IBadgerRegister)
    Public Property LDORegisters_AlrinorM() As List(Of IBadgerRegister)
        Get
            Return _lstRegisters
        End Get
        Set(ByVal Value As List(Of IBadgerRegister))
            ' Replaces the list seen by every caller sharing the instance.
            _lstRegisters = Value
        End Set
    End Property

    Private Shared Function GetRegisters() As List(Of IBadgerRegister)
        ' Placeholder map: the tree holds no register data for this module.
        Return clsPlaceholderRegisters.GetRegisters("LDO", CInt(clsLDOGlobals_AlrinorM.LDO_Count), clsLDOGlobals_AlrinorM.ModuleBaseAddress)
    End Function

End Class
