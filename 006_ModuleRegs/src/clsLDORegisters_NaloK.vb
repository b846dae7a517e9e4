' Keeps one shared instance whose register list is filled once from a new clsLDORegisters and then
' exposed through a read-write property.
Imports BadgerInterfaces.Interfaces

Partial Public Class clsLDORegisters_NaloK


#Region " Construction, Destruction and Def Init"

    'Make singleton
    Private Shared _Registers As clsLDORegisters_NaloK


    Private _lstRegisters As List(Of IBadgerRegister)

    Public Shared Function GetRegs() As clsLDORegisters_NaloK
        ' Only the first call builds the instance and its list; later calls return that same
        ' object.
        If _Registers Is Nothing Then _Registers = New clsLDORegisters_NaloK()
        Return _Registers
    End Function

    ''' <summary>
    ''' No public constructor must be callable.
    ''' </summary>
    Private Sub New()
        _lstRegisters = GetRegisters()
    End Sub

#End Region

    Public Property LDORegisters_NaloK() As List(Of IBadgerRegister)
        Get
            Return _lstRegisters
        End Get
        Set(ByVal value As List(Of IBadgerRegister))
            ' All callers of GetRegs share this list, so replacing it affects them all.
            _lstRegisters = value
        End Set
    End Property

    Private Function GetRegisters() As List(Of IBadgerRegister)
        Return New clsLDORegisters().GetLDORegisters()
    End Function

End Class
