' Keeps a single shared instance, created on first request, whose register list comes from one
' call to clsLDORegisters.GetLDORegisters, and GetRegs hands out that instance while
' LDORegisters_V6 exposes or replaces its list.
Option Strict On
Option Explicit On
Imports BadgerInterfaces
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Serialization

Public Class clsLDORegisters_V6J
    Private Shared _Registers As clsLDORegisters_V6J
    Private _lstRegisters As List(Of Interfaces.IBadgerRegister)

    Public Shared Function GetRegs() As clsLDORegisters_V6J
        If (_Registers Is Nothing) Then _Registers = New clsLDORegisters_V6J
        Return _Registers
    End Function

    Private Sub New()
        _lstRegisters = GetRegisters()
    End Sub

    Public Property LDORegisters_V6() As List(Of Interfaces.IBadgerRegister)
        Get
            ' The stored list itself is returned, so edits made through it are seen by every
            ' holder of this instance.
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
