Option Explicit On
Imports System
Namespace Global.FGInterfaces
    ''' <summary>
    ''' Conversions read from two bytes: THERMISTOR, ADC, IADC and Vtemp.
    ''' </summary>
    Public Interface IEncodingDataType
        Function GetValue(ByVal bytes() As Byte) As Double
        Function GetValue(ByVal lngIndex As Int64) As String()
        Function GetIndexValue(ByVal dblValue As Double) As Long
        ReadOnly Property ByteCount() As Integer
        ReadOnly Property FormatString() As String
        ReadOnly Property Unit() As String
    End Interface

    ''' <summary>
    ''' Linear conversions built from bit count, LSB and offset: the generic kinds.
    ''' </summary>
    Public Interface IEncodingDataType2
        ReadOnly Property ByteCount() As Integer
        ReadOnly Property FormatString() As String
        ReadOnly Property LSB() As Double
        ReadOnly Property MaxIndex() As Long
        ReadOnly Property MaxValue() As Double
        ReadOnly Property MinValue() As Double
        Function GetDataArray(ByVal Index As Int64) As Integer()
        Function GetIndex(ByVal dblValue As Double) As Int64
        Function GetValue(ByVal Index As Int64) As String
    End Interface
End Namespace
