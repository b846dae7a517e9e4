' Stand-in for the USB SPMI/I2C dongle driver library (SPMIDongle): no hardware is driven.
' These are the driver's direct register accesses (bit-bang SPMI, FPGA SPMI on two buses,
' SPI-to-AHB); they read and write the one simulated PMIC in SimulatedPmic.

Public Class clsSPMI

    Public ReadOnly Property DongleFound As Boolean = True

    ''' <summary>Reads count bytes from the first SPMI bus, from (addrHigh, addrLow) upwards.</summary>
    Public Function ReadExtendedLong(ByVal intSID As Integer, ByVal intAddrHigh As Integer, ByVal intAddrLow As Integer, ByVal intCount As Integer) As Byte()
        Dim result(intCount - 1) As Byte
        For i = 0 To intCount - 1
            result(i) = CByte(SimulatedPmic.ReadSpmi(0, intSID, ((intAddrHigh And &HFF) << 8 Or intAddrLow) + i))
        Next
        Return result
    End Function

    Public Sub WriteExtendedLong(ByVal intSID As Integer, ByVal intAddrHigh As Integer, ByVal intAddrLow As Integer, ByVal intCount As Integer, ByVal intData() As Integer)
        For i = 0 To intCount - 1
            SimulatedPmic.WriteSpmi(0, intSID, ((intAddrHigh And &HFF) << 8 Or intAddrLow) + i, intData(i))
        Next
    End Sub

End Class

Public Class clsSPMIFPGA

    Public ReadOnly Property DongleFound As Boolean = True
    ''' <summary>Status of the last read and the last write: 0 is OK, &amp;HFF a bus that doesn't exist.</summary>
    Public ReadOnly Property ReadError As Integer
    Public ReadOnly Property WriteError As Integer

    ''' <summary>Puts the dongle's sequencer back to idle.</summary>
    Public Sub Init_Dongle_FPGA()
        SimulatedPmic.State = 0
        SimulatedPmic.Loaded.Clear()
    End Sub

    ''' <summary>Reads count values (0 to 255) from bus 0 (first SPMI bus) or 1 (second).</summary>
    Public Function SpmiSendReadCmdExtLong(ByVal intSID As Integer, ByVal intAddrHigh As Integer, ByVal intAddrLow As Integer, ByVal intCount As Integer, ByVal blnOption As Boolean, ByVal intBus As Integer) As Integer()
        If intBus <> 0 AndAlso intBus <> 1 Then
            _ReadError = &HFF
            Return New Integer() {}
        End If
        Dim result(intCount - 1) As Integer
        For i = 0 To intCount - 1
            result(i) = SimulatedPmic.ReadSpmi(intBus, intSID, ((intAddrHigh And &HFF) << 8 Or intAddrLow) + i)
        Next
        _ReadError = 0
        Return result
    End Function

    Public Function SpmiSendReadCmdExtLong_uC(ByVal intSID As Integer, ByVal intAddrHigh As Integer, ByVal intAddrLow As Integer, ByVal intCount As Integer, ByVal blnOption As Boolean, ByVal intBus As Integer) As Integer()
        Return SpmiSendReadCmdExtLong(intSID, intAddrHigh, intAddrLow, intCount, blnOption, intBus)
    End Function

    Public Sub SpmiSendWriteCmdExtLong(ByVal intSID As Integer, ByVal intAddrHigh As Integer, ByVal intAddrLow As Integer, ByVal intCount As Integer, ByVal intData() As Integer, ByVal blnOption As Boolean, ByVal intBus As Integer)
        If intBus <> 0 AndAlso intBus <> 1 Then
            _WriteError = &HFF
            Return
        End If
        For i = 0 To intCount - 1
            SimulatedPmic.WriteSpmi(intBus, intSID, ((intAddrHigh And &HFF) << 8 Or intAddrLow) + i, intData(i))
        Next
        _WriteError = 0
    End Sub

    Public Sub SpmiSendWriteCmdExtLong_uC(ByVal intSID As Integer, ByVal intAddrHigh As Integer, ByVal intAddrLow As Integer, ByVal intCount As Integer, ByVal intData() As Integer, ByVal blnOption As Boolean, ByVal intBus As Integer)
        SpmiSendWriteCmdExtLong(intSID, intAddrHigh, intAddrLow, intCount, intData, blnOption, intBus)
    End Sub

End Class

Public Class clsSPI2AHB

    ''' <summary>Keeps the words written at an AHB address (&amp;H07FFF0A4 holds the SPMI VIO setting).</summary>
    Public Sub SPI2AHB_Write(ByVal intAddress As Integer, ByVal intData() As Integer)
        SimulatedPmic.Ahb(intAddress) = CType(intData.Clone(), Integer())
    End Sub

End Class
