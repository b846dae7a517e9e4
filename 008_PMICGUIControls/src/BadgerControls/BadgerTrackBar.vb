' Binds a WinForms track bar to a register bit field and sends that field to the shared PMIC GUI
' controller whenever the slider value changes. Two routes lead to the write: the OnValueChanged
' override, and a ValueChanged handler attached when the handle is created. A flag set around the
' base call lets the handler tell the routes apart, so each change produces one write. As with the
' other Badger controls, hovering fills the hosting form's register/bit label with address text
' from clsBadgerControls.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices
Imports PMICGUI_Controller
Imports BadgerInterfaces
Imports BadgerInterfaces.Interfaces

Namespace BadgerControls
Public Class BadgerTrackBar
    Inherits TrackBar
    Implements clsBadgerIF.IBadgerControlProperties, clsBadgerIF.IBadgerRegisterBit
    ''' <summary>
    ''' Register address. _bytStartingBit is the top bit and _bytNumOfBits counts down from it, so
    ''' together they define the field that is described and written.
    ''' </summary>
    Private _lngRegister As Long
    Private _bytStartingBit As Byte
    Private _bytNumOfBits As Byte
    ''' <summary>
    ''' Passed as the last controller argument on every write; the slider's Value is not among the
    ''' arguments.
    ''' </summary>
    Private _bytSettingIndex As Byte
    Private _Type As BadgerRegisterTypes
    Private _blnHiddenInGUI As Boolean
    Private _strPartFamilyList As String
    Private _strPartModule As String
    Private _SettingType As clsBadgerMain.SettingType
    Private _BadgerMain As clsBadgerMain = If(Me.FindForm Is Nothing, Nothing, clsBadgerMain.GetBadgerMain(Me.FindForm.Name))
    Private _intOffset As Integer
    Private _SummitType As clsBadgerMain.SummitRegisterType
    Private objBadgerControls As New clsBadgerControls

    Public ReadOnly Property ControlBaseName As String
        Get
            Return "TrackBar"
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
            Return _strPartModule
        End Get
        Set(value As String)
            _strPartModule = value
        End Set
    End Property

    <Category("Badger Specific Settings")> _
    Public Property PartFamilyList As String Implements clsBadgerIF.IBadgerControlProperties.PartFamilyList
        Get
            Return _strPartFamilyList
        End Get
        Set(value As String)
            _strPartFamilyList = value
        End Set
    End Property

    <Category("Badger Specific Settings")> _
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
    ''' Gives the address without a type prefix; for example, register 418, starting bit 0 and 1 bit
    ''' gives 001A2[0].
    ''' </summary>
    Public Function RegisterBitDescNoType() As String Implements clsBadgerIF.IBadgerRegisterBit.RegisterBitDescNoType
        Return objBadgerControls.RegisterBitDescNoType(_lngRegister, _bytStartingBit, _bytNumOfBits)
    End Function

    Public Function RegisterBitDesc() As String Implements clsBadgerIF.IBadgerRegisterBit.RegisterBitDesc
        Return objBadgerControls.RegisterBitDesc(_SummitType, _lngRegister, _bytStartingBit, _bytNumOfBits)
    End Function

    Protected Overrides Sub OnValueChanged(e As EventArgs)
        ' The flag is set only while the base method raises ValueChanged. That is exactly when
        ' ValueChangedWithoutOnValueChanged runs from this route, so that handler returns without
        ' writing.
        _blnInOnValueChanged = True
        MyBase.OnValueChanged(e)
        _blnInOnValueChanged = False
        ' The write comes after the base call, so host ValueChanged handlers see the new value
        ' first.
        Dim PMICController As clsPMIC_GUI_Controller = clsPMIC_GUI_Controller.GetPMICGUIController()
        PMICController.UIControlChange(FindForm, _lngRegister, _bytStartingBit, _bytNumOfBits, _bytSettingIndex)
    End Sub

    ''' <summary>
    ''' True only inside OnValueChanged; the handler below reads it to avoid a second write for the
    ''' same change.
    ''' </summary>
    Private _blnInOnValueChanged As Boolean

    ''' <summary>
    ''' Mono's TrackBar raises ValueChanged without calling OnValueChanged. This handler is added
    ''' once the control has a handle, so after the host's handlers, and writes only when the event
    ''' was raised outside OnValueChanged.
    ''' </summary>
    Protected Overrides Sub OnHandleCreated(e As EventArgs)
        MyBase.OnHandleCreated(e)
        ' Removing before adding keeps a single subscription when the handle is recreated and
        ' OnHandleCreated runs again. RemoveHandler on a handler that is not attached does
        ' nothing.
        RemoveHandler ValueChanged, AddressOf ValueChangedWithoutOnValueChanged
        AddHandler ValueChanged, AddressOf ValueChangedWithoutOnValueChanged
    End Sub

    Private Sub ValueChangedWithoutOnValueChanged(sender As Object, e As EventArgs)
        ' Example: a change that goes through OnValueChanged finds the flag set, so this handler
        ' exits and OnValueChanged writes once. A change raised without OnValueChanged finds the
        ' flag False and writes here instead.
        If _blnInOnValueChanged Then Exit Sub
        Dim PMICController As clsPMIC_GUI_Controller = clsPMIC_GUI_Controller.GetPMICGUIController()
        PMICController.UIControlChange(FindForm, _lngRegister, _bytStartingBit, _bytNumOfBits, _bytSettingIndex)
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' The host form must implement IPMICGUI_Form; with no form, mf is Nothing and the next
        ' line throws.
        Dim mf As IPMICGUI_Form = Me.FindForm
        mf.RegBitMouseMoveLabel.Text = RegisterBitDesc()
    End Sub
End Class
End Namespace
