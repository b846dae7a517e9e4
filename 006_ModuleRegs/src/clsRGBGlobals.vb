''' <summary>
''' Shared constants and helpers for the red, green and blue LED channels, plus status flags for the
''' RGB module.
''' </summary>
Public Class clsRGBGlobals
    ''' <summary>
    ''' Used to indicate if the frmModulePage has been loaded during execution of the program
    ''' </summary>
    Public Shared gblnIsModuleFormLoaded As Boolean
    ''' <summary>
    ''' Each base address has a low byte of zero, so a value of 0 to 255 can be ORed into it without
    ''' changing the channel part.
    ''' </summary>
    Public Const BASE_ADDRESS_VERSION_1_RED_CHANNEL As Integer = &HE800
    Public Const BASE_ADDRESS_VERSION_1_GREEN_CHANNEL As Integer = &HE900
    Public Const BASE_ADDRESS_VERSION_1_BLUE_CHANNEL As Integer = &HEA00
    ''' <summary>
    ''' Bit positions are distinct (7, 6, 5), so one byte can hold all three enables; for example,
    ''' red's mask is 1 &lt;&lt; 7 = &amp;H80.
    ''' </summary>
    Public Const ENABLE_BIT_POSITION_VERSION_1_RED_CHANNEL As Integer = 7
    Public Const ENABLE_BIT_POSITION_VERSION_1_GREEN_CHANNEL As Integer = 6
    Public Const ENABLE_BIT_POSITION_VERSION_1_BLUE_CHANNEL As Integer = 5
    Public Enum eRGBColor
        RED
        GREEN
        BLUE
    End Enum
    ''' <summary>
    ''' Returns the address for a specific color LED register. The bottom two lower hex are passed by eLowerTwoHex.
    ''' </summary>
    ''' <param name="eColor">Color of the LED to retrieve</param>
    ''' <param name="eLowerTwoHex">Decimal value between 0 and 255 that represents the bottom two numbers of the desired register address</param>
    Public Shared Function GetAddressForColor(eColor As eRGBColor, eLowerTwoHex As Integer) As Integer
        Dim intAddress As Integer = -99999
        ' Without this check, 256 ORed into &HE800 gives &HE900, which is the green base, so the
        ' wrong channel would be addressed.
        If eLowerTwoHex < 0 Or eLowerTwoHex > 255 Then
            MsgBox("ERROR: Invalid value " & eLowerTwoHex & " passed to method GetAddressForColor")
            Return intAddress
        End If

        Select Case eColor
            Case eRGBColor.BLUE
                ' Because the low byte is zero, OR acts as addition here. For example, BLUE with
                ' 16 gives &HEA00 Or &H10 = &HEA10.
                intAddress = BASE_ADDRESS_VERSION_1_BLUE_CHANNEL Or eLowerTwoHex
            Case eRGBColor.GREEN
                intAddress = BASE_ADDRESS_VERSION_1_GREEN_CHANNEL Or eLowerTwoHex
            Case eRGBColor.RED
                intAddress = BASE_ADDRESS_VERSION_1_RED_CHANNEL Or eLowerTwoHex
        End Select

        Return intAddress
    End Function
    ''' <summary>
    ''' Returns the bit position for enabling a given color LED
    ''' </summary>
    ''' <param name="eColor">Color of the LED to retrieve</param>
    Public Shared Function GetEnableBitPositionForColor(eColor As eRGBColor) As Integer
        Dim intEnableBitPosition As Integer = -99999

        Select Case eColor
            Case eRGBColor.BLUE
                intEnableBitPosition = ENABLE_BIT_POSITION_VERSION_1_BLUE_CHANNEL
            Case eRGBColor.GREEN
                intEnableBitPosition = ENABLE_BIT_POSITION_VERSION_1_GREEN_CHANNEL
            Case eRGBColor.RED
                intEnableBitPosition = ENABLE_BIT_POSITION_VERSION_1_RED_CHANNEL
        End Select

        Return intEnableBitPosition
    End Function
    Public Shared gblnAutoGenStarted As Boolean = False
    Public Shared strModuleName As String = "RGB"


End Class
