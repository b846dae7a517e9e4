Partial Public Class clsChargerRegisters

    Private Shared _ChargerRegisters As clsChargerRegisters
    Private _lstChargerRegisters As List(Of BadgerInterfaces.Interfaces.IBadgerRegister)

    Public Shared Function GetRegs() As clsChargerRegisters
        ' The first call creates the only instance, and every later call reuses it.
        If _ChargerRegisters Is Nothing Then _ChargerRegisters = New clsChargerRegisters
        Return _ChargerRegisters
    End Function

    Private Sub New()
        _lstChargerRegisters = GetRegisters()
    End Sub

    Public Property ChargerRegisters(Optional ByVal blnV2 As Boolean = False) As List(Of BadgerInterfaces.Interfaces.IBadgerRegister)
        Get
            ' Runs on every read with blnV2 True, and any change it makes lands on the single
            ' shared instance.
            If blnV2 Then Update2P0Registers()
            Return _lstChargerRegisters
        End Get
        Set(ByVal value As List(Of BadgerInterfaces.Interfaces.IBadgerRegister))
            ' Replaces the list for every caller of GetRegs.
            _lstChargerRegisters = value
        End Set
    End Property

End Class
