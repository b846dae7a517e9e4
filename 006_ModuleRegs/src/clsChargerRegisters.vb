' Keeps one shared charger register list: the first GetRegs call builds it through the private
' constructor, later calls return the same instance, and the ChargerRegisters property reads or
' replaces that list.
Partial Public Class clsChargerRegisters

    Private Shared _ChargerRegisters As clsChargerRegisters
    Private _lstChargerRegisters As List(Of BadgerInterfaces.Interfaces.IBadgerRegister)

    Public Shared Function GetRegs() As clsChargerRegisters
        ' The instance is created only on the first call, so every caller shares one list.
        If _ChargerRegisters Is Nothing Then _ChargerRegisters = New clsChargerRegisters
        Return _ChargerRegisters
    End Function

    Private Sub New()
        _lstChargerRegisters = GetRegisters()
    End Sub

    Public Property ChargerRegisters(Optional ByVal blnV2 As Boolean = False) As List(Of BadgerInterfaces.Interfaces.IBadgerRegister)
        Get
            ' When blnV2 is true, Update2P0Registers runs before the list is returned.
            If blnV2 Then Update2P0Registers()
            Return _lstChargerRegisters
        End Get
        Set(ByVal value As List(Of BadgerInterfaces.Interfaces.IBadgerRegister))
            _lstChargerRegisters = value
        End Set
    End Property

    ''' <summary>
    ''' The seven names and seven base addresses go in as parallel arrays, with addresses stepping
    ''' by &amp;H100 from &amp;H2600 to &amp;H2C00.
    ''' </summary>
    Private Function GetRegisters() As List(Of BadgerInterfaces.Interfaces.IBadgerRegister)
        ' Placeholder map: the tree holds no register data for this module.
        Return clsPlaceholderRegisters.GetRegisters({"SCPQ_P_CHGR", "SCPQ_P_DCDC", "SCPQ_P_BATIF", "SCPQ_P_USB", "SCPQ_P_WLS", "SCPQ_P_TYPEC", "SCPQ_P_MISC"},
            {&H2600L, &H2700L, &H2800L, &H2900L, &H2A00L, &H2B00L, &H2C00L})
    End Function

End Class
