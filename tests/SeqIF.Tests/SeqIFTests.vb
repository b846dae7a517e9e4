' clsSeqIF as the bus wrappers drive it (a new object per run, delay arguments 0), on the dongle
' stand-in set to the FPGA2 protocol. Packed SPMI bytes: P0 = (lo And F)<<4 | count-1,
' P1 = (hi And F)<<4 | lo>>4, P2 = SID<<4 | hi>>4, P3 = 8 for a read, 0 for a write.
Public Class SeqIFTests

    Public Sub New()
        SPMIDongle.clsGlobals.Dongle_ProtocolType = SPMIDongle.clsGlobals.ProtocolType.NET_BB_FPGA2
    End Sub

    <Fact>
    Public Sub LoadFW_RunsScriptAndReadsBackWrittenRegisters()
        Dim seq As New SeqIF.clsSeqIF()
        Dim script As New List(Of String) From {"SPMI_WRITE,0x104A5,3C", "SPMI_WRITE,0x104A6,5A", "SPMI_READ,0x104A5", "SPMI_READ,0x104A5,2"}

        Assert.Equal(0, seq.GenerateCode_LoadFW(script, 0, 0))

        ' A 2-byte read puts 0x3C, 0x5A right-aligned before the count: fields 3 and 4.
        Dim expected = {"SPMI_WRITE,0x104A5,3C=241,80,74,16,0,60,0,0,0,1",
                        "SPMI_WRITE,0x104A6,5A=241,96,74,16,0,90,0,0,0,1",
                        "SPMI_READ,0x104A5=240,80,74,16,60,1",
                        "SPMI_READ,0x104A5,2=240,81,74,60,90,2"}
        Assert.Equal(expected, seq.ResultCommands)
        Dim spmi As New SPMIDongle.clsSPMI()
        Assert.Equal(New Byte() {&H5A}, spmi.ReadExtendedLong(1, &H4, &HA6, 1))

        ' The same list again on the same object: the script runs whole again, and the results
        ' start anew.
        spmi.WriteExtendedLong(1, &H4, &HA6, 1, {0})
        Assert.Equal(0, seq.GenerateCode_LoadFW(script, 0, 0))
        Assert.Equal(expected, seq.ResultCommands)
        Assert.Single(seq.ReturnCode)
        Assert.Equal(New Byte() {&H5A}, spmi.ReadExtendedLong(1, &H4, &HA6, 1))
    End Sub

    <Fact>
    Public Sub LoadFW_RunsScriptAcrossBuffers()
        ' 26 writes of 10 bytes: 25 fit under 256, the 26th opens the second buffer.
        Dim script As New List(Of String)
        For i = 0 To 25
            script.Add("SPMI_WRITE,0x2" & i.ToString("X4") & "," & Hex(i + 1))
        Next
        script.Add("SPMI_READ,0x20019")
        script.Add("SPMI_READ,0x20000")
        Dim seq As New SeqIF.clsSeqIF()

        Assert.Equal(0, seq.GenerateCode_LoadFW(script, 0, 0))

        Assert.Equal(2, seq.ReturnCode.Count)
        Assert.Equal(251, seq.ReturnCode(0).Count)
        Assert.Equal(28, seq.ResultCommands.Count)
        Assert.Equal("SPMI_READ,0x20019=240,144,1,32,26,1", seq.ResultCommands(26))
        Assert.Equal("SPMI_READ,0x20000=240,0,0,32,1,1", seq.ResultCommands(27))
    End Sub

    <Fact>
    Public Sub GenerateSeqCode_RejectsTooFewFieldsAndOutOfRangeAddress()
        Dim seq As New SeqIF.clsSeqIF()
        Using closer As New MsgBoxCloser()
            Assert.Equal(-1, seq.GenerateSeqCode(New List(Of String) From {"SPMI_WRITE,0x104A5"}))
            Assert.Equal(-2, seq.GenerateSeqCode(New List(Of String) From {"SPMI_READ,0x1104A5"}))
            Assert.Equal(-2, seq.GenerateSeqCode(New List(Of String) From {"SPMI_READ,1,100,0,1"}))
            Assert.Equal(-2, seq.GenerateSeqCode(New List(Of String) From {"SPMI_WRITE,0x1004A5,3C"}))
            Assert.Equal(4, closer.Closed)
        End Using
    End Sub

    <Fact>
    Public Sub LoadFW_SD_StoresScriptAndExecuteSDAppliesIt()
        Dim spmi As New SPMIDongle.clsSPMI()
        spmi.WriteExtendedLong(3, 0, &H10, 1, {0})
        Dim seq As New SeqIF.clsSeqIF()

        Assert.Equal(0, seq.GenerateCode_LoadFW_SD(New List(Of String) From {"SPMI_WRITE,0x30010,77"}, "test"))

        Assert.Equal({241, 0, 1, 48, 0, &H77, 0, 0, 0, 1, 255}, seq.ReadSector(100))
        Assert.Equal(New Byte() {0}, spmi.ReadExtendedLong(3, 0, &H10, 1))
        Using closer As New MsgBoxCloser()
            seq.Execute_SD()
            Assert.Equal(1, closer.Closed)
        End Using
        Assert.Equal(New Byte() {&H77}, spmi.ReadExtendedLong(3, 0, &H10, 1))
    End Sub

End Class
