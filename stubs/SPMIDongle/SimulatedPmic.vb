' Stand-in for the USB SPMI/I2C dongle driver library (SPMIDongle): no hardware is driven.
' This file simulates the one device behind every driver object of the process: the PMIC's
' register bytes on two SPMI buses, an I2C memory, and the dongle's sequencer with its SD card.

Friend NotInheritable Class SimulatedPmic

    Private Shared ReadOnly _lock As New Object
    ' (bus, SID, 16-bit address) -> byte, and (slave, register) -> byte. Absent means 0.
    Private Shared ReadOnly _spmi As New Dictionary(Of Long, Integer)
    Private Shared ReadOnly _i2c As New Dictionary(Of Long, Integer)
    ' SPI-to-AHB writes, kept by address.
    Friend Shared ReadOnly Ahb As New Dictionary(Of Integer, Integer())

    ' Sequencer: state machine, the code bytes loaded since Initialize_Sequencer, the byte count
    ' announced, and the buffer that Get_Seq_Data_Packet serves.
    Friend Shared State As Integer
    Friend Shared Loaded As New List(Of Integer)
    Friend Shared LoadedByteCount As Integer
    Friend Shared Output As New List(Of Integer)
    ' SD card: sector -> (bytes received, checksum, byte count).
    Friend Shared ReadOnly Sectors As New Dictionary(Of Integer, Tuple(Of List(Of Integer), UInt16, Integer))

    Private Shared Function SpmiKey(bus As Integer, sid As Integer, address As Integer) As Long
        Return (CLng(bus) << 24) Or ((sid And &HF) << 16) Or (address And &HFFFF)
    End Function

    Friend Shared Function ReadSpmi(bus As Integer, sid As Integer, address As Integer) As Integer
        Dim value As Integer = 0
        SyncLock _lock
            _spmi.TryGetValue(SpmiKey(bus, sid, address), value)
        End SyncLock
        Return value
    End Function

    Friend Shared Sub WriteSpmi(bus As Integer, sid As Integer, address As Integer, value As Integer)
        SyncLock _lock
            _spmi(SpmiKey(bus, sid, address)) = value And &HFF
        End SyncLock
    End Sub

    Private Shared Function ReadI2C(slave As Integer, register As Integer) As Integer
        Dim value As Integer = 0
        SyncLock _lock
            _i2c.TryGetValue((CLng(slave) << 16) Or register, value)
        End SyncLock
        Return value
    End Function

    Private Shared Sub WriteI2C(slave As Integer, register As Integer, value As Integer)
        SyncLock _lock
            _i2c((CLng(slave) << 16) Or register) = value And &HFF
        End SyncLock
    End Sub

    ''' <summary>
    ''' Runs one sequencer code buffer in place: writes are applied and echoed, reads put the bytes
    ''' read into the command's fields, delays and pin toggles change nothing. Stops at &amp;HFF or
    ''' the end of the code. Returns 0, or 3 (error) at an unknown or cut-off command.
    ''' </summary>
    Friend Shared Function RunCode(code As List(Of Integer)) As Integer
        Dim pos As Integer = 0
        While pos < code.Count
            Dim c As Integer = code(pos)
            If c = &HFF Then Return 0
            Dim size As Integer
            Select Case c
                Case &HE0 To &HE4 : size = 2
                Case &HF4, &HF8 : size = 3
                Case &HF5, &HF9, &HF6, &HFA : size = 4
                Case &HF7, &HFB : size = 5
                Case &HF0, &HFC, &HF2 : size = 6
                Case &HF3 : size = 9
                Case &HF1, &HFD, &HE8, &HE9 : size = 10
                Case &HE6, &HE7 : size = 14
                Case Else : Return 3
            End Select
            If pos + size > code.Count Then Return 3

            ' The "2" opcodes address the second SPMI bus. Packed commands carry
            ' (read)<<27 | SID<<20 | address<<4 | (count-1) in their bytes 1 to 4.
            Dim bus As Integer = If(c = &HFC OrElse c = &HFD OrElse c = &HE7 OrElse c = &HE9, 1, 0)
            Dim sid As Integer, address As Integer
            Select Case c
                Case &HF2, &HF3
                    sid = code(pos + 1)
                    address = (code(pos + 2) << 8) Or code(pos + 3)
                Case &HF0, &HFC, &HF1, &HFD, &HE6 To &HE9
                    Dim word As Long = code(pos + 1) Or (CLng(code(pos + 2)) << 8) Or (CLng(code(pos + 3)) << 16) Or (CLng(code(pos + 4)) << 24)
                    sid = CInt((word >> 20) And &HF)
                    address = CInt((word >> 4) And &HFFFF)
            End Select

            Select Case c
                Case &HF0, &HFC, &HF2, &HE8, &HE9
                    ' Reads: the count stays in the last field, the bytes read go right-aligned
                    ' just before it, the first register read the furthest left.
                    Dim last As Integer = size - 1
                    Dim n As Integer = Math.Min(code(pos + last), last - 1)
                    For k = 0 To n - 1
                        code(pos + last - n + k) = ReadSpmi(bus, sid, address + k)
                    Next
                Case &HF1, &HFD, &HE6, &HE7
                    Dim n As Integer = Math.Min(code(pos + size - 1), size - 6)
                    For k = 0 To n - 1
                        WriteSpmi(bus, sid, address + k, code(pos + 5 + k))
                    Next
                Case &HF3
                    For k = 0 To Math.Min(code(pos + 8), 4) - 1
                        WriteSpmi(0, sid, address + k, code(pos + 4 + k))
                    Next
                Case &HF4, &HF8
                    code(pos + 2) = ReadI2C(code(pos + 1), code(pos + 2))
                Case &HF5, &HF9
                    code(pos + 3) = ReadI2C(code(pos + 1), (code(pos + 2) << 8) Or code(pos + 3))
                Case &HF6, &HFA
                    WriteI2C(code(pos + 1), code(pos + 2), code(pos + 3))
                Case &HF7, &HFB
                    WriteI2C(code(pos + 1), (code(pos + 2) << 8) Or code(pos + 3), code(pos + 4))
            End Select
            pos += size
        End While
        Return 0
    End Function

End Class
