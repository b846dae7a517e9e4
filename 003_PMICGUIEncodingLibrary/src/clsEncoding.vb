' Converts between raw register indices or byte pairs and engineering values through a singleton
' clsEncoding whose nested classes do the math for each format. A caller gets the one instance
' from GetEncoding, may set the thermistor constants on it, and then asks ReturnDataTypeObject for
' a converter chosen by EncodingType. The returned Object implements one of two interfaces.
' IEncodingDataType decodes a two-byte pair, low byte first, into a value with a unit.
' IEncodingDataType2 scales an index linearly or reciprocally and reports its range. Every nested
' converter reaches the shared helpers through the private shared BadgerEncoding field, so
' GetEncoding must run before any converter is built or used.
Option Explicit On
Imports System
Public Class clsEncoding
    ''' <summary>
    ''' Holds the single instance created by GetEncoding. Nested converters call TwosComplement,
    ''' GetDataArrayFromIndex, CalculateADC and the thermistor properties through it. It stays
    ''' Nothing until GetEncoding has run once, so until then those calls raise a
    ''' NullReferenceException.
    ''' </summary>
    Private Shared BadgerEncoding As clsEncoding
    ''' <summary>
    ''' Members take the implicit values 0 through 10 in declaration order, so inserting one shifts
    ''' every member after it.
    ''' </summary>
    Public Enum EncodingType
        NONE
        mygeneric
        mygenericsigned
        THERMISTOR
        ADC
        IADC
        mygeneric2
        mygenericsigned2
        mygenericInverse
        Vtemp
        ''' <summary>
        ''' No branch of ReturnDataTypeObject handles FLOAT, so asking for it falls to Case Else and
        ''' yields Nothing.
        ''' </summary>
        FLOAT
    End Enum
    ''' <summary>
    ''' Private so that outside code can only get an instance through GetEncoding.
    ''' </summary>
    Private Sub New()
        ' Singleton class
    End Sub
    ''' <summary>
    ''' Creates the instance on the first call and returns that same object on every later call.
    ''' </summary>
    Public Shared Function GetEncoding() As clsEncoding
        If BadgerEncoding Is Nothing Then
            BadgerEncoding = New clsEncoding()
        End If
        Return BadgerEncoding
    End Function
    ''' <summary>
    ''' Joins byte1 (high) and byte0 (low) into a 16-bit word and returns it as a fraction of 65536,
    ''' in the range 0 to 65535/65536; for example, bytes 0x00 and 0x80 give word 32768 and 0.5.
    ''' </summary>
    Private Function CalculateADC(ByVal byte0 As Byte, ByVal byte1 As Byte) As Double

        Dim word As Long
        Dim byte0l, byte1l As Long
        Dim dblADV As Double
        ' The bytes are widened to Long first because Visual Basic masks a Byte shift count to its
        ' low three bits, so shifting a Byte by 8 would leave it unchanged instead of moving it
        ' into the high byte.
        byte0l = byte0
        byte1l = byte1

        word = byte1l << 8 Or byte0l

        dblADV = word / 65536.0

        Return dblADV
    End Function
    ''' <summary>
    ''' Reverses CalculateADC's scaling: the fraction is multiplied by 65536 and the assignment to
    ''' Long rounds to the nearest integer, halves to even, so 0.5 becomes 32768.
    ''' </summary>
    Public Function GetIndexValueADC(ByVal dblValue As Double) As Long

        Dim Result As Long
        Result = dblValue * 65536

        Return Result

    End Function
#Region "Thermistor Calculations"
    ''' <summary>
    ''' Thermistor constants kept on the singleton. Each Thermistor_Calculation copies them in its
    ''' constructor, so they must be set before that converter is created, and later changes do not
    ''' reach converters that already exist.
    ''' </summary>
    Private Temp_R1 As Int64
    Public Property Temperature_R1() As Int64
        Set(ByVal value As Int64)
            Temp_R1 = value
        End Set
        Get
            Return Temp_R1
        End Get
    End Property
    Private Temp_RT0 As Int64
    Public Property Temperature_RT0() As Int64
        Set(ByVal value As Int64)
            Temp_RT0 = value
        End Set
        Get
            Return Temp_RT0
        End Get
    End Property
    Private Temp_Beta As Int64
    Public Property Temperature_Beta() As Int64
        Set(ByVal value As Int64)
            Temp_Beta = value
        End Set
        Get
            Return Temp_Beta
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Returns the byteBitCount-bit two's complement of lngInput by inverting it, keeping the low
    ''' byteBitCount bits and adding 1. With 16 bits, 0xFF38 (65336) inverts to 0x00C7 (199) and
    ''' gives 200, the magnitude of the negative number that pattern encodes.
    ''' </summary>
    Public Function TwosComplement(ByVal lngInput As Long, ByVal byteBitCount As Byte) As Long

        ' 2 ^ byteBitCount is computed as a Double and converted to Long, giving 65535 for 16 bits
        ' and 255 for 8.
        Dim lngMask As Long = 2 ^ byteBitCount - 1

        Return ((Not (lngInput)) And (lngMask)) + 1

    End Function
    ''' <summary>
    ''' Rounds a bit count up to whole bytes: 16 bits give 2, 12 bits give 1 + 1 = 2, and 0 bits
    ''' give 0.
    ''' </summary>
    Public Function GetNumOfBytes(ByVal intNumOfBits) As Byte

        If intNumOfBits Mod 8 = 0 Then
            Return intNumOfBits \ 8
        Else
            Return (intNumOfBits \ 8) + 1
        End If

    End Function

    ''' <summary>
    ''' Splits an index into bytes, lowest first, for the byte-based GetValue overloads and the
    ''' GetDataArray methods. The array always has two elements. For a byteCount of 1, or any count
    ''' other than 2, only the low byte is filled and element 1 stays 0. So 0x1234 gives {0x34,
    ''' 0x12} with byteCount 2 but {0x34, 0} with byteCount 1.
    ''' </summary>
    Public Function GetDataArrayFromIndex(ByVal lngIndex As Int64, ByVal byteCount As Integer) As Integer()

        Dim arrBytes(1) As Int32
        Select Case byteCount

            Case 1
                arrBytes(0) = lngIndex And &HFF

            Case 2
                arrBytes(0) = lngIndex And &HFF
                arrBytes(1) = (lngIndex >> 8) And &HFF

            Case Else
                arrBytes(0) = lngIndex And &HFF
        End Select
        Return arrBytes

    End Function

    ''' <summary>
    ''' Builds the converter for an EncodingType. For the linear types, intParam1 is the bit count
    ''' and intParam2 and intParam4 are the multiplier and offset in thousandths; for ADC, intParam1
    ''' is the divisor. The result is typed Object, so callers cast it to IEncodingDataType or
    ''' IEncodingDataType2 according to the type requested.
    ''' </summary>
    Public Function ReturnDataTypeObject(ByVal dt As EncodingType, ByVal intParam1 As Integer, ByVal intParam2 As Integer, ByVal intParam3 As Integer, ByVal intParam4 As Integer)

        Select Case dt
            Case EncodingType.mygeneric
                Return New myGeneric(intParam1, intParam2, intParam4)
            Case EncodingType.mygenericsigned
                Return New myGenericSigned(intParam1, intParam2, intParam4)
            Case EncodingType.THERMISTOR
                Return New Thermistor_Calculation()
            Case EncodingType.ADC
                Return New ADC_Calculation(intParam1)
            Case EncodingType.IADC
                Return New IADC_Calculation()
            Case EncodingType.mygeneric2
                Return New myGeneric2(intParam1, intParam2, intParam4)
            Case EncodingType.mygenericsigned2
                Return New myGenericSigned2(intParam1, intParam2, intParam4)
            Case EncodingType.mygenericInverse
                Return New myGenericInverse(intParam1, intParam2, intParam4)
            Case EncodingType.Vtemp
                Return New Vtemp()
            ' NONE matches this empty case and leaves the Select without a Return, so the function
            ' ends and returns Nothing, as the unlisted types do under Case Else.
            Case EncodingType.NONE
            Case Else
                Return Nothing
        End Select

    End Function
    ''' <summary>
    ''' Decodes a 16-bit unsigned word into a temperature in C through an intermediate Vtemp value
    ''' and a fixed trim target and coefficient; GetIndexValue runs the same line backwards.
    ''' </summary>
    Public Class Vtemp
        Implements FGInterfaces.IEncodingDataType
        Private _bitCount As Integer = 16
        Private _unit As String = "C"
        Private _strFormatString As String = "000"
        Private _byteCount As Integer = 2
        Private _MaxValue As Integer = 100
        Private _dt As EncodingType
        ''' <summary>
        ''' Slope and intercept of the linear step between the intermediate value and the
        ''' temperature, used by both directions of the conversion.
        ''' </summary>
        Dim dblTempCo As Double = 3.4
        Dim dblTrimTarget As Double = 903.6
        Dim intRoomTemp As Integer = 25

        ''' <summary>
        ''' Reads bytes(0) as the low byte and bytes(1) as the high byte, so the array needs at
        ''' least two elements. Worked example: word 14450 gives 14450 / 28900 * 1875 = 937.5, then
        ''' (937.5 - 903.6) / 3.4 = 9.97.
        ''' </summary>
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements FGInterfaces.IEncodingDataType.GetValue

            Dim word As Long
            Dim byte0L, byte1L As Long
            byte1L = bytes(1)
            byte0L = bytes(0)
            word = byte1L << 8 Or byte0L
            Dim Vtemp As Double = (word / 28900) * 1875
            Dim Temp As Double = (Vtemp - dblTrimTarget) / dblTempCo
            Return Temp
        End Function

        ''' <summary>
        ''' Turns a register index into display text: the index is split into two bytes, decoded by
        ''' the byte overload and formatted with FormatString. The first element carries the unit
        ''' and the second does not, so 9.97 with format "000" becomes "010C" and "010".
        ''' </summary>
        Public Function GetValue(ByVal lngIndex As Int64) As String() Implements FGInterfaces.IEncodingDataType.GetValue

            Dim arrInt() As Integer = BadgerEncoding.GetDataArrayFromIndex(lngIndex, 2)
            Dim intCount As Integer = arrInt.Count
            Dim barrBytes(intCount - 1) As Byte

            ' Copies the Integer bytes into a Byte array; each element is already masked to
            ' 0..255, so the narrowing conversion cannot overflow.
            For intCounter As Integer = 0 To intCount - 1
                barrBytes(intCounter) = arrInt(intCounter)
            Next

            Dim strFormat As String = Me.FormatString
            Dim strUnit As String = Me.Unit
            Dim strVal As String = Format(GetValue(barrBytes), strFormat)

            Return {strVal & strUnit, strVal}

        End Function

        ''' <summary>
        ''' Inverse of the byte decoder: 25 gives 903.6 + 3.4 * 25 = 988.6, then 988.6 / 1875 *
        ''' 28900 is about 15237.6, which rounds to 15238 on conversion to Long.
        ''' </summary>
        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements FGInterfaces.IEncodingDataType.GetIndexValue
            Dim Tvtemp As Double = dblTrimTarget + (dblTempCo * dblValue)
            Dim Result As Long = (Tvtemp / 1875) * 28900
            Return Result
        End Function

        Public ReadOnly Property ByteCount() As Integer Implements FGInterfaces.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements FGInterfaces.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public ReadOnly Property Unit() As String Implements FGInterfaces.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Linear mapping value = index * multiplier + offset, with multiplier and offset passed in
    ''' thousandths; the byte count and the value range follow from the bit count.
    ''' </summary>
    Public Class myGeneric
        Implements FGInterfaces.IEncodingDataType2
        Private _multiplier As Double
        Private _offset As Double
        Private _MinValue As Double
        Private _MaxValue As Double
        ''' <summary>
        ''' Equals the multiplier, the change in value between two adjacent indices.
        ''' </summary>
        Private _LSB As Double
        Private _Sign As Int32
        Private _MaxIndex As Int64
        Private _strFormatString As String = "0.000"
        Private _byteCount As Integer
        ''' <summary>
        ''' Example: bit count 8, intMult 500 and intOffset -1000 give multiplier 0.5, offset -1,
        ''' MaxIndex 255, one byte, MaxValue 255 * 0.5 - 1 = 126.5 and MinValue -1. The / operator
        ''' divides in floating point, so an intMult of 1 keeps 0.001 instead of truncating to 0.
        ''' </summary>
        Public Sub New(ByVal intBitCount As Integer, ByVal intMult As Integer, ByVal intOffset As Integer)

            _multiplier = intMult / 1000
            _offset = intOffset / 1000
            _MaxIndex = (2 ^ intBitCount) - 1
            _LSB = _multiplier

            ' Indices up to 255 fit in one byte and up to 65535 in two; this count is what
            ' GetDataArray passes to GetDataArrayFromIndex.
            Select Case _MaxIndex

                Case 0 To 255

                    _byteCount = 1

                Case 256 To 65535

                    _byteCount = 2

                Case Else

                    _byteCount = 1

            End Select
            _MaxValue = (_MaxIndex * _multiplier) + _offset
            _MinValue = _offset

        End Sub

        Public ReadOnly Property ByteCount() As Integer Implements FGInterfaces.IEncodingDataType2.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements FGInterfaces.IEncodingDataType2.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetDataArray(ByVal Index As Int64) As Integer() Implements FGInterfaces.IEncodingDataType2.GetDataArray
            Return BadgerEncoding.GetDataArrayFromIndex(Index, _byteCount)
        End Function

        ''' <summary>
        ''' Inverts GetValue: with the example constants, 10 gives (10 + 1) / 0.5 = 22. The Double
        ''' result is rounded to the nearest Int64 on return, and a zero multiplier gives an
        ''' infinite quotient that raises an OverflowException on that conversion.
        ''' </summary>
        Public Function GetIndex(ByVal dblValue As Double) As Int64 Implements FGInterfaces.IEncodingDataType2.GetIndex
            Dim dblIndex As Double = (dblValue - _offset) / _multiplier
            Return dblIndex
        End Function

        ''' <summary>
        ''' Index 22 gives 22 * 0.5 - 1 = 10, formatted as "10.000"; the index is not checked
        ''' against MaxIndex.
        ''' </summary>
        Public Function GetValue(ByVal Index As Int64) As String Implements FGInterfaces.IEncodingDataType2.GetValue
            Dim dblValue As Double = Index * _multiplier + _offset

            Return Format(dblValue, _strFormatString)

        End Function

        Public ReadOnly Property LSB() As Double Implements FGInterfaces.IEncodingDataType2.LSB
            Get
                Return _LSB
            End Get
        End Property

        Public ReadOnly Property MaxIndex() As Long Implements FGInterfaces.IEncodingDataType2.MaxIndex
            Get
                Return _MaxIndex
            End Get
        End Property

        Public ReadOnly Property MaxValue() As Double Implements FGInterfaces.IEncodingDataType2.MaxValue
            Get
                Return _MaxValue
            End Get
        End Property

        Public ReadOnly Property MinValue() As Double Implements FGInterfaces.IEncodingDataType2.MinValue
            Get
                Return _MinValue
            End Get
        End Property

    End Class
    ''' <summary>
    ''' Reciprocal mapping value = 1,000,000 / (index * multiplier + offset), with the multiplier,
    ''' offset, byte count and index range built as in myGeneric.
    ''' </summary>
    Public Class myGenericInverse
        Implements FGInterfaces.IEncodingDataType2
        Private _multiplier As Double
        Private _offset As Double
        Private _MinValue As Double
        Private _MaxValue As Double
        Private _LSB As Double
        Private _Sign As Int32
        Private _MaxIndex As Int64
        Private _strFormatString As String = "0.000"
        Private _byteCount As Integer
        Public Sub New(ByVal intBitCount As Integer, ByVal intMult As Integer, ByVal intOffset As Integer)

            _multiplier = intMult / 1000
            _offset = intOffset / 1000
            _MaxIndex = (2 ^ intBitCount) - 1
            _LSB = _multiplier

            Select Case _MaxIndex

                Case 0 To 255

                    _byteCount = 1

                Case 256 To 65535

                    _byteCount = 2

                Case Else

                    _byteCount = 1

            End Select
            _MaxValue = (_MaxIndex * _multiplier) + _offset
            _MinValue = _offset

        End Sub

        Public ReadOnly Property ByteCount() As Integer Implements FGInterfaces.IEncodingDataType2.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements FGInterfaces.IEncodingDataType2.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetDataArray(ByVal Index As Int64) As Integer() Implements FGInterfaces.IEncodingDataType2.GetDataArray
            Return BadgerEncoding.GetDataArrayFromIndex(Index, _byteCount)
        End Function

        ''' <summary>
        ''' Inverts GetValue by taking 1,000,000 / value before removing offset and multiplier: with
        ''' multiplier 1 and offset 0, 2000 gives 500. A value of 0 divides to infinity, which
        ''' cannot be converted to Int64.
        ''' </summary>
        Public Function GetIndex(ByVal dblValue As Double) As Int64 Implements FGInterfaces.IEncodingDataType2.GetIndex
            Dim dblIndex As Double = (((1000000 / dblValue) - _offset) / _multiplier)
            Return dblIndex
        End Function

        ''' <summary>
        ''' Index 500 with multiplier 1 and offset 0 gives 1,000,000 / 500 = 2000. When index *
        ''' multiplier + offset is 0, the Double division yields infinity rather than throwing.
        ''' </summary>
        Public Function GetValue(ByVal Index As Int64) As String Implements FGInterfaces.IEncodingDataType2.GetValue
            Dim dblValue As Double = 1000000 / (Index * _multiplier + _offset)

            Return Format(dblValue, _strFormatString)

        End Function

        Public ReadOnly Property LSB() As Double Implements FGInterfaces.IEncodingDataType2.LSB
            Get
                Return _LSB
            End Get
        End Property

        Public ReadOnly Property MaxIndex() As Long Implements FGInterfaces.IEncodingDataType2.MaxIndex
            Get
                Return _MaxIndex
            End Get
        End Property

        Public ReadOnly Property MaxValue() As Double Implements FGInterfaces.IEncodingDataType2.MaxValue
            Get
                Return _MaxValue
            End Get
        End Property

        Public ReadOnly Property MinValue() As Double Implements FGInterfaces.IEncodingDataType2.MinValue
            Get
                Return _MinValue
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Signed mapping in which the top bit of a bitCount-wide index marks a negative value. That
    ''' value's magnitude is the two's complement of the index, scaled as in myGeneric. The offset
    ''' is applied to the magnitude, so positive and negative values mirror each other around zero.
    ''' </summary>
    Public Class myGenericSigned
        Implements FGInterfaces.IEncodingDataType2
        Private _multiplier As Double
        Private _offset As Double
        Private _MinValue As Double
        Private _MaxValue As Double
        Private _LSB As Double
        Private _Sign As Int32
        Private _MaxIndex As Int64
        Private _strFormatString As String = "0.000"
        Private _byteCount As Integer
        Private _bitCount As Integer
        ''' <summary>
        ''' Stores the bit count because GetIndex and GetValue both need it, for the sign bit and
        ''' for the wrap at 2 ^ bitCount.
        ''' </summary>
        Public Sub New(ByVal intBitCount As Integer, ByVal intMult As Integer, ByVal intOffset As Integer)
            _bitCount = intBitCount
            _multiplier = intMult / 1000
            _offset = intOffset / 1000
            _MaxIndex = (2 ^ intBitCount) - 1
            _LSB = _multiplier

            Select Case _MaxIndex

                Case 0 To 255

                    _byteCount = 1

                Case 256 To 65535

                    _byteCount = 2

                Case Else

                    _byteCount = 1

            End Select
            _MaxValue = (_MaxIndex * _multiplier) + _offset

        End Sub

        Public ReadOnly Property ByteCount() As Integer Implements FGInterfaces.IEncodingDataType2.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements FGInterfaces.IEncodingDataType2.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetDataArray(ByVal Index As Int64) As Integer() Implements FGInterfaces.IEncodingDataType2.GetDataArray
            Return BadgerEncoding.GetDataArrayFromIndex(Index, _byteCount)
        End Function

        ''' <summary>
        ''' Example with 8 bits, multiplier 0.5 and offset 0: -10 gives magnitude 20 and index 256 -
        ''' 20 = 236, while 10 gives 20. For non-negative input the mask keeps only the low bitCount
        ''' bits, so 200 scales to 400 and wraps to 144 instead of raising an error.
        ''' </summary>
        Public Function GetIndex(ByVal dblValue As Double) As Int64 Implements FGInterfaces.IEncodingDataType2.GetIndex

            Dim lngIndex As Int64

            If dblValue < 0 Then
                lngIndex = ((System.Math.Abs(dblValue) - _offset) / _multiplier)
                Dim intbitpos As Int64 = (2 ^ _bitCount)
                lngIndex = intbitpos - lngIndex
            Else
                lngIndex = ((dblValue - _offset) / _multiplier)
                lngIndex = lngIndex And ((2 ^ _bitCount) - 1)
            End If

            Return lngIndex
        End Function

        ''' <summary>
        ''' Index 236 with 8 bits: the sign mask is 128, 236 And 128 is nonzero, TwosComplement(236,
        ''' 8) gives 20, and the result is -(20 * 0.5 + 0) = -10, matching GetIndex. The And result
        ''' divided by the mask is a Double 0 or 1, converted to Integer.
        ''' </summary>
        Public Function GetValue(ByVal Index As Int64) As String Implements FGInterfaces.IEncodingDataType2.GetValue

            Dim dblValue As Double

            Dim intsign As Integer = (2 ^ (_bitCount - 1))

            Dim intResult As Integer = (Index And intsign) / intsign
            If intResult = 0 Then
                dblValue = Index * _multiplier + _offset
            Else
                Dim tcIndex As Int64 = BadgerEncoding.TwosComplement(Index, _bitCount)
                dblValue = -1 * (tcIndex * _multiplier + _offset)
            End If


            Return Format(dblValue, _strFormatString)

        End Function

        Public ReadOnly Property LSB() As Double Implements FGInterfaces.IEncodingDataType2.LSB
            Get
                Return _LSB
            End Get
        End Property

        Public ReadOnly Property MaxIndex() As Long Implements FGInterfaces.IEncodingDataType2.MaxIndex
            Get
                Return _MaxIndex
            End Get
        End Property

        Public ReadOnly Property MaxValue() As Double Implements FGInterfaces.IEncodingDataType2.MaxValue
            Get
                Return _MaxValue
            End Get
        End Property

        Public ReadOnly Property MinValue() As Double Implements FGInterfaces.IEncodingDataType2.MinValue
            Get
                Return _MinValue
            End Get
        End Property

    End Class


    ''' <summary>
    ''' Same linear mapping as myGeneric, but GetValue prints six decimal places.
    ''' </summary>
    Public Class myGeneric2
        Implements FGInterfaces.IEncodingDataType2
        Private _multiplier As Double
        Private _offset As Double
        Private _MinValue As Double
        Private _MaxValue As Double
        Private _LSB As Double
        Private _Sign As Int32
        Private _MaxIndex As Int64
        Private _strFormatString As String = "0.000000"
        Private _byteCount As Integer
        Public Sub New(ByVal intBitCount As Integer, ByVal intMult As Integer, ByVal intOffset As Integer)

            _multiplier = intMult / 1000
            _offset = intOffset / 1000
            _MaxIndex = (2 ^ intBitCount) - 1
            _LSB = _multiplier

            Select Case _MaxIndex

                Case 0 To 255

                    _byteCount = 1

                Case 256 To 65535

                    _byteCount = 2

                Case Else

                    _byteCount = 1

            End Select
            _MaxValue = (_MaxIndex * _multiplier) + _offset
            _MinValue = _offset

        End Sub

        Public ReadOnly Property ByteCount() As Integer Implements FGInterfaces.IEncodingDataType2.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements FGInterfaces.IEncodingDataType2.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetDataArray(ByVal Index As Int64) As Integer() Implements FGInterfaces.IEncodingDataType2.GetDataArray
            Return BadgerEncoding.GetDataArrayFromIndex(Index, _byteCount)
        End Function

        ''' <summary>
        ''' Rounds (value - offset) / multiplier to the nearest Int64 on return; a zero multiplier
        ''' makes that conversion overflow.
        ''' </summary>
        Public Function GetIndex(ByVal dblValue As Double) As Int64 Implements FGInterfaces.IEncodingDataType2.GetIndex
            Dim dblIndex As Double = (dblValue - _offset) / _multiplier
            Return dblIndex
        End Function

        Public Function GetValue(ByVal Index As Int64) As String Implements FGInterfaces.IEncodingDataType2.GetValue
            Dim dblValue As Double = Index * _multiplier + _offset

            Return Format(dblValue, _strFormatString)

        End Function

        Public ReadOnly Property LSB() As Double Implements FGInterfaces.IEncodingDataType2.LSB
            Get
                Return _LSB
            End Get
        End Property

        Public ReadOnly Property MaxIndex() As Long Implements FGInterfaces.IEncodingDataType2.MaxIndex
            Get
                Return _MaxIndex
            End Get
        End Property

        Public ReadOnly Property MaxValue() As Double Implements FGInterfaces.IEncodingDataType2.MaxValue
            Get
                Return _MaxValue
            End Get
        End Property

        Public ReadOnly Property MinValue() As Double Implements FGInterfaces.IEncodingDataType2.MinValue
            Get
                Return _MinValue
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Same signed arithmetic as myGenericSigned, with bit count, multiplier and offset taken the
    ''' same way and three decimal places in GetValue.
    ''' </summary>
    Public Class myGenericSigned2
        Implements FGInterfaces.IEncodingDataType2
        Private _multiplier As Double
        Private _offset As Double
        Private _MinValue As Double
        Private _MaxValue As Double
        Private _LSB As Double
        Private _Sign As Int32
        Private _MaxIndex As Int64
        Private _strFormatString As String = "0.000"
        Private _byteCount As Integer
        Private _bitCount As Integer
        Public Sub New(ByVal intBitCount As Integer, ByVal intMult As Integer, ByVal intOffset As Integer)
            _bitCount = intBitCount
            _multiplier = intMult / 1000
            _offset = intOffset / 1000
            _MaxIndex = (2 ^ intBitCount) - 1
            _LSB = _multiplier

            Select Case _MaxIndex

                Case 0 To 255

                    _byteCount = 1

                Case 256 To 65535

                    _byteCount = 2

                Case Else

                    _byteCount = 1

            End Select
            _MaxValue = (_MaxIndex * _multiplier) + _offset

        End Sub

        Public ReadOnly Property ByteCount() As Integer Implements FGInterfaces.IEncodingDataType2.ByteCount
            Get
                Return _byteCount
            End Get
        End Property

        Public ReadOnly Property FormatString() As String Implements FGInterfaces.IEncodingDataType2.FormatString
            Get
                Return _strFormatString
            End Get
        End Property

        Public Function GetDataArray(ByVal Index As Int64) As Integer() Implements FGInterfaces.IEncodingDataType2.GetDataArray
            Return BadgerEncoding.GetDataArrayFromIndex(Index, _byteCount)
        End Function

        ''' <summary>
        ''' Negative values are stored as 2 ^ bitCount minus the scaled magnitude; with 16 bits,
        ''' multiplier 1 and offset 0, -5 becomes 65531.
        ''' </summary>
        Public Function GetIndex(ByVal dblValue As Double) As Int64 Implements FGInterfaces.IEncodingDataType2.GetIndex

            Dim lngIndex As Int64

            If dblValue < 0 Then
                lngIndex = ((System.Math.Abs(dblValue) - _offset) / _multiplier)
                Dim intbitpos As Int64 = (2 ^ _bitCount)
                lngIndex = intbitpos - lngIndex
            Else
                lngIndex = ((dblValue - _offset) / _multiplier)
                lngIndex = lngIndex And ((2 ^ _bitCount) - 1)
            End If

            Return lngIndex
        End Function

        ''' <summary>
        ''' With 16 bits the sign mask is 32768. Index 65531 has that bit set, so TwosComplement
        ''' returns 5 and the text is "-5.000".
        ''' </summary>
        Public Function GetValue(ByVal Index As Int64) As String Implements FGInterfaces.IEncodingDataType2.GetValue

            Dim dblValue As Double

            Dim intsign As Integer = (2 ^ (_bitCount - 1))

            Dim intResult As Integer = (Index And intsign) / intsign
            If intResult = 0 Then
                dblValue = Index * _multiplier + _offset
            Else
                Dim tcIndex As Int64 = BadgerEncoding.TwosComplement(Index, _bitCount)
                dblValue = -1 * (tcIndex * _multiplier + _offset)
            End If


            Return Format(dblValue, _strFormatString)

        End Function

        Public ReadOnly Property LSB() As Double Implements FGInterfaces.IEncodingDataType2.LSB
            Get
                Return _LSB
            End Get
        End Property

        Public ReadOnly Property MaxIndex() As Long Implements FGInterfaces.IEncodingDataType2.MaxIndex
            Get
                Return _MaxIndex
            End Get
        End Property

        Public ReadOnly Property MaxValue() As Double Implements FGInterfaces.IEncodingDataType2.MaxValue
            Get
                Return _MaxValue
            End Get
        End Property

        Public ReadOnly Property MinValue() As Double Implements FGInterfaces.IEncodingDataType2.MinValue
            Get
                Return _MinValue
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Decodes a signed 16-bit word into volts scaled by the divisor passed as intParam1 to the
    ''' factory; a magnitude of 28900 corresponds to 20 * 1.875 = 37.5 times the divisor.
    ''' </summary>
    Public Class ADC_Calculation
        Implements FGInterfaces.IEncodingDataType

        Private _bitCount As Integer = 10
        Private _unit As String = "V"
        Private _strFormatString As String = "0.000000"
        Private _byteCount As Integer = 2
        Private _MaxValue As Integer = 100
        Private _dt As EncodingType
        Private _Div As Int32

        Public Sub New(ByVal intDiv As Integer)

            _Div = intDiv

        End Sub


        Public ReadOnly Property ByteCount() As Integer Implements FGInterfaces.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements FGInterfaces.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public ReadOnly Property Unit() As String Implements FGInterfaces.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        ''' <summary>
        ''' Bit 7 of bytes(1) is the sign bit of the word. For negative words, TwosComplement turns
        ''' the pattern into its magnitude and the result is negated. Example with divisor 1: 0xFF00
        ''' has the bit set, its magnitude is 256, and 256 / 28900 * 37.5 is about 0.332, returned
        ''' as -0.332.
        ''' </summary>
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements FGInterfaces.IEncodingDataType.GetValue

            Dim word As Long
            Dim byte0 As Long
            Dim byte1 As Long


            byte1 = bytes(1)
            byte0 = bytes(0)

            ' (byte1 And 128) is either 0 or 128, so the division gives exactly 0 or 1.
            Dim intCode As Integer = (byte1 And 128) / 128 'intCode=0 is positive data and 1 is negative

            word = byte1 << 8 Or byte0

            If intCode = 1 Then word = BadgerEncoding.TwosComplement(word, 16)
            Dim dblADV As Double

            If intCode = 1 Then
                dblADV = (word / 28900) * 20 * 1.875 * _Div * -1
            Else
                dblADV = (word / 28900) * 20 * 1.875 * _Div
            End If

            Return dblADV
        End Function

        ''' <summary>
        ''' Splits the index into two bytes, decodes them and returns six-decimal text with the unit
        ''' V on the first element only.
        ''' </summary>
        Public Function GetValue(ByVal lngIndex As Int64) As String() Implements FGInterfaces.IEncodingDataType.GetValue

            Dim arrInt() As Integer = BadgerEncoding.GetDataArrayFromIndex(lngIndex, 2)
            Dim intCount As Integer = arrInt.Count
            Dim barrBytes(intCount - 1) As Byte

            For intCounter As Integer = 0 To intCount - 1
                barrBytes(intCounter) = arrInt(intCounter)
            Next

            Dim strFormat As String = Me.FormatString
            Dim strUnit As String = Me.Unit
            Dim strVal As String = Format(GetValue(barrBytes), strFormat)

            Return {strVal & strUnit, strVal}

        End Function

        ''' <summary>
        ''' Scales a voltage back to a word by undoing the divisor and the 37.5 factor: with divisor
        ''' 2, 18.75 gives 18.75 / 2 / 20 / 1.875 * 28900 = 7225.
        ''' </summary>
        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements FGInterfaces.IEncodingDataType.GetIndexValue

            Dim lngResult As Int64
            lngResult = (dblValue / _Div / 20 / 1.875) * 28900
            Return lngResult

        End Function
    End Class

    ''' <summary>
    ''' Decodes a signed 16-bit word into amps, with 32767 corresponding to 20 A, and encodes amps
    ''' back into the same 16-bit pattern.
    ''' </summary>
    Public Class IADC_Calculation
        Implements FGInterfaces.IEncodingDataType

        Private _bitCount As Integer = 16
        Private _unit As String = "A"
        Private _strFormatString As String = "0.000000"
        Private _byteCount As Integer = 2
        Private _MaxValue As Integer = 100
        Private _dt As EncodingType


        Public ReadOnly Property ByteCount() As Integer Implements FGInterfaces.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements FGInterfaces.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public ReadOnly Property Unit() As String Implements FGInterfaces.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        ''' <summary>
        ''' Uses the same sign test and two's-complement magnitude as ADC_Calculation: 0x7FFF gives
        ''' 20.0, and 0x8000 has magnitude 32768 and gives about -20.0006.
        ''' </summary>
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements FGInterfaces.IEncodingDataType.GetValue

            Dim word As Long
            Dim byte0 As Long
            Dim byte1 As Long


            byte1 = bytes(1)
            byte0 = bytes(0)

            Dim intCode As Integer = 0
            intCode = (bytes(1) And 128) / 128 'intCode=0 is positive data and 1 is negative

            word = byte1 << 8 Or byte0

            If intCode = 1 Then word = BadgerEncoding.TwosComplement(word, 16)
            Dim dblADV As Double

            If intCode = 1 Then
                dblADV = ((word * 20) / 32767) * -1
            Else
                dblADV = ((word * 20) / 32767)
            End If

            Return dblADV
        End Function

        ''' <summary>
        ''' Splits the index into two bytes, decodes them and returns six-decimal text with the unit
        ''' A on the first element only.
        ''' </summary>
        Public Function GetValue(ByVal lngIndex As Int64) As String() Implements FGInterfaces.IEncodingDataType.GetValue

            Dim arrInt() As Integer = BadgerEncoding.GetDataArrayFromIndex(lngIndex, 2)
            Dim intCount As Integer = arrInt.Count
            Dim barrBytes(intCount - 1) As Byte

            For intCounter As Integer = 0 To intCount - 1
                barrBytes(intCounter) = arrInt(intCounter)
            Next

            Dim strFormat As String = Me.FormatString
            Dim strUnit As String = Me.Unit
            Dim strVal As String = Format(GetValue(barrBytes), strFormat)

            Return {strVal & strUnit, strVal}

        End Function

        ''' <summary>
        ''' Encodes the magnitude first and then applies the two's complement for negative input. So
        ''' -10 gives 16383.5, which rounds to 16384, which becomes 0xC000 (49152). Decoding 0xC000
        ''' returns about -10.0003. The final mask keeps the result within 16 bits.
        ''' </summary>
        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements FGInterfaces.IEncodingDataType.GetIndexValue

            Dim lngResult As Int64
            lngResult = ((Math.Abs(dblValue)) / 20) * 32767
            If dblValue < 0 Then lngResult = BadgerEncoding.TwosComplement(lngResult, 16)

            Return lngResult And &HFFFF


        End Function
    End Class

    ''' <summary>
    ''' Converts between a two-byte ADC reading and a temperature in C through the beta equation,
    ''' using R1, RT0 and Beta copied from the singleton.
    ''' </summary>
    Public Class Thermistor_Calculation
        Implements FGInterfaces.IEncodingDataType

        Private _bitCount As Integer = 10
        Private _unit As String = "C"
        Private _strFormatString As String = "0.00"
        Private _byteCount As Integer = 2
        Private _MaxValue As Integer = 100
        Private _dt As EncodingType
        Private _R1 As Int64
        Private _RT0 As Int64
        Private _Beta As Int64

        ''' <summary>
        ''' The constants are read once here. The message box appears only when all three are 0, and
        ''' construction still completes, leaving an object with zero constants.
        ''' </summary>
        Public Sub New()
            'These are set in initializer string
            _R1 = BadgerEncoding.Temperature_R1
            _RT0 = BadgerEncoding.Temperature_RT0
            _Beta = BadgerEncoding.Temperature_Beta

            If _Beta = 0 And _R1 = 0 And _RT0 = 0 Then MsgBox("Thermistor constants not set", MsgBoxStyle.Critical)

        End Sub

        Public ReadOnly Property ByteCount() As Integer Implements FGInterfaces.IEncodingDataType.ByteCount
            Get
                Return _byteCount
            End Get
        End Property
        Public ReadOnly Property FormatString() As String Implements FGInterfaces.IEncodingDataType.FormatString
            Get
                Return _strFormatString
            End Get
        End Property
        Public ReadOnly Property Unit() As String Implements FGInterfaces.IEncodingDataType.Unit
            Get
                Return _unit
            End Get
        End Property

        ''' <summary>
        ''' Forms the ADC fraction from bytes(0) low and bytes(1) high, then passes it as dblGamma
        ''' with R2 fixed at 0. Worked example with R1 = RT0 = 10000 and Beta = 3950: bytes 0x00 and
        ''' 0x80 give 0.5. The ratio is then 1 and its log is 0, so the result is 1 /
        ''' 0.00335401643468053 - 273.15 = 25.00.
        ''' </summary>
        Public Function GetValue(ByVal bytes() As Byte) As Double Implements FGInterfaces.IEncodingDataType.GetValue

            Dim dblADV As Double = BadgerEncoding.CalculateADC(bytes(0), bytes(1))
            Dim dblTempResult As Double = ThermCalculation(_R1, 0, _RT0, _Beta, dblADV)

            Return dblTempResult

        End Function

        ''' <summary>
        ''' Splits the index into two bytes, decodes the temperature and returns two-decimal text
        ''' with and without the unit C.
        ''' </summary>
        Public Function GetValue(ByVal lngIndex As Int64) As String() Implements FGInterfaces.IEncodingDataType.GetValue

            Dim arrInt() As Integer = BadgerEncoding.GetDataArrayFromIndex(lngIndex, 2)
            Dim intCount As Integer = arrInt.Count
            Dim barrBytes(intCount - 1) As Byte

            For intCounter As Integer = 0 To intCount - 1
                barrBytes(intCounter) = arrInt(intCounter)
            Next

            Dim strFormat As String = Me.FormatString
            Dim strUnit As String = Me.Unit
            Dim strVal As String = Format(GetValue(barrBytes), strFormat)

            Return {strVal & strUnit, strVal}

        End Function

        ''' <summary>
        ''' Inverse of GetValue: CalculateGamma turns a temperature into the divider fraction and
        ''' GetIndexValueADC scales it by 65536; with the example constants, 25 gives 0.5 and index
        ''' 32768.
        ''' </summary>
        Public Function GetIndexValue(ByVal dblValue As Double) As Long Implements FGInterfaces.IEncodingDataType.GetIndexValue

            Dim dblGamma As Double = CalculateGamma(dblValue, _Beta, _RT0, _R1)
            Dim lngResult As Int64 = BadgerEncoding.GetIndexValueADC(dblGamma)

            Return lngResult

        End Function

        ''' <summary>
        ''' Solves the beta equation for temperature. The ratio is R1/RT0 * gamma/(1 - gamma) -
        ''' R2/RT0. Its natural log divided by Beta, plus 0.00335401643468053, gives 1/T in kelvin,
        ''' and 273.15 is then subtracted.
        ''' </summary>
        Private Function ThermCalculation(ByVal lngR1 As Int64, ByVal lngR2 As Int64, ByVal lngRT As Int64, ByVal lngBeta As Int64, ByVal dblGamma As Double) As Double

            Dim dblResult As Double
            Dim ThermConst As Double = 273.15

            ' A zero RT0 or Beta returns -1 before any division, so -1 is also what callers see
            ' when the constants were never set.
            If lngRT = 0 Then Return -1
            If lngBeta = 0 Then Return -1
            dblResult = ((lngR1 / lngRT) * (dblGamma / (1 - dblGamma))) - (lngR2 / lngRT)

            dblResult = Math.Log(dblResult)
            dblResult = dblResult / lngBeta
            dblResult = dblResult + 0.00335401643468053D
            dblResult = 1 / dblResult
            dblResult = dblResult - ThermConst
            ' A NaN, such as one produced by the log of a negative ratio, is reported as 0.
            If Double.IsNaN(dblResult) Then dblResult = 0
            Return dblResult

        End Function

        ''' <summary>
        ''' Gives the resistance at dblT degrees as RT0 * exp(Beta * (1/(dblT + 273.15) -
        ''' 0.00335401643468053)); lngR1 does not enter the result.
        ''' </summary>
        Private Function CalculateRT(ByVal dblT As Double, ByVal lngBeta As Int64, ByVal lngRT0 As Int64, ByVal lngR1 As Int64) As Double

            Dim parsedBeta As Double
            Dim kelvinConst As Double = 273.15
            Dim parsedRT0 As Double
            Dim parseRT As Double

            parsedBeta = lngBeta
            parsedRT0 = lngRT0
            'calculations

            parsedBeta = parsedBeta * ((1 / (dblT + kelvinConst)) - 0.00335401643468053)
            parseRT = Math.Exp(parsedBeta) * parsedRT0

            Return parseRT


        End Function

        ''' <summary>
        ''' Computes the same resistance as CalculateRT and then the fraction RT / (R1 + RT). At 25
        ''' with R1 = RT0 = 10000, the exponent is about 0, RT is 10000 and the fraction is 0.5.
        ''' With a positive Beta, higher temperatures give a smaller exponent, so both RT and the
        ''' fraction fall.
        ''' </summary>
        Private Function CalculateGamma(ByVal dblT As Double, ByVal lngBeta As Int64, ByVal lngRT0 As Int64, ByVal lngR1 As Int64) As Double

            Dim parsedBeta As Double
            Dim kelvinConst As Double = 273.15
            Dim parsedRT0 As Double
            Dim parseRT As Double
            Dim parsedR1 As Double
            Dim parseGamma As Double

            parsedBeta = lngBeta
            parsedRT0 = lngRT0
            'calculations

            parsedBeta = parsedBeta * ((1 / (dblT + kelvinConst)) - 0.00335401643468053)
            parseRT = Math.Exp(parsedBeta) * parsedRT0

            parsedR1 = lngR1 'from data r1

            parseGamma = parseRT / (parsedR1 + parseRT)

            Return parseGamma


        End Function

    End Class

End Class
