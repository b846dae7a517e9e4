' Shows status for a register bit field as a plain label. It carries the same register, bit range
' and part metadata as the other Badger controls, but it has no handler that writes to the
' controller. A designer-edited StatusTextItems collection and an element count are stored
' alongside. Hovering puts the field's formatted address, built by clsBadgerControls, into the
' hosting form's register/bit label.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports PMICGUI_Common_Library
Imports PMICGUI_Encoding_Library
Imports BadgerInterfaces
Imports BadgerInterfaces.Interfaces

Namespace BadgerControls
<Serializable()>
Public Class BadgerStatusLabel
    Inherits Label
    Implements clsBadgerIF.IBadgerControlProperties, clsBadgerIF.IBadgerRegisterBit

    Private _lngRegister As Long
    Private _bytStartingBit As Byte
    Private _bytNumOfBits As Byte
    Private _bytSettingIndex As Byte
    ''' <summary>
    ''' Defaults to Configuration, so a new label reports itself as a configuration register until
    ''' the designer sets another type.
    ''' </summary>
    Private _Type As BadgerRegisterTypes = BadgerRegisterTypes.Configuration
    Private _blnHiddenInGUI As Boolean
    Private _blnInversePolarity As Boolean
    Private _strPartFamilyList As String
    ''' <summary>
    ''' Created at construction because the designer serializes StatusTextItems by content and needs
    ''' an existing collection to add items to.
    ''' </summary>
    Private _lstStatusText As New clsBadgerIF.StatusTextItems
    Private _intNumOfElements As Integer
    Private _strPartModule As String
    Private _SettingType As clsBadgerMain.SettingType
    Private _index As Integer
    Private _intOffset As Integer
    Private _intOTPBlockId As Integer
    Private _SummitType As clsBadgerMain.SummitRegisterType
    Private objBadgerControls As New clsBadgerControls

    Public ReadOnly Property ControlBaseName As String
        Get
            Return "StatusLabel"
        End Get
    End Property

    <Category("Badger Specific Settings")>
    Public Property SummitRegisterType As clsBadgerMain.SummitRegisterType Implements clsBadgerIF.IBadgerControlProperties.SummitRegisterType
        Get
            Return _SummitType
        End Get
        Set(value As clsBadgerMain.SummitRegisterType)
            _SummitType = value
        End Set
    End Property

    <Category("Badger Specific Settings")> _
    Public Property PartModule As String Implements clsBadgerIF.IBadgerControlProperties.PartModule
        Get
            Return Me._strPartModule
        End Get
        Set(value As String)
            Me._strPartModule = value
        End Set
    End Property

    ''' <summary>
    ''' Content visibility makes the designer emit code that fills the existing collection item by
    ''' item instead of assigning a new one. The setter can still replace the whole collection at
    ''' run time.
    ''' </summary>
    <Category("Badger Specific Settings")> _
    <Description("List of string values with description")>
    <DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public Property StatusTextItems As clsBadgerIF.StatusTextItems
        Get
            ' Returns the live collection, so changes made through the returned object change this
            ' label's items directly.
            Return Me._lstStatusText
        End Get
        Set(value As clsBadgerIF.StatusTextItems)
            Me._lstStatusText = value
        End Set
    End Property


    <Category("Badger Specific Settings")>
    <Description("List of part names in the family this control belongs to.  Part names must be comma seperated")>
    Public Property PartFamilyList As String Implements clsBadgerIF.IBadgerControlProperties.PartFamilyList
        Get
            Return Me._strPartFamilyList
        End Get
        Set(value As String)
            Me._strPartFamilyList = value
        End Set
    End Property

    <Category("Badger Specific Settings")> _
    Public Property RegisterType As BadgerRegisterTypes Implements clsBadgerIF.IBadgerControlProperties.RegisterType
        Get
            Return _Type
        End Get
        Set(value As BadgerRegisterTypes)
            _Type = value
        End Set
    End Property

    <Category("Badger Specific Settings")> _
    Public Property Register As Long Implements clsBadgerIF.IBadgerRegisterBit.Register
        Get
            Return _lngRegister
        End Get
        Set(value As Long)
            _lngRegister = value
        End Set
    End Property

    <Category("Badger Specific Settings")> _
    Public Property StartingBit As Byte Implements clsBadgerIF.IBadgerRegisterBit.StartingBit
        Get
            Return _bytStartingBit
        End Get
        Set(value As Byte)
            _bytStartingBit = value
        End Set
    End Property

    ''' <summary>
    ''' No Category attribute, so the property grid shows it apart from the Badger Specific Settings
    ''' group. In this class the value feeds only the two address descriptions.
    ''' </summary>
    Public Property NumOfBits As Byte
        Get
            Return _bytNumOfBits
        End Get
        Set(value As Byte)
            _bytNumOfBits = value
        End Set
    End Property

    <Category("Badger Specific Settings")> _
    Public Property SettingIndex As Byte
        Get
            Return _bytSettingIndex
        End Get
        Set(value As Byte)
            _bytSettingIndex = value
        End Set
    End Property

    <Category("Badger Specific Settings")> _
    Public Property HiddenInGUI As Boolean Implements clsBadgerIF.IBadgerControlProperties.HiddenInGUI
        Get
            Return _blnHiddenInGUI
        End Get
        Set(value As Boolean)
            _blnHiddenInGUI = value
        End Set
    End Property

    <Category("Badger Specific Settings")> _
    Public Property SettingType As clsBadgerMain.SettingType Implements clsBadgerIF.IBadgerControlProperties.SettingType
        Get
            Return _SettingType
        End Get
        Set(value As clsBadgerMain.SettingType)
            _SettingType = value
        End Set
    End Property

    ''' <summary>
    ''' Stored independently of StatusTextItems; nothing in this class keeps it equal to the number
    ''' of items.
    ''' </summary>
    <Category("Badger Specific Settings")> _
    Public Property NumOfElements As Integer
        Get
            Return _intNumOfElements
        End Get
        Set(value As Integer)
            _intNumOfElements = value
        End Set
    End Property


    ''' <summary>
    ''' Gives the address and bit range without the register-type prefix; for example, register 418,
    ''' starting bit 7 and 3 bits gives 001A2[7:5].
    ''' </summary>
    Public Function RegisterBitDescNoType() As String Implements clsBadgerIF.IBadgerRegisterBit.RegisterBitDescNoType
        Return objBadgerControls.RegisterBitDescNoType(_lngRegister, _bytStartingBit, _bytNumOfBits)
    End Function

    ''' <summary>
    ''' Gives the same text prefixed by a phrase chosen from SummitRegisterType, such as Status
    ''' Register. This is the form the hover label shows.
    ''' </summary>
    Public Function RegisterBitDesc() As String Implements clsBadgerIF.IBadgerRegisterBit.RegisterBitDesc
        Return objBadgerControls.RegisterBitDesc(_SummitType, _lngRegister, _bytStartingBit, _bytNumOfBits)
    End Function

    ''' <summary>
    ''' The base handler runs first so MouseMove subscribers still fire, then the form-wide label is
    ''' refreshed on every move.
    ''' </summary>
    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' The host form must implement IPMICGUI_Form. With no form, mf is Nothing and the label
        ' update throws.
        Dim mf As IPMICGUI_Form = Me.FindForm
        mf.RegBitMouseMoveLabel.Text = RegisterBitDesc()
    End Sub

End Class
End Namespace
