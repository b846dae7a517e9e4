' Holds one shared GPIO register list, built on the first GetRegs call from placeholder registers
' sized by the module's count and base address; the property reads or replaces that list.
Imports BadgerInterfaces

Partial Public Class clsGPIORegisters_Humu

    Private Shared _Registers As clsGPIORegisters_Humu
    Private _lstRegisters As List(Of BadgerInterfaces.Interfaces.IBadgerRegister)

    Public Shared Function GetRegs() As clsGPIORegisters_Humu
        ' The first call builds the instance; later calls return the same object.
        If _Registers Is Nothing Then
            _Registers = New clsGPIORegisters_Humu
        End If
        Return _Registers
    End Function

    ''' <summary>
    ''' Private, so GetRegs is the only way to obtain an instance.
    ''' </summary>
    Private Sub New()
        _lstRegisters = GetRegisters()
    End Sub
    Public Property GPIORegisters_Humu As List(Of BadgerInterfaces.Interfaces.IBadgerRegister)
        Get
            Return _lstRegisters
        End Get
        Set(value As List(Of BadgerInterfaces.Interfaces.IBadgerRegister))
            _lstRegisters = value
        End Set
    End Property

    Private Function GetRegisters() As List(Of BadgerInterfaces.Interfaces.IBadgerRegister)
        ' Placeholder map: the tree holds no register data for this module.
        Return clsPlaceholderRegisters.GetRegisters("GPIO", CInt(clsGPIOGlobals_Humu.GPIO_Count), clsGPIOGlobals_Humu.ModuleBaseAddress)
    End Function

End Class
