' Holds one shared instance whose register list is loaded once, from
' clsLDORegisters.GetLDORegisters, when the instance is built; callers reach it through GetRegs
' and read or replace the list through the property.
Imports BadgerInterfaces
Partial Public Class clsLDORegisters_Humu

    Private Shared _Registers As clsLDORegisters_Humu

    Public Shared Function GetRegs() As clsLDORegisters_Humu
        ' Only the first call builds the instance; later calls return that same object.
        If _Registers Is Nothing Then _Registers = New clsLDORegisters_Humu
        Return _Registers
    End Function

    Private Sub New()
        _lstRegisters = GetRegisters()
    End Sub
    Private _lstRegisters As List(Of Interfaces.IBadgerRegister)

    Public Property LDORegisters_Humu As List(Of Interfaces.IBadgerRegister)
        Get
            Return _lstRegisters
        End Get
        Set(value As List(Of Interfaces.IBadgerRegister))
            ' The instance is shared, so a replaced list is what every later caller sees.
            _lstRegisters = value
        End Set
    End Property

    Private Function GetRegisters() As List(Of Interfaces.IBadgerRegister)
        Return New clsLDORegisters().GetLDORegisters()
    End Function

End Class
