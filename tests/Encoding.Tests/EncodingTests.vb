Imports PMICGUI_Encoding_Library
Imports FGInterfaces

''' <summary>
''' The encodings as BadgerTextBox drives them: the singleton first, then value to index, the
''' clamp, and index back to the shown value. Scales are W bits, I and offset in thousandths.
''' </summary>
Public Class EncodingTests

    Private Shared Function Generic(dt As clsEncoding.EncodingType, w As Integer, i As Integer, offset As Integer) As IEncodingDataType2
        Return clsEncoding.GetEncoding().ReturnDataTypeObject(dt, w, i, 0, offset)
    End Function

    <Fact>
    Public Sub GenericLinearRoundTripsWithOffsetAndMaxIndexBound()
        ' 8 bits, LSB 0.005, offset 0.3: (1.0 - 0.3) / 0.005 = 140; 255 * 0.005 + 0.3 = 1.575.
        Dim enc = Generic(clsEncoding.EncodingType.mygeneric, 8, 5, 300)
        Assert.Equal(140L, enc.GetIndex(1.0))
        Assert.Equal("1.000", enc.GetValue(140))
        Assert.Equal("0.300", enc.GetValue(0))
        ' 2.0 gives (2.0 - 0.3) / 0.005 = 340, past MaxIndex 255, which the box clamps to.
        Assert.Equal(340L, enc.GetIndex(2.0))
        Assert.Equal(255L, enc.MaxIndex)
        Assert.Equal("1.575", enc.GetValue(enc.MaxIndex))
    End Sub

    <Fact>
    Public Sub SignedRoundTripsNegativeAndPositive()
        ' 8 bits, LSB 0.01: -0.1 is magnitude 10, two's complement 256 - 10 = 246 (0xF6).
        For Each dt In {clsEncoding.EncodingType.mygenericsigned, clsEncoding.EncodingType.mygenericsigned2}
            Dim enc = Generic(dt, 8, 10, 0)
            Assert.Equal(246L, enc.GetIndex(-0.1))
            Assert.Equal("-0.100", enc.GetValue(246))
            Assert.Equal(50L, enc.GetIndex(0.5))
            Assert.Equal("0.500", enc.GetValue(50))
        Next
    End Sub

    <Fact>
    Public Sub ReturnDataTypeObjectBuildsTheSecondGenericsAndNothingForFloat()
        Dim enc = Generic(clsEncoding.EncodingType.mygeneric2, 8, 5, 300)
        Assert.Equal("1.000000", enc.GetValue(140))
        Assert.IsType(Of clsEncoding.myGenericSigned2)(Generic(clsEncoding.EncodingType.mygenericsigned2, 8, 10, 0))
        Assert.Null(clsEncoding.GetEncoding().ReturnDataTypeObject(clsEncoding.EncodingType.FLOAT, 8, 10, 0, 0))
    End Sub

    <Fact>
    Public Sub InverseRoundTrips()
        ' LSB 1, offset 1: 500 gives 1000000 / 500 - 1 = 1999, and 1000000 / (1999 + 1) = 500.
        Dim enc = Generic(clsEncoding.EncodingType.mygenericInverse, 16, 1000, 1000)
        Assert.Equal(1999L, enc.GetIndex(500))
        Assert.Equal("500.000", enc.GetValue(1999))
    End Sub

    <Fact>
    Public Sub AdcReadsTwoBytesAndBack()
        clsEncoding.GetEncoding()
        ' Divider 2: 0x3872 = 14450 is 14450 / 28900 * 37.5 * 2 = 37.5 V.
        Dim adc As New clsEncoding.ADC_Calculation(2)
        Assert.Equal(37.5, adc.GetValue(New Byte() {&H72, &H38}), 9)
        Assert.Equal(14450L, adc.GetIndexValue(37.5))
        Assert.Equal("37.500000", adc.GetValue(14450L)(1))
        ' 0xC78E: bit 15 set, 65536 - 51086 = 14450, so -37.5 V.
        Assert.Equal(-37.5, adc.GetValue(New Byte() {&H8E, &HC7}), 9)
    End Sub

    <Fact>
    Public Sub IadcReadsTwoBytesAndBack()
        clsEncoding.GetEncoding()
        Dim iadc As New clsEncoding.IADC_Calculation()
        ' 0x7FFF = 32767 counts is 20 A.
        Assert.Equal(20.0, iadc.GetValue(New Byte() {&HFF, &H7F}), 9)
        Assert.Equal(32767L, iadc.GetIndexValue(20))
        ' -1 A: 1 / 20 * 32767 = 1638.35 -> 1638, two's complement 65536 - 1638 = 63898 (0xF99A),
        ' which reads -1638 * 20 / 32767 = -0.999786 A.
        Assert.Equal(63898L, iadc.GetIndexValue(-1))
        Assert.Equal({"-0.999786A", "-0.999786"}, iadc.GetValue(63898L))
    End Sub

    <Fact>
    Public Sub ThermistorWithConstantsRoundTrips()
        Dim enc = clsEncoding.GetEncoding()
        enc.Temperature_R1 = 10000
        enc.Temperature_RT0 = 10000
        enc.Temperature_Beta = 3380
        Dim therm As New clsEncoding.Thermistor_Calculation()
        ' 50 C: RT = 10000 * exp(3380 * (1/323.15 - 1/298.15)) = 4160.1, gamma = 4160.1 / 14160.1
        ' = 0.29379, times 65536 = 19254 (0x4B36). Back: ln(19254 / 46282) / 3380 + 1/298.15 =
        ' 1/323.15, which is 50.00 C.
        Assert.Equal(19254L, therm.GetIndexValue(50))
        Assert.Equal(50.0, therm.GetValue(New Byte() {&H36, &H4B}), 2)
        Assert.Equal({"50.00C", "50.00"}, therm.GetValue(19254L))
        ' Gamma 0.5 (0x8000) with R1 = RT0 is RT = RT0, which is 25 C.
        Assert.Equal("25.00", therm.GetValue(&H8000L)(1))
    End Sub

    <Fact>
    Public Sub ThermistorWithoutConstantsWarnsAndReadsMinusOne()
        Dim enc = clsEncoding.GetEncoding()
        enc.Temperature_R1 = 0
        enc.Temperature_RT0 = 0
        enc.Temperature_Beta = 0
        Using closer As New MsgBoxCloser()
            Dim therm As New clsEncoding.Thermistor_Calculation()
            Assert.Equal(1, closer.Closed)
            Assert.Equal("-1.00", therm.GetValue(&H8000L)(1))
        End Using
    End Sub

    <Fact>
    Public Sub VtempRoundTrips()
        clsEncoding.GetEncoding()
        Dim vt As New clsEncoding.Vtemp()
        ' 25 C: (903.6 + 3.4 * 25) / 1875 * 28900 = 15237.6 -> 15238 (0x3B86); back:
        ' 15238 / 28900 * 1875 = 988.625, (988.625 - 903.6) / 3.4 = 25.007 -> "025".
        Assert.Equal(15238L, vt.GetIndexValue(25))
        Assert.Equal(25.007, vt.GetValue(New Byte() {&H86, &H3B}), 3)
        Assert.Equal({"025C", "025"}, vt.GetValue(15238L))
    End Sub
End Class
