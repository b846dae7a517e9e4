' Keeps one shared instance whose register list is built once, when the instance is first created,
' from the placeholder generator using the LDO count and module base address; callers reach it
' through GetRegs.
Partial Public Class clsLDORegisters_AlrinorN
    Private Shared _Registers As clsLDORegisters_AlrinorN
    Private _lstRegisters As List(Of BadgerInterfaces.Interfaces.IBadgerRegister)

    Public Shared Function GetRegs() As clsLDORegisters_AlrinorN
        ' The instance is created only on the first call, so every later caller gets the same
        ' object and list.
        If _Registers Is Nothing Then _Registers = New clsLDORegisters_AlrinorN()
        Return _Registers
    End Function

    ''' <summary>
    ''' Private, so instances come only from GetRegs.
    ''' </summary>
    Private Sub New()
        _lstRegisters = GetRegisters()
    End Sub

    Public Property LDORegisters_AlrinorN() As List(Of BadgerInterfaces.Interfaces.IBadgerRegister)
        Get
            Return _lstRegisters
        End Get
        Set(ByVal value As List(Of BadgerInterfaces.Interfaces.IBadgerRegister))
            ' Because the instance is shared, a new list here replaces the registers seen by every
            ' caller.
            _lstRegisters = value
        End Set
    End Property

    Private Function GetRegisters() As List(Of BadgerInterfaces.Interfaces.IBadgerRegister)
        ' Placeholder map: the tree holds no register data for this module.
        Return clsPlaceholderRegisters.GetRegisters("LDO", CInt(clsLDOGlobals_AlrinorN.LDO_Count), clsLDOGlobals_AlrinorN.ModuleBaseAddress)
    End Function

End Class
