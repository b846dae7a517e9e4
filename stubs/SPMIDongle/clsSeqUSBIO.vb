' Stand-in for the USB SPMI/I2C dongle driver library (SPMIDongle): no hardware is driven.
' These are the dongle's sequencer and SD card: code loaded in 60-byte packets runs at once on
' the simulated PMIC (SimulatedPmic.RunCode), and its echo is served packet by packet.

Public Class clsSeqUSBIO

    ''' <summary>The most bytes one code buffer may hold, its closing &amp;HFF included.</summary>
    Public Const SEQ_ARRAY_SIZE As Integer = 256

    Private Const _BytesPerPacket As Integer = 60

    ''' <summary>0 idle, 1 executing, 2 firmware load, 3 error, 4 USB packet read/write.</summary>
    Public ReadOnly Property GetStateMachine As Integer
        Get
            Return SimulatedPmic.State
        End Get
    End Property

    ''' <summary>Starts a code load of intDataBytes bytes. Returns 0.</summary>
    Public Function Initialize_Sequencer(ByVal intDataPackets As Integer, ByVal intDataBytes As Integer, ByVal intDelayScale As Integer, ByVal intDelayValue As Integer) As Integer
        SimulatedPmic.Loaded.Clear()
        SimulatedPmic.LoadedByteCount = intDataBytes
        SimulatedPmic.State = 2
        Return 0
    End Function

    ''' <summary>Takes one packet {0, id, 255 or 170, 255, data...} and keeps its data. Returns 0.</summary>
    Public Function Send_Seq_Data_Packet(ByVal lstPacket As List(Of Integer)) As Integer
        SimulatedPmic.Loaded.AddRange(lstPacket.GetRange(4, lstPacket.Count - 4))
        Return 0
    End Function

    ''' <summary>Runs the loaded code. Returns 0, or 3 when the code held an unknown command.</summary>
    Public Function Execute_Seq() As Integer
        Dim count As Integer = Math.Min(SimulatedPmic.LoadedByteCount, SimulatedPmic.Loaded.Count)
        SimulatedPmic.Output = SimulatedPmic.Loaded.GetRange(0, count)
        SimulatedPmic.State = 0
        Return SimulatedPmic.RunCode(SimulatedPmic.Output)
    End Function

    ''' <summary>Packet id (from 1) of the last result or sector read: {0, id, 192, 255, 60 values}.</summary>
    Public Function Get_Seq_Data_Packet(ByVal intPacketId As Integer, Optional ByVal blnBypassStateMachine As Boolean = False) As List(Of Integer)
        Dim packet As New List(Of Integer) From {0, intPacketId, 192, 255}
        For i = (intPacketId - 1) * _BytesPerPacket To intPacketId * _BytesPerPacket - 1
            packet.Add(If(i < SimulatedPmic.Output.Count, SimulatedPmic.Output(i), 0))
        Next
        Return packet
    End Function

    ''' <summary>Stores every value loaded since Initialize_Sequencer as SD sector intSector. Returns 191.</summary>
    Public Function Write_SD_Packet(ByVal intSector As Integer, ByVal intChecksum As UInt16, ByVal intByteCount As Integer) As Integer
        SimulatedPmic.Sectors(intSector) = Tuple.Create(New List(Of Integer)(SimulatedPmic.Loaded), intChecksum, intByteCount)
        SimulatedPmic.State = 0
        Return 191
    End Function

    ''' <summary>
    ''' Runs the script stored on the card: the header in sector 0 holds the sector count (values
    ''' 62 and 63), and the code buffers stand from sector 100 on. Returns 0, or 3 on a missing
    ''' sector or bad code.
    ''' </summary>
    Public Function Execute_SD() As Integer
        If Not SimulatedPmic.Sectors.ContainsKey(0) Then Return 3
        Dim header As List(Of Integer) = SimulatedPmic.Sectors(0).Item1
        For sector = 100 To 100 + (header(62) << 8 Or header(63)) - 1
            If Not SimulatedPmic.Sectors.ContainsKey(sector) Then Return 3
            Dim code As New List(Of Integer)(SimulatedPmic.Sectors(sector).Item1)
            If SimulatedPmic.RunCode(code) <> 0 Then Return 3
        Next
        Return 0
    End Function

End Class

Public Class clsSPISD

    ''' <summary>
    ''' Reads a sector: {0, 0, sector high, sector low, byte count, checksum high, checksum low},
    ''' and its values are then served by clsSeqUSBIO.Get_Seq_Data_Packet. A sector never written
    ''' answers 1 in the first value.
    ''' </summary>
    Public Function ReadSD_Sector(ByVal intSector As UInt16) As List(Of Integer)
        If Not SimulatedPmic.Sectors.ContainsKey(intSector) Then
            Return New List(Of Integer) From {1, 0, intSector >> 8, intSector And &HFF, 0, 0, 0}
        End If
        Dim stored = SimulatedPmic.Sectors(intSector)
        SimulatedPmic.Output = New List(Of Integer)(stored.Item1)
        Return New List(Of Integer) From {0, 0, intSector >> 8, intSector And &HFF, stored.Item3, stored.Item2 >> 8, stored.Item2 And &HFF}
    End Function

End Class
