' Lets the user type a physical value for a register field, converts it to a register index
' through the encoding library, and writes that index through the shared PMIC GUI controller. Key
' presses are filtered by DataType and RegisterType. Pressing Enter runs InverseCalculations,
' which parses the text, maps it to an index and clamps it. It then rewrites the text with the
' value that index represents plus the unit, and only afterwards calls UpdateRegValuesPerIndex.
' Fields wider than 8 bits are sent as two byte-wide writes to Register and Register + 1.
Imports System.ComponentModel
Imports PMICGUI_Encoding_Library
Imports PMICGUI_Encoding_Library.clsEncoding
Imports PMICGUI_Common_Library
Imports PMICGUI_Controller
Imports PMICGUI_Controller.clsPMIC_GUI_Controller
Imports System.Runtime.CompilerServices
Imports BadgerInterfaces
Imports BadgerInterfaces.Interfaces

Namespace BadgerControls
Public Class BadgerTextBox
    Inherits TextBox
    Implements clsBadgerIF.IBadgerControlProperties, clsBadgerIF.IBadgerRegisterBit

    Private Shared _boolDebug As Boolean = False
    Private _lngRegister As Long
    Private _bytStartingBit As Byte
    Private _bytNumOfBits As Byte
    Private _bytSettingIndex As Byte
    ''' <summary>
    ''' Defaults to Data. Setting Configuration makes OnKeyPress swallow every key, so the text can
    ''' then change only through code or Enter-driven conversion.
    ''' </summary>
    Private _Type As BadgerRegisterTypes = BadgerRegisterTypes.Data
    Private _blnHiddenInGUI As Boolean
    Private _strPartFamilyList As String
    ''' <summary>
    ''' Chooses both the allowed key set in OnKeyPress and the conversion branch in
    ''' InverseCalculations. DataType never sets this field to NONE.
    ''' </summary>
    Private _EncodingType As clsEncoding.EncodingType
    Private _NumOfRegs As Integer
    Private _strPartModule As String
    Private _SettingType As clsBadgerMain.SettingType
    Private _SummitType As clsBadgerMain.SummitRegisterType
    Private _AllowedChars As String = "1234567890"
    ''' <summary>
    ''' Encoding factory obtained once per control and used only by the generic branch of
    ''' InverseCalculations.
    ''' </summary>
    Private _FGEncoding As clsEncoding = clsEncoding.GetEncoding
    ''' <summary>
    ''' Applied to the converted value before the unit is appended; for example, 1.25 is shown as
    ''' 1.250000.
    ''' </summary>
    Private _FormatString As String = "0.000000"
    Private _BitOffset As Integer
    Private _W As Integer
    Private _I As Integer
    Private _Sign As Integer
    Private _Unit As String
    Private _EnumOffset As Double
    Private _ExponentString As String
    Private _SignString As String
    Private _ExponentRegister As Integer
    Private _ToolTip As New ToolTip

    Public ReadOnly Property ControlBaseName As String
        Get
            Return "TextBox"
        End Get
    End Property

    <Category("Badger Specific Settings")> _
    Public Property SummitRegisterType As clsBadgerMain.SummitRegisterType Implements clsBadgerIF.IBadgerControlProperties.SummitRegisterType
        Get
            Return _SummitType
        End Get
        Set(value As clsBadgerMain.SummitRegisterType)
            _SummitType = value
        End Set
    End Property

    Public Property FormatString As String
        Get
            Return _FormatString
        End Get
        Set(value As String)
            _FormatString = value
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
        ' A new helper is built on each call here, whereas the other Badger controls keep one per
        ' instance. The resulting text is the same.
        Dim regBit As New clsBadgerControls
        Return regBit.RegisterBitDescNoType(_lngRegister, _bytStartingBit, _bytNumOfBits)

    End Function

    Public Function RegisterBitDesc() As String Implements clsBadgerIF.IBadgerRegisterBit.RegisterBitDesc
        Dim regBit As New clsBadgerControls
        Return regBit.RegisterBitDesc(_SummitType, _lngRegister, _bytStartingBit, _bytNumOfBits)

    End Function

    Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
        ' The base runs first, so host KeyPress handlers see the key before it is upper-cased and
        ' filtered.
        MyBase.OnKeyPress(e)
        Dim s As String
        ' Upper-casing does not change which keys pass, because every allowed character is a
        ' digit, a point or a minus sign.
        e.KeyChar = Char.ToUpper(e.KeyChar)
        ' Only FLOAT, THERMISTOR and IADC accept a minus sign. All other types take digits
        ' and a point only.
        Select Case _EncodingType
            Case Is = clsEncoding.EncodingType.FLOAT, _
                    clsEncoding.EncodingType.THERMISTOR, _
                    clsEncoding.EncodingType.IADC
                s = "1234567890.-"
            Case Else
                s = "1234567890."
        End Select

        ' Codes 1 to 26 cover backspace (8), Enter (13) and Ctrl+letter combinations, so all of
        ' them skip the character filter. Escape (27) is above the limit and is swallowed.
        If Asc(e.KeyChar) > 26 Then ' allow backspace to be keyed
            'e.KeyChar contains the newly pressed key once the base 
            'KeyPress method has been fired.  You can replace the charachter
            'with your own, ignore it by setting it to vbnullchar, or set it to 
            'handled to stop it completinging handled the standard keystrokes 

            If InStr(s, e.KeyChar) Then
                e.Handled = False 'Set it to handled to stop any action from the Keyevent
            Else
                e.Handled = True 'Set it to handled to stop any action from the Keyevent
            End If
        Else
            e.Handled = False 'If it is the backspace being pressed..then not handled
        End If

        ' This check runs after the filter and overrides it, so a Configuration box swallows every
        ' key, backspace included. The Enter check below still runs, because it tests the key code
        ' and not Handled.
        Select Case _Type
            Case BadgerRegisterTypes.Configuration
                e.Handled = True 'Set it to handled to stop any action from the Keyevent
        End Select

        ' Shown on every key press, including keys that were swallowed.
        _ToolTip.Show("Press ENTER to update", Me)
        If Asc(e.KeyChar) = 13 Then
            _ToolTip.Hide(Me)
            ' Outside hex-file loading, Enter converts only when this box has focus. While the
            ' global flag is set, the conversion also runs without focus.
            If Me.Focused Or clsGlobals.gblnReadingFromHexFile Then
                InverseCalculations()
                ' Assigning Text moves the caret to the start; this line puts it back after the
                ' last character.
                Me.Select(Me.Text.Length, 0)
            End If
        End If
    End Sub

    Protected Overrides Sub OnTextChanged(e As EventArgs)
        MyBase.OnTextChanged(e)

    End Sub

    <Category("Badger Specific Settings")>
    Public Property ExponentRegister As Integer
        Get
            Return _ExponentRegister
        End Get
        Set(value As Integer)
            ' Convert.ToInt16 raises OverflowException for values outside -32768 to 32767, so the
            ' same range limit applies to BitOffset and BitWidth.
            _ExponentRegister = Convert.ToInt16(value)
        End Set
    End Property

    <Category("Badger Specific Settings")>
    Public Property BitOffset As Integer
        Get
            Return _BitOffset
        End Get
        Set(value As Integer)
            _BitOffset = Convert.ToInt16(value)
        End Set
    End Property

    <Category("Badger Specific Settings")>
    Public Property BitWidth As Integer
        Get
            Return _W
        End Get
        Set(value As Integer)
            _W = Convert.ToInt16(value)
        End Set
    End Property

    <Category("Badger Specific Settings")>
    Public Property Exponent As Integer
        Get
            Return _I
        End Get
        Set(value As Integer)
            ' Passed to the ADC_Calculation constructor and as the third argument of
            ' ReturnDataTypeObject. Unlike the three properties above, it is stored without a
            ' range check.
            _I = value
        End Set
    End Property

    <Category("Badger Specific Settings")>
    Public Property Sign As Integer
        Get
            Return _Sign
        End Get
        Set(value As Integer)
            _Sign = value
        End Set
    End Property

    Public Property ExponentString() As String
        Get
            Return _ExponentString
        End Get
        Set(value As String)
            _ExponentString = value
        End Set
    End Property

    Public Property SignString() As String
        Get
            Return _SignString
        End Get
        Set(value As String)
            _SignString = value
        End Set
    End Property


    <Category("Badger Specific Settings")>
    Public Property Unit As String
        Get
            Return _Unit
        End Get
        Set(value As String)
            ' N/A is stored as empty, and InverseCalculations later turns an empty unit into a
            ' single space.
            If value = "N/A" Then value = ""
            _Unit = value
        End Set
    End Property

    <Category("Badger Specific Settings")>
    Public Property DataType As clsEncoding.EncodingType
        Get
            Return _EncodingType
        End Get
        Set(value As clsEncoding.EncodingType)
            ' NONE is ignored, so assigning it keeps whichever type was set before.
            Select Case value
                Case Is = clsEncoding.EncodingType.NONE
                    'do nothing
                Case Else
                    _EncodingType = value
            End Select
        End Set
    End Property

    Public Sub InverseCalculations()
        Dim RegValue As Long
        Dim EncodedValue As String
        Dim ActualValue As Double

        Dim strText As String
        strText = Me.Text
        ' After this line Unit is at least one character long, so the next If always parses. A
        ' missing unit becomes a space: all spaces are stripped from the parsed text, and a space
        ' is appended after the formatted number, for example 1.250000 followed by a space.
        If IsNothing(Me.Unit) Or Me.Unit = "" Then Me.Unit = " "
        ' Worked example: with unit V and text 1,25 V in a culture that uses a comma, removing V
        ' and replacing the comma gives 1.25 plus a space, and Val returns 1.25. Text that does
        ' not start with a number gives 0.
        If Me.Unit.Length Then ActualValue = Val(strText.Replace(Me.Unit, "").Replace(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator, "."))

        Select Case _EncodingType
            Case clsEncoding.EncodingType.THERMISTOR
                Dim ThermistorCal As New clsEncoding.Thermistor_Calculation()
                ' Each special encoding converts the value to an index and clamps it only from
                ' above, at 65535. It then turns the clamped index back into a value, taking the
                ' second element of the GetValue result, so the text shows the value the written
                ' index stands for.
                Dim DeviceMaxIndex As Long = 65535
                RegValue = ThermistorCal.GetIndexValue(ActualValue)
                If RegValue > DeviceMaxIndex Then
                    RegValue = DeviceMaxIndex
                End If
                EncodedValue = ThermistorCal.GetValue(RegValue)(1)
            Case clsEncoding.EncodingType.ADC
                Dim objADCCal As New clsEncoding.ADC_Calculation(_I)
                Dim DeviceMaxIndex As Long = 65535
                RegValue = objADCCal.GetIndexValue(ActualValue)
                If RegValue > DeviceMaxIndex Then
                    RegValue = DeviceMaxIndex
                End If
                EncodedValue = objADCCal.GetValue(RegValue)(1)
            Case clsEncoding.EncodingType.IADC
                Dim objIADCCal As New clsEncoding.IADC_Calculation()
                Dim DeviceMaxIndex As Long = 65535
                RegValue = objIADCCal.GetIndexValue(ActualValue)
                If RegValue > DeviceMaxIndex Then
                    RegValue = DeviceMaxIndex
                End If
                EncodedValue = objIADCCal.GetValue(RegValue)(1)
            Case clsEncoding.EncodingType.Vtemp
                Dim VtempCal As New clsEncoding.Vtemp()
                Dim DeviceMaxIndex As Long = 65535
                RegValue = VtempCal.GetIndexValue(ActualValue)
                If RegValue > DeviceMaxIndex Then
                    RegValue = DeviceMaxIndex
                End If
                EncodedValue = VtempCal.GetValue(RegValue)(1)
            Case Else
                ' The generic branch asks the encoding factory for an object built from BitWidth,
                ' Exponent, Sign and the enum offset; CInt rounds that offset to an integer.
                Dim IEncoding2 As FGInterfaces.IEncodingDataType2 = _FGEncoding.ReturnDataTypeObject(_EncodingType, _W, _I, _Sign, CInt(_EnumOffset))
                ' Here the upper clamp comes from the encoding object's MaxIndex instead of a
                ' fixed 65535.
                Dim DeviceMaxIndex As Long = IEncoding2.MaxIndex

                RegValue = IEncoding2.GetIndex(ActualValue)
                If RegValue > DeviceMaxIndex Then
                    RegValue = DeviceMaxIndex
                End If
                EncodedValue = IEncoding2.GetValue(RegValue)
        End Select

        ' CDbl and Format use the current culture, while Val above always expects a point, so the
        ' culture's decimal separator is turned into a point there. The text is updated before
        ' the register write.
        Me.Text = Format(CDbl(EncodedValue), _FormatString) & Unit
        UpdateRegValuesPerIndex(RegValue)
    End Sub

    ''' <summary>
    ''' Sends the index through the controller. When NumOfBits is 8 or less, the whole index must
    ''' fit in a byte, because CByte raises OverflowException above 255.
    ''' </summary>
    Private Sub UpdateRegValuesPerIndex(ByVal IndexValue As Long)
        Dim strForm As String = Me.FindForm.Name
        Dim lngCurrentRegister As Long = _lngRegister
        Dim objPMICController As clsPMIC_GUI_Controller = clsPMIC_GUI_Controller.GetPMICGUIController()
        ' Worked example with NumOfBits 12 and index 4660 (hex 1234): the low byte is 52 (hex 34),
        ' and the upper part 18 masked with 2^4-1 = 15 gives 2. The first call writes 52 to
        ' Register + 1 and the second writes 2 to Register, each as bits 7 down to 0.
        If NumOfBits > 8 Then
            Dim lngLowerRegister As Long = _lngRegister
            Dim lngHigherRegister As Long = _lngRegister + 1
            Dim intIndexLow As Integer
            Dim intIndexHigh As Integer
            intIndexLow = (IndexValue And 255)
            ' The mask keeps only NumOfBits - 8 bits of the upper part, so index bits beyond the
            ' field width are dropped.
            intIndexHigh = ((IndexValue >> 8) And (2 ^ (NumOfBits - 8) - 1))
            'Since index is 16 bits and one register cannot hold them
            'Update with the lower byte
            objPMICController.UIControlChange(Me.FindForm, lngHigherRegister, 7, 8, CByte(intIndexLow))
            'Update with the higher byte
            objPMICController.UIControlChange(Me.FindForm, lngLowerRegister, 7, 8, CByte(intIndexHigh))
            Exit Sub
        End If
        objPMICController.UIControlChange(Me.FindForm, lngCurrentRegister, StartingBit, NumOfBits, CByte(IndexValue))
    End Sub


    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' The host must implement IPMICGUI_Form, as for the other Badger controls; with no form,
        ' mf is Nothing and the next line throws.
        Dim mf As IPMICGUI_Form = Me.FindForm
        mf.RegBitMouseMoveLabel.Text = RegisterBitDesc()
    End Sub
End Class
End Namespace
