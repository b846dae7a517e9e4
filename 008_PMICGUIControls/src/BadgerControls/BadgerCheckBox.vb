' A WinForms check box that holds the location of one register field (register address, highest
' bit and width), along with classification values that a host form sets for it. The properties
' only store these values, and the two overrides are what use them. When the state changes, the
' value is passed with the owning form to the controller's UIControlChange. When the mouse hovers,
' the owning form's label shows the field description built by clsBadgerControls. The hover path
' needs the box to sit on a form that implements IPMICGUI_Form.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports PMICGUI_Controller
Imports BadgerInterfaces
Imports BadgerInterfaces.Interfaces

Namespace BadgerControls
''' <summary>
''' Check box bound to a 1-bit register field. A change of its state writes 1 (checked) or 0
''' (cleared) to that field.
''' </summary>
Public Class BadgerCheckBox
    Inherits CheckBox
    Implements clsBadgerIF.IBadgerControlProperties, clsBadgerIF.IBadgerRegisterBit

    ''' <summary>
    ''' The full register address, passed as it is to UIControlChange and to both description
    ''' builders. Nothing here checks it against a peripheral's range.
    ''' </summary>
    Private _lngRegister As Long
    ''' <summary>
    ''' The highest bit of the field. Together with _bytNumOfBits it decides which bits the write
    ''' covers.
    ''' </summary>
    Private _bytStartingBit As Byte
    ''' <summary>
    ''' Protected so that BadgerStatusCheckBox can keep its width at 1.
    ''' </summary>
    Protected _bytNumOfBits As Byte
    ''' <summary>
    ''' Only stored and returned through SettingIndex. Neither override reads it.
    ''' </summary>
    Private _bytSettingIndex As Byte
    Private _Type As BadgerRegisterTypes
    Private _blnHiddenInGUI As Boolean
    Private _strPartFamilyList As String
    Private _strPartModule As String
    Private _SettingType As clsBadgerMain.SettingType
    ''' <summary>
    ''' Passed to RegisterBitDesc but not to RegisterBitDescNoType, so only the hover text and the
    ''' full description depend on it.
    ''' </summary>
    Private _SummitType As clsBadgerMain.SummitRegisterType
    ''' <summary>
    ''' Each box owns its own instance, and it is used only to build the two description strings.
    ''' </summary>
    Private objBadgerControls As New clsBadgerControls

    Public ReadOnly Property ControlBaseName As String
        Get
            ' A fixed string for the control kind. It is the same for every instance and has
            ' nothing to do with the control's Name.
            Return "CheckBox"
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

    <Category("Badger Specific Settings")>
    Public Property PartModule As String Implements clsBadgerIF.IBadgerControlProperties.PartModule
        Get
            Return _strPartModule
        End Get
        Set(value As String)
            _strPartModule = value
        End Set
    End Property

    <Category("Badger Specific Settings")>
    Public Property PartFamilyList As String Implements clsBadgerIF.IBadgerControlProperties.PartFamilyList
        Get
            Return _strPartFamilyList
        End Get
        Set(value As String)
            _strPartFamilyList = value
        End Set
    End Property

    <Category("Badger Specific Settings")>
    Public Property RegisterType As BadgerRegisterTypes Implements clsBadgerIF.IBadgerControlProperties.RegisterType
        Get
            Return _Type
        End Get
        Set(value As BadgerRegisterTypes)
            _Type = value
        End Set
    End Property

    <Category("Badger Specific Settings")>
    Public Property Register As Long Implements clsBadgerIF.IBadgerRegisterBit.Register
        Get
            Return _lngRegister
        End Get
        Set(value As Long)
            _lngRegister = value
        End Set
    End Property

    <Category("Badger Specific Settings")>
    Public Property StartingBit As Byte Implements clsBadgerIF.IBadgerRegisterBit.StartingBit
        Get
            Return _bytStartingBit
        End Get
        Set(value As Byte)
            _bytStartingBit = value
        End Set
    End Property

    ''' <summary>
    ''' The field width passed with each write; a check box field is 1 bit wide.
    ''' </summary>
    Public Property NumOfBits As Byte
        Get
            ' The property has no Category attribute, so the designer lists it outside Badger
            ' Specific Settings. Whatever value it holds is sent unchanged with each write.
            Return _bytNumOfBits
        End Get
        Set(value As Byte)
            _bytNumOfBits = value
        End Set
    End Property

    ''' <summary>
    ''' Stored from the host's settings; the write uses the box's state, not this value.
    ''' </summary>
    <Category("Badger Specific Settings")>
    Public Property SettingIndex As Byte
        Get
            Return _bytSettingIndex
        End Get
        Set(value As Byte)
            _bytSettingIndex = value
        End Set
    End Property

    <Category("Badger Specific Settings")>
    Public Property HiddenInGUI As Boolean Implements clsBadgerIF.IBadgerControlProperties.HiddenInGUI
        Get
            Return _blnHiddenInGUI
        End Get
        Set(value As Boolean)
            _blnHiddenInGUI = value
        End Set
    End Property

    <Category("Badger Specific Settings")>
    Public Property SettingType As clsBadgerMain.SettingType Implements clsBadgerIF.IBadgerControlProperties.SettingType
        Get
            Return _SettingType
        End Get
        Set(value As clsBadgerMain.SettingType)
            _SettingType = value
        End Set
    End Property

    ''' <summary>
    ''' Uses the same location fields as RegisterBitDesc but leaves out the SummitRegisterType
    ''' value.
    ''' </summary>
    Public Function RegisterBitDescNoType() As String Implements clsBadgerIF.IBadgerRegisterBit.RegisterBitDescNoType
        Return objBadgerControls.RegisterBitDescNoType(_lngRegister, _bytStartingBit, _bytNumOfBits)
    End Function

    Public Function RegisterBitDesc() As String Implements clsBadgerIF.IBadgerRegisterBit.RegisterBitDesc
        Return objBadgerControls.RegisterBitDesc(_SummitType, _lngRegister, _bytStartingBit, _bytNumOfBits)
    End Function

    ''' <summary>
    ''' The base call runs first, so CheckedChanged handlers see the change before the write. A box
    ''' with AutoCheck off (a status check box) only shows a state the host sets and writes nothing.
    ''' </summary>
    Protected Overrides Sub OnCheckedChanged(e As EventArgs)
        MyBase.OnCheckedChanged(e)
        If Me.AutoCheck Then
            ' The controller is fetched again on every change instead of being kept in a field.
            Dim PMICController As clsPMIC_GUI_Controller = clsPMIC_GUI_Controller.GetPMICGUIController()
            ' Checked is also True in the Indeterminate state, so that state writes 1. Setting
            ' Checked from code runs this override as well, so a host that refreshes the box from
            ' the register sends the value straight back unless AutoCheck is off.
            PMICController.UIControlChange(FindForm, _lngRegister, _bytStartingBit, _bytNumOfBits, If(Me.Checked, 1, 0))
        End If
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' The implicit conversion needs the parent form to implement IPMICGUI_Form. If the box is
        ' not on a form yet, FindForm gives Nothing and the next line fails.
        Dim mf As IPMICGUI_Form = Me.FindForm
        ' The description is rebuilt on every mouse move, not cached.
        mf.RegBitMouseMoveLabel.Text = RegisterBitDesc()
    End Sub
End Class
End Namespace
