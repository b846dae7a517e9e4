' Holds one lazily created shared instance whose register list is built once from
' clsLDORegisters.GetLDORegisters, and callers get it through GetRegs and read or replace the list
' through LDORegisters_V6.
Option Strict On
Option Explicit On
Imports BadgerInterfaces
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Serialization

Public Class clsLDORegisters_V6F
    Private Shared _Registers As clsLDORegisters_V6F
    Private _lstRegisters As List(Of Interfaces.IBadgerRegister)

    Public Shared Function GetRegs() As clsLDORegisters_V6F
        ' Only the first call constructs, so every later caller shares the same object and the
        ' same list.
        If (_Registers Is Nothing) Then _Registers = New clsLDORegisters_V6F
        Return _Registers
    End Function

    Private Sub New()
        _lstRegisters = GetRegisters()
    End Sub

    Public Property LDORegisters_V6() As List(Of Interfaces.IBadgerRegister)
        Get
            Return _lstRegisters
        End Get
        Set(ByVal value As List(Of Interfaces.IBadgerRegister))
            _lstRegisters = value
        End Set
    End Property

    Private Function GetRegisters() As List(Of Interfaces.IBadgerRegister)
        Return New clsLDORegisters().GetLDORegisters()
    End Function
End Class
