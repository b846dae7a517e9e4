' Plain data holder implementing IBadgerSetting: a name, an integer index and a description. Each
' value is stored and returned unchanged with no validation, so any Index, including a negative
' one, is kept as given.
Imports BadgerInterfaces.Interfaces

Public Class BadgerSetting
    Implements IBadgerSetting

    Private _Name As String
    Private _Index As Integer
    Private _Description As String

    Public Property Name As String Implements IBadgerSetting.Name
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    Public Property Index As Integer Implements IBadgerSetting.Index
        Get
            Return _Index
        End Get
        Set(ByVal value As Integer)
            _Index = value
        End Set
    End Property

    Public Property Description As String Implements IBadgerSetting.Description
        Get
            Return _Description
        End Get
        Set(ByVal value As String)
            _Description = value
        End Set
    End Property
End Class
