Imports BadgerInterfaces.Interfaces
Imports ModuleRegs
Imports PMICGUI

' Each test opens the program's module window through the start's own code, on the dongle
' stand-in, and sets the register values it relies on first.
Public Class ModuleFormTests

    ''' <summary>
    ''' Builds the window with the same argument array the program's start receives (form name, then
    ''' bus name), shows it, and pumps the message queue once so that handlers queued by Show run
    ''' before the test reads any control or grid cell.
    ''' </summary>
    Private Shared Function Open(strForm As String, Optional strBus As String = "spmi") As frmModule
        Dim frm As frmModule = Program.CreateModuleForm({strForm, strBus})
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>
    ''' Looks a register up by full address in the shared register list that the form also edits, so
    ''' a value set here is the value the form sees; Find gives Nothing when no register has that
    ''' address.
    ''' </summary>
    Private Shared Function Reg(lngAddress As Long) As IBadgerRegister
        Return clsRGBRegisters.GetRegs().RGBRegisters.Find(Function(r) r.FullAddress = lngAddress)
    End Function

    ''' <summary>
    ''' DictGrid maps a register address to its grid row, and column 1 of that row holds the value
    ''' as text in the format the form currently shows.
    ''' </summary>
    Private Shared Function GridText(frm As frmModule, lngAddress As Long) As String
        Return frm.grdRegisters.Rows(frm.DictGrid(lngAddress)).Cells(1).Value.ToString
    End Function

    ''' <summary>
    ''' Computes the checksum over all register types straight from the shared registers, without
    ''' the form, so comparing it with GUIChecksum shows whether the form's copy is up to date.
    ''' </summary>
    Private Shared Function Checksum() As String
        Return New clsRegisterUpdates(clsRGBRegisters.GetRegs().RGBRegisters).FindChecksum(BadgerRegisterTypes.All)
    End Function

    <Fact>
    Public Sub InputControls_SetTheirBits_AndTheGridAndChecksumFollow()
        Dim frm = Open("frmRGB")
        Try
            Dim reg1 = Reg(frm.trkLevel.Register)
            reg1.RegisterValue = 0
            frm.ShowRegisters()
            ' The checksum with the register at zero is kept so the test can later show that the
            ' control changes moved it.
            Dim strZero As String = frm.GUIChecksum

            frm.optMode(2).Checked = True       ' bits 7:6 = 2
            Assert.Equal(&H80, reg1.RegisterValue)
            frm.chkEnable.Checked = True        ' bit 2
            Assert.Equal(&H84, reg1.RegisterValue)
            frm.cboSelect.SelectedIndex = 3     ' bits 1:0 = 3
            Assert.Equal(&H87, reg1.RegisterValue)
            ' From &H87 (bits 7:6 = 2, low bits 7), writing 1 into bits 7:6 gives &H40 Or &H07 =
            ' &H47, so only the field's own bits are cleared.
            frm.optMode(1).Checked = True       ' bits 7:6 = 1 leave the rest
            Assert.Equal(&H47, reg1.RegisterValue)

            Assert.Equal("47", GridText(frm, reg1.FullAddress))
            Assert.Equal(Checksum(), frm.GUIChecksum)
            Assert.NotEqual(strZero, frm.GUIChecksum)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TrackBar_SetsItsBits_AndTheGridAndChecksumFollow()
        Dim frm = Open("frmRGB")
        Try
            Dim reg1 = Reg(frm.trkLevel.Register)
            reg1.RegisterValue = &H81
            ' &H81 has bits 5:3 clear; 5 shifted left by 3 is &H28, and &H81 Or &H28 = &HA9, so
            ' bits 7 and 0 survive.
            frm.trkLevel.Value = 5              ' bits 5:3 = 5
            Assert.Equal(&HA9, reg1.RegisterValue)
            Assert.Equal("A9", GridText(frm, reg1.FullAddress))
            Assert.Equal(Checksum(), frm.GUIChecksum)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub TextBoxEnter_WritesTheEncodedIndex()
        ' The thread culture is saved here because the test later switches it, and the Finally
        ' block must put it back for any test that runs next on this thread.
        Dim frm = Open("frmRGB"), culture = Threading.Thread.CurrentThread.CurrentCulture
        Try
            Dim reg2 = Reg(frm.txtValue.Register)
            reg2.RegisterValue = 0
            ' Focus only succeeds on a shown, visible control, so this also checks that Open left
            ' the box ready for input.
            Assert.True(frm.txtValue.Focus())
            frm.txtValue.Text = "1.28"
            ' SendKeys reaches no window under Xvfb, so the key goes to the box's own handler.
            Dim pressEnter = Sub() GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).
                Invoke(frm.txtValue, {New KeyPressEventArgs(ChrW(13))})
            pressEnter()

            ' 1.28 V at 0.01 V a step is index 128.
            Assert.Equal(128, reg2.RegisterValue)
            ' After Enter the box rewrites its own text from the stored index, adding the V
            ' suffix.
            Assert.Equal("1.28V", frm.txtValue.Text)
            ' Index 128 is &H80, which the grid shows in its hex format as "80".
            Assert.Equal("80", GridText(frm, reg2.FullAddress))
            Assert.Equal(Checksum(), frm.GUIChecksum)

            ' Under a decimal comma the box shows "1,28V", and Enter on it keeps index 128.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
            frm.txtValue.Text = "1,28V"
            pressEnter()
            Assert.Equal(128, reg2.RegisterValue)
            Assert.Equal("1,28V", frm.txtValue.Text)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FormatChoice_ChangesTheGridText()
        Dim frm = Open("frmRGB")
        Try
            Dim reg1 = Reg(frm.trkLevel.Register)
            ' &HA5 is 165 in decimal and 10100101 in binary, which gives the three expected texts
            ' below.
            reg1.RegisterValue = &HA5
            frm.optBin.Checked = True
            Assert.Equal("10100101", GridText(frm, reg1.FullAddress))
            frm.optDec.Checked = True
            Assert.Equal("165", GridText(frm, reg1.FullAddress))
            frm.optHex.Checked = True
            Assert.Equal("A5", GridText(frm, reg1.FullAddress))
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub GetBadgerMain_HidesAControlOfAnotherPart()
        ' The form is built without Open so the part family can be set before Show; the visibility
        ' check made when the form loads then sees it.
        Dim frm = Program.CreateModuleForm({"frmRGB", "spmi"})
        frm.trkLevel.PartFamilyList = "PMK8550"
        frm.Show()
        Try
            Assert.False(frm.trkLevel.Visible)
            Assert.True(frm.chkEnable.Visible)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub Charger_ControlsTakeTheirPropertiesFromTheDictionary()
        Dim frm = Program.CreateModuleForm({"frmCharger", "spmi"})
        ' The control properties are read before Show; at that point the check box text is still
        ' empty, so the texts checked after Show come from these properties.
        Dim props = frm.GetBadgerControlProperties_Dict()
        Assert.Equal("", frm.chkEnable.Text)
        frm.Show()
        Try
            Assert.Equal("Enable", frm.chkEnable.Text)
            Assert.Equal("Mode 3", frm.optMode(3).Text)
            Assert.Equal("Mode", frm.lblMode.Text)
            Assert.Equal("Voltage", frm.lblValue.Text)
            Assert.Equal("Select", frm.lblSelect.Text)
            Assert.Equal({"0", "1", "2", "3"}, frm.cboSelect.Items.Cast(Of String)())
            Assert.Equal(props("trkLevel").Register, frm.trkLevel.Register)
            ' The register from the dictionary must be the one the control ends up with, here
            ' &H2600.
            Assert.Equal(&H2600L, frm.trkLevel.Register)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub WriteThenRead_GivesBackTheValues_AndTheStatusShows()
        Dim frm = Open("frmRGB")
        Try
            Dim reg1 = Reg(frm.trkLevel.Register)
            Dim regStatus = Reg(frm.lblStatus.Register)
            reg1.RegisterValue = &H5A
            regStatus.RegisterValue = &H81
            ' Writing, then clearing the registers in memory, then reading makes the final values
            ' come only from the bus.
            frm.WriteRegisters()
            reg1.RegisterValue = 0
            regStatus.RegisterValue = 0

            frm.ReadRegisters()

            Assert.Equal(&H5A, reg1.RegisterValue)
            Assert.Equal("5A", GridText(frm, reg1.FullAddress))
            ' The status label shows the read value &H81 in decimal, 129.
            Assert.Equal("129", frm.lblStatus.Text)
            Assert.True(frm.chkStatus.Checked)
        Finally
            frm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub SaveDumpThenLoadDump_RestoresChangedValues()
        Dim frm = Open("frmRGB")
        ' The temporary folder is disposed only after the Finally block has closed the form, so
        ' the files outlive the form's use of them.
        Using tmp As New TempFolder()
            Try
                Dim reg1 = Reg(frm.trkLevel.Register)
                Dim reg2 = Reg(frm.txtValue.Register)
                ' Both dump formats go through the same round trip, and the values are set again
                ' on each pass so the second file is not tested on what the first load left
                ' behind.
                For Each strFile In {"dump.csv", "dump.xml"}
                    Dim strPath = IO.Path.Combine(tmp.Path, strFile)
                    reg1.RegisterValue = &H3C
                    reg2.RegisterValue = &H11
                    frm.SaveDump(strPath)
                    reg1.RegisterValue = 0
                    ' reg2 is set to &HFF rather than zero so that a load which skipped it could
                    ' not pass by chance.
                    reg2.RegisterValue = &HFF

                    frm.LoadDump(strPath)

                    Assert.Equal(&H3C, reg1.RegisterValue)
                    Assert.Equal(&H11, reg2.RegisterValue)
                    Assert.Equal("11", GridText(frm, reg2.FullAddress))
                Next
            Finally
                frm.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub RunScript_ReturnsTheValuesTheScriptReads()
        Dim frm = Open("frmRGB")
        ' A second window on the tf_spmi bus runs the same script file to show what a board
        ' without a sequencer returns.
        Dim frmTF = Open("frmRGB", "tf_spmi")
        Using tmp As New TempFolder()
            Try
                Dim lngAddress = frm.trkLevel.Register
                ' The address is written as 0x plus six hex digits, so &H2600 becomes "0x002600".
                Dim strAddress = "0x" & Hex(lngAddress).PadLeft(6, "0"c)
                Dim strPath = IO.Path.Combine(tmp.Path, "script.txt")
                ' A comment holding "=" on a read and on a line of its own; a last wait.
                IO.File.WriteAllLines(strPath, {"SPMI_WRITE," & strAddress & ",3C,4D", "SPMI_READ," & strAddress & " // EN_CTL=3C",
                                                "// EN_CTL=1 enables", "SPMI_READ," & strAddress & ",2", "DELAY_MS,10"})

                Dim lstValues = frm.RunScript(strPath)

                ' The one-byte read gives &H3C; the two-byte read joins &H3C then &H4D into
                ' &H3C4D, the first byte high.
                Assert.Equal({&H3CL, &H3C4DL}, lstValues)
                Assert.Equal("Script read: 3C, 3C4D", frm.lblScript.Text)
                ' Reading the page straight from the bus shows the script's write reached the
                ' hardware side and not only the form.
                Assert.Equal(New Byte() {&H3C, &H4D}, frm.Bus.ReadPage(lngAddress, 2))
                ' The TF board has no sequencer: the script reads nothing.
                Assert.Empty(frmTF.RunScript(strPath))
                Assert.Equal("Script read: ", frmTF.lblScript.Text)
            Finally
                frm.Close()
                frmTF.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Start_OpensTheModuleWindow_OnEveryBus()
        Dim buses = New Dictionary(Of String, String) From {
            {"spmi", "clsSPMIWrapper"}, {"fpga", "clsSPMIWrapper_FPGA"}, {"fpga_uc", "clsSPMIWrapper_FPGA_uC"},
            {"tf_spmi", "clsSPMIWrapper_TF_4P0"}, {"tf_i2c", "clsI2CWrapper_TF_4P0"}, {"none", "clsImplementationOnly"}}
        ' Message boxes raised while the windows open are closed by the MsgBoxCloser for the
        ' length of this Using block.
        Using closer As New MsgBoxCloser()
            ' Five forms on six buses open thirty windows, each closed in its own Finally before
            ' the next opens.
            For Each strForm In {"frmTemplate", "frmRevId", "frmRGB", "frmLDO_V8D", "frmFTS_V6F"}
                For Each kv In buses
                    Dim frm = Open(strForm, kv.Key)
                    Try
                        Assert.Equal(strForm, frm.Name)
                        Assert.Equal(kv.Value, frm.Bus.GetType.Name)
                        Assert.True(frm.Visible)
                        ' The controller knows the form: it gave the checksum and filled the grid.
                        Assert.NotEqual("", frm.GUIChecksum)
                        Assert.NotEqual("", frm.grdRegisters.Rows(0).Cells(1).Value)
                    Finally
                        frm.Close()
                    End Try
                Next
            Next
            ' An empty argument array falls back to frmRGB on the spmi bus.
            Dim frmDefault = Program.CreateModuleForm({})
            Assert.Equal("frmRGB", frmDefault.Name)
            Assert.Equal("clsSPMIWrapper", frmDefault.Bus.GetType.Name)
            ' Dispose is used because this form was never shown.
            frmDefault.Dispose()
        End Using
    End Sub

End Class
