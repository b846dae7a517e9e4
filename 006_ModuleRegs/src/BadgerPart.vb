''' <summary>
''' Holds a part name and its modules, with a default indexer that finds a module by name. Modules
''' must be set before the indexer is used.
''' </summary>
Public Class BadgerPart

#Region "Properties"
    Public Property Name As String
        Get
            Return _Name
        End Get
        Set(value As String)
            _Name = value
        End Set
    End Property

    Public Property Modules As List(Of BadgerModule)
        Get
            Return _lstModules
        End Get
        Set(value As List(Of BadgerModule))
            _lstModules = value
        End Set
    End Property

#End Region

#Region "Private Variables"
    Private _Name As String

    ''' <summary>
    ''' Matches on module Name without regard to case, so part("pmic") and part("PMIC") give the
    ''' same module. The first match wins, and Nothing comes back when there is none.
    ''' </summary>
    Default Public ReadOnly Property GetModule(strModuleName As String) As BadgerModule
        Get
            For Each _Module As BadgerModule In _lstModules
                If _Module.Name.ToUpper = strModuleName.ToUpper Then Return _Module
            Next _Module
            Return Nothing
        End Get
    End Property

    Private _lstModules As List(Of BadgerModule)
#End Region

End Class
