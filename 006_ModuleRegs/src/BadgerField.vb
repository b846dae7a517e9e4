' Holds one register bit field: its name, bit position and width, default value, description and a
' list of named settings, each kept in a private field behind an interface property with no checks
' on the values. GetSetting is the only member with logic. It searches the settings list, which
' starts as Nothing, so Settings must be assigned before any lookup or the loop throws.
Imports BadgerInterfaces

Public Class BadgerField
    Implements Interfaces.IBadgerField

#Region "Properties"
    Public Property Name As String Implements Interfaces.IBadgerField.Name
        Get
            Return _Name
        End Get
        Set(value As String)
            _Name = value
        End Set
    End Property

    Public Property StartingBit As Integer Implements Interfaces.IBadgerField.StartingBit
        Get
            Return _StartingBit
        End Get
        Set(value As Integer)
            _StartingBit = value
        End Set
    End Property

    Public Property NumberOfBits As Integer Implements Interfaces.IBadgerField.NumberOfBits
        Get
            Return _NumberOfBits
        End Get
        Set(value As Integer)
            _NumberOfBits = value
        End Set
    End Property

    Public Property DefaultValue As Integer Implements Interfaces.IBadgerField.DefaultValue
        Get
            Return _DefaultValue
        End Get
        Set(value As Integer)
            _DefaultValue = value
        End Set
    End Property

    Public Property Description As String Implements Interfaces.IBadgerField.Description
        Get
            Return _Description
        End Get
        Set(value As String)
            _Description = value
        End Set
    End Property

    Public Property Settings As List(Of BadgerInterfaces.Interfaces.IBadgerSetting) Implements Interfaces.IBadgerField.Settings
        Get
            Return _lstSettings
        End Get
        Set(value As List(Of BadgerInterfaces.Interfaces.IBadgerSetting))
            _lstSettings = value
        End Set
    End Property

    ''' <summary>
    ''' Compares names without regard to case by upper-casing both sides, so "Enable" finds
    ''' "ENABLE". The first match in list order wins, and Nothing comes back when no setting
    ''' matches.
    ''' </summary>
    Public ReadOnly Property GetSetting(strSettingName As String) As Interfaces.IBadgerSetting Implements Interfaces.IBadgerField.GetSetting
        Get
            ' The loop variable is typed BadgerSetting, so each list item is cast to that class as
            ' it is read.
            For Each _Setting As BadgerSetting In _lstSettings
                If _Setting.Name.ToUpper = strSettingName.ToUpper Then Return _Setting
            Next _Setting
            Return Nothing
        End Get
    End Property

#End Region

#Region "Private Variables"
    Private _Name As String
    Private _StartingBit As Integer
    Private _NumberOfBits As Integer
    Private _DefaultValue As Integer
    Private _Description As String

    Private _lstSettings As List(Of Interfaces.IBadgerSetting)
#End Region
End Class
