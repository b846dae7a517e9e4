' Builds one shared list of haptics registers when GetRegs first creates the single instance, then
' exposes that list for reading or replacement through HapticsRegisters.
Imports BadgerInterfaces.clsConstants
Imports BadgerInterfaces.Interfaces
Imports BadgerInterfaces.ModuleRegs
Imports BadgerInterfaces.clsEnums


Partial Public Class clsHapticsRegisters

    Private Shared _HapticsRegisters As clsHapticsRegisters
    Private _lstHapticsRegisters As List(Of IBadgerRegister)

    ''' <summary>
    ''' The first call builds the instance and its list, and every later call returns that same
    ''' object.
    ''' </summary>
    Public Shared Function GetRegs() As clsHapticsRegisters
        If _HapticsRegisters Is Nothing Then
            _HapticsRegisters = New clsHapticsRegisters()
        End If
        Return _HapticsRegisters
    End Function

    ''' <summary>
    ''' Being private, the constructor can only run through GetRegs.
    ''' </summary>
    Private Sub New()

        'Register List
        _lstHapticsRegisters = GetRegisters()
    End Sub

    Public Property HapticsRegisters As List(Of IBadgerRegister)
        Get
            Return _lstHapticsRegisters
        End Get
        Set(value As List(Of IBadgerRegister))
            ' Every holder of the shared instance sees the new list.
            _lstHapticsRegisters = value
        End Set
    End Property


    Private Function GetRegisters() As List(Of IBadgerRegister)
        ' Placeholder map: the tree holds no register data for this module.
        Return clsPlaceholderRegisters.GetRegisters({"HAPTICS_CFG", "HAPTICS_PATTERN", "HAPTICS_BOOST"}, {&HF000L, &HF100L, &HF200L})
    End Function

End Class
