Imports BadgerInterfaces.Interfaces
Imports Bus_Wrappers
Imports ModuleRegs
Imports PMICGUI_Common_Library
Imports ProjectLibraries.Generic.Common

' Each wrapper as the program gets it, on the dongle stand-in (one simulated PMIC) or on the
' TF 4.0 register access. Tests use their own addresses, since the simulated memory is shared.
Public Class BusWrapperTests

    ''' <summary>
    ''' Builds a register with the given full address and value; intLock goes into Sec_Lock_Access,
    ''' and the secure-register test passes 1 to mark a register that needs unlocking before it is
    ''' written.
    ''' </summary>
    Private Shared Function Reg(lngAddress As Long, intValue As Integer, Optional intLock As Integer = 0) As BadgerRegister
        Return New BadgerRegister With {.FullAddress = lngAddress, .RegisterValue = intValue, .Sec_Lock_Access = intLock}
    End Function

    ' A byte with WriteByte/ReadByte, then three bytes with WritePage/ReadPage; the address splits
    ' into {SID, low 16 bits}.
    Private Shared Sub AssertRoundTrip(bus As CommunicationProtocol, lngAddress As Long)
        ' Every address these tests use is &H11xxx, so the expected split is SID 1 with the low 16
        ' bits, e.g. &H11010 gives {1, &H1010}.
        Assert.Equal({1, CInt(lngAddress And &HFFFF)}, bus.GetSlaveAddressFromFullAddress(lngAddress))
        bus.WriteByte(Reg(lngAddress, &H5A))
        Assert.Equal(New Byte() {&H5A}, bus.ReadByte(Reg(lngAddress, 0)))
        ' The page starts one byte past the single byte, so a four-byte read from the base returns
        ' the WriteByte value followed by the three page bytes, which shows that both paths reach
        ' the same memory.
        bus.WritePage(lngAddress + 1, {&H11, &H22, &H33})
        Assert.Equal(New Byte() {&H5A, &H11, &H22, &H33}, bus.ReadPage(lngAddress, 4))
    End Sub

    <Fact>
    Public Sub SPMIWrapper_WritesAndReadsBack()
        AssertRoundTrip(clsSPMIWrapper.GetSPMIWrapper(), &H11010)
    End Sub

    <Fact>
    Public Sub FPGAWrapper_WritesAndReadsBack()
        AssertRoundTrip(clsSPMIWrapper_FPGA.GetSPMIWrapper(), &H11020)
    End Sub

    <Fact>
    Public Sub FPGAuCWrapper_WritesAndReadsBack()
        AssertRoundTrip(clsSPMIWrapper_FPGA_uC.GetSPMIWrapper(), &H11030)
    End Sub

    <Fact>
    Public Sub TFWrapper_WritesAndReadsBackThroughTheBoard()
        AssertRoundTrip(clsSPMIWrapper_TF_4P0.GetSPMIWrapper(New RegisterAccess()), &H11040)
    End Sub

    <Fact>
    Public Sub TFI2CWrapper_WritesAndReadsBack()
        ' MsgBoxCloser answers any message box the I2C wrapper opens, so the round trip does not
        ' wait on a dialog.
        Using closer As New MsgBoxCloser()
            AssertRoundTrip(clsI2CWrapper_TF_4P0.GetI2CWrapper(New RegisterAccess()), &H11050)
        End Using
    End Sub

    <Fact>
    Public Sub FPGAuCWrapper_SecondBusNeedsFirmware46()
        Dim uC = clsSPMIWrapper_FPGA_uC.GetSPMIWrapper()
        Try
            ' With firmware "4.6" the second bus round-trips, while a first-bus read at the same
            ' address still gives zeros, because the simulated PMIC keeps separate memory for each
            ' bus.
            clsGlobals.gstrDongleFWVersion = "4.6"
            uC.WritePage2(&H11060, {7, 8})
            Assert.Equal(New Byte() {7, 8}, uC.ReadPage2(&H11060, 2))
            Assert.Equal(New Byte() {0, 0}, uC.ReadPage(&H11060, 2))   ' the first bus is untouched

            ' For an empty or older version string, ReadPage2 returns a single 0 byte instead of
            ' the two bytes asked for.
            For Each strVersion In {"", "4.5"}
                clsGlobals.gstrDongleFWVersion = strVersion
                Assert.Equal(New Byte() {0}, uC.ReadPage2(&H11060, 2))
            Next
        Finally
            ' clsGlobals is process-wide, so the version is cleared even when an assertion fails;
            ' otherwise later tests would still see "4.6".
            clsGlobals.gstrDongleFWVersion = ""
        End Try
    End Sub

    <Fact>
    Public Sub SecureRegister_IsUnlockedWithA5AtD0()
        Dim buses As CommunicationProtocol() = {clsSPMIWrapper.GetSPMIWrapper(), clsSPMIWrapper_FPGA.GetSPMIWrapper(), clsSPMIWrapper_FPGA_uC.GetSPMIWrapper()}
        For i = 0 To buses.Length - 1
            ' Each wrapper gets its own peripheral (&H12000, &H12100, &H12200), so the unlock
            ' value written by one bus cannot make the next bus pass.
            Dim lngPeripheral As Long = &H12000 + (i << 8)
            ' A write with lock 0 leaves offset &HD0 of the peripheral at 0.
            buses(i).WriteByte(Reg(lngPeripheral + &H44, &H33))
            Assert.Equal(New Byte() {0}, buses(i).ReadPage(lngPeripheral + &HD0, 1))
            ' A write with Sec_Lock_Access 1 leaves &HA5 at offset &HD0 of the same peripheral,
            ' and the next read shows both registers kept their values.
            buses(i).WriteByte(Reg(lngPeripheral + &H45, &H77, 1))
            Assert.Equal(New Byte() {&HA5}, buses(i).ReadPage(lngPeripheral + &HD0, 1))
            Assert.Equal(New Byte() {&H33, &H77}, buses(i).ReadPage(lngPeripheral + &H44, 2))
        Next
    End Sub

    <Fact>
    Public Sub Pages_AreLimitedToEightBytes()
        Dim buses As CommunicationProtocol() = {clsSPMIWrapper.GetSPMIWrapper(), clsSPMIWrapper_FPGA.GetSPMIWrapper(),
                                                clsSPMIWrapper_FPGA_uC.GetSPMIWrapper(), clsSPMIWrapper_TF_4P0.GetSPMIWrapper(New RegisterAccess())}
        For i = 0 To buses.Length - 1
            Dim lngAddress As Long = &H13000 + (i << 8)
            ' Nine bytes exceed the limit, so nothing is written and all eight bytes read back as
            ' zero.
            buses(i).WritePage(lngAddress, {1, 2, 3, 4, 5, 6, 7, 8, 9})
            Assert.Equal(New Byte(7) {}, buses(i).ReadPage(lngAddress, 8))
            buses(i).WritePage(lngAddress, {1, 2, 3, 4, 5, 6, 7, 8})
            ' Eight bytes are accepted, and a read of 12 still returns only 8, so reads are capped
            ' at eight as well.
            Assert.Equal(New Byte() {1, 2, 3, 4, 5, 6, 7, 8}, buses(i).ReadPage(lngAddress, 12))
        Next
    End Sub

End Class
