' Binds a WinForms radio button to one register bit field and writes that field through the shared
' PMIC GUI controller when the button becomes checked. The designer sets the register, starting
' bit and bit count. Those values feed both the controller write and the hover description built
' by clsBadgerControls, and SettingIndex is passed to the controller as the last argument. Moving
' the mouse over the button puts the formatted address into the hosting form's register/bit label,
' so the button must sit on a form that implements IPMICGUI_Form.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports PMICGUI_Controller
Imports PMICGUI_Controller.clsPMIC_GUI_Controller
Imports BadgerInterfaces
Imports BadgerInterfaces.Interfaces

Namespace BadgerControls
Public Class BadgerRadioButton
    Inherits RadioButton
    Implements clsBadgerIF.IBadgerControlProperties, clsBadgerIF.IBadgerRegisterBit

    ''' <summary>
    ''' Register address. _bytStartingBit is the highest bit and _bytNumOfBits counts downward from
    ''' it, so together they define the field that is written and described; for example, register
    ''' 418, start 7 and 3 bits covers bits 7 to 5.
    ''' </summary>
    Private _lngRegister As Long
    Private _bytStartingBit As Byte
    Private _bytNumOfBits As Byte
    ''' <summary>
    ''' Passed as the last argument of UIControlChange, the same slot BadgerTextBox fills with its
    ''' encoded index. Buttons that target the same field are told apart only by this value.
    ''' </summary>
    Private _bytSettingIndex As Byte
    Private _Type As BadgerRegisterTypes
    Private _blnHiddenInGUI As Boolean
    Private _strPartFamilyList As String
    Private _strPartModule As String
    Private _SettingType As clsBadgerMain.SettingType
    Private _intOffset As Integer
    Private _intOTPBlockId As Integer
    Private _SummitType As clsBadgerMain.SummitRegisterType
    ''' <summary>
    ''' One helper per control, used only to build the two description strings below.
    ''' </summary>
    Private objBadgerControls As New clsBadgerControls

    Public ReadOnly Property ControlBaseName As String
        Get
            Return "RadioButton"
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
    Public Property RegisterType As BadgerInterfaces.Interfaces.BadgerRegisterTypes Implements clsBadgerIF.IBadgerControlProperties.RegisterType
        Get
            Return _Type
        End Get
        Set(value As BadgerInterfaces.Interfaces.BadgerRegisterTypes)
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
    ''' Unlike the properties around it, this one has no Category attribute, so the property grid
    ''' lists it outside the Badger Specific Settings group.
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

    Public Function RegisterBitDescNoType() As String Implements clsBadgerIF.IBadgerRegisterBit.RegisterBitDescNoType
        Return objBadgerControls.RegisterBitDescNoType(_lngRegister, _bytStartingBit, _bytNumOfBits)
    End Function

    Public Function RegisterBitDesc() As String Implements clsBadgerIF.IBadgerRegisterBit.RegisterBitDesc
        Return objBadgerControls.RegisterBitDesc(_SummitType, _lngRegister, _bytStartingBit, _bytNumOfBits)
    End Function

    ''' <summary>
    ''' The base runs first, so CheckedChanged handlers attached by the host run before the register
    ''' write.
    ''' </summary>
    Protected Overrides Sub OnCheckedChanged(e As EventArgs)
        MyBase.OnCheckedChanged(e)
        ' Unchecking also raises this event, but only the change to checked writes. Selecting
        ' another button in a group therefore produces one write, from the newly checked button.
        If Me.Checked Then
            Dim PMICController As clsPMIC_GUI_Controller = clsPMIC_GUI_Controller.GetPMICGUIController()
            PMICController.UIControlChange(FindForm, _lngRegister, _bytStartingBit, _bytNumOfBits, _bytSettingIndex)
        End If
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' FindForm is converted implicitly to IPMICGUI_Form, so a host form that does not
        ' implement it makes the conversion fail. A control with no form leaves mf as Nothing, and
        ' the next line then throws.
        Dim mf As IPMICGUI_Form = Me.FindForm
        ' The label is rewritten on every mouse move, not only when the pointer enters, so it
        ' follows whichever Badger control is under the pointer.
        mf.RegBitMouseMoveLabel.Text = RegisterBitDesc()
    End Sub
End Class
End Namespace
