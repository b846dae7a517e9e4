Imports System.IO
Imports BadgerInterfaces.Interfaces
Imports ModuleRegs
Imports PMICGUI_Common_Library
Imports PMICGUI_Controller

''' <summary>A module form as the program builds it: its Name is its Form_Name, one grid, hex shown.</summary>
Friend Class ModuleForm
    Inherits Form
    Implements IPMICGUI_Form

    ''' <summary>
    ''' With user row-adding off, the grid holds only the row the constructor adds, so Rows(0) in
    ''' the test is that register's row.
    ''' </summary>
    Private ReadOnly _grid As New DataGridView With {.AllowUserToAddRows = False}
    ''' <summary>
    ''' Checked at construction, so RadioHex reports hex, which is why the test expects "5A" in the
    ''' Value cell.
    ''' </summary>
    Private ReadOnly _hex As New RadioButton With {.Checked = True}

    Public Sub New(strName As String, lngRegister As Long)
        Name = strName
        _grid.Columns.Add("Address", "Address")
        _grid.Columns.Add("Value", "Value")
        ' The Address cell holds the hex text of the register (e.g. "C100"), and the Value cell
        ' starts empty until the controller fills it.
        _grid.Rows.Add(Hex(lngRegister), "")
        Controls.Add(_grid)
    End Sub

    Public ReadOnly Property Form_Name As String Implements IPMICGUI_Form.Form_Name
        Get
            Return Name
        End Get
    End Property
    ''' <summary>
    ''' Interface members that the test does not touch stay Nothing or empty; RadioBin and RadioDec
    ''' are new, unchecked buttons, so hex is the only format selected.
    ''' </summary>
    Public ReadOnly Property TabMain As TabControl Implements IPMICGUI_Form.TabMain
    Public ReadOnly Property RegBitMouseMoveLabel As Label Implements IPMICGUI_Form.RegBitMouseMoveLabel
    Public Property GUIChecksum As String Implements IPMICGUI_Form.GUIChecksum
    Public ReadOnly Property DictGrid As New Dictionary(Of Long, Integer) Implements IPMICGUI_Form.DictGrid
    Public ReadOnly Property RadioBin As New RadioButton Implements IPMICGUI_Form.RadioBin
    Public ReadOnly Property RadioDec As New RadioButton Implements IPMICGUI_Form.RadioDec
    Public ReadOnly Property RadioHex As RadioButton Implements IPMICGUI_Form.RadioHex
        Get
            Return _hex
        End Get
    End Property
    Public ReadOnly Property GridRegs As DataGridView Implements IPMICGUI_Form.GridRegs
        Get
            Return _grid
        End Get
    End Property
End Class

Public Class ModuleRegsTests

    ' Form name, its Globals class, and an address the module's map must hold: the last register of
    ' the placeholder maps (base + count pages - 1), the first of the others.
    Private Shared ReadOnly Modules As (Form As String, Globals As String, Address As Long)() = {
        ("frmTemplate", "clsTemplateGlobals", &H1D300), ("frmRevId", "clsREVIDGlobals", &H100),
        ("frmCharger", "clsChargerGlobals", &H2CFF), ("frmHaptics", "clsHapticsGlobals", &HF2FF),
        ("frmQG", "clsQGGlobals", &H4E00), ("frmRGB", "clsRGBGlobals", &HE800),
        ("frmFlash", "clsFlashGlobals", &HEE00), ("frmBoB", "clsBoBGlobals", &HE400),
        ("frmBoB2", "clsBoBGlobals2", &HE600), ("frmUSBPHY", "clsUSBPHYGlobals", &H2D00),
        ("frmFTS_V8D", "clsFTSGlobals_V8D", &HA2FF), ("frmFTS_V8F", "clsFTSGlobals_V8F", &HA2FF),
        ("frmFTS_V8G", "clsFTSGlobals_V8G", &HA2FF), ("frmFTS_V8I", "clsFTSGlobals_V8I", &HA2FF),
        ("frmLDO_V8D", "clsLDOGlobals_V8D", &HC100), ("frmLDO_V8F", "clsLDOGlobals_V8F", &HC100),
        ("frmLDO_V8G", "clsLDOGlobals_V8G", &HC100), ("frmLDO_V8I", "clsLDOGlobals_V8I", &HC100),
        ("frmLDO_NaloK", "clsLDOGlobals_NaloK", &HC100), ("frmFTS_V6F", "clsFTSGlobals_V6F", &HA0FF),
        ("frmFTS_V6J", "clsFTSGlobals_V6J", &HA0FF), ("frmLDO_Humu", "clsLDOGlobals_Humu", &HC100),
        ("frmLDO_V6F", "clsLDOGlobals_V6F", &HC100), ("frmLDO_V6J", "clsLDOGlobals_V6J", &HC100),
        ("frmGPIO_Humu", "clsGPIOGlobals_Humu", &H93FF), ("frmLDO_AlrinorM", "clsLDOGlobals_AlrinorM", &H46FF),
        ("frmLDO_AlrinorN", "clsLDOGlobals_AlrinorN", &H46FF)}

    <Fact>
    Public Sub EveryModuleFormWritesItsRegisterAndShowsItInItsGrid()
        clsGlobals.gblnRead = False
        Dim ctl = clsPMIC_GUI_Controller.GetPMICGUIController()
        For Each m In Modules
            ' The module's Globals class is found by name in the assembly that holds clsDump, and
            ' its shared gblnIsModuleFormLoaded is set through reflection for just this one form;
            ' it is reset afterwards, so the next module starts unloaded.
            Dim fldLoaded = GetType(clsDump).Assembly.GetType("ModuleRegs." & m.Globals).GetField("gblnIsModuleFormLoaded")
            fldLoaded.SetValue(Nothing, True)
            Using frm As New ModuleForm(m.Form, m.Address)
                ' The whole byte (bits 7:0) set to &H5A.
                ctl.UIControlChange(frm, m.Address, 7, 8, &H5A)
                ' &H5A over bits 7:0 replaces the whole byte, and the grid shows it in hex because
                ' RadioHex is checked.
                Assert.Equal("5A", CStr(frm.GridRegs.Rows(0).Cells(1).Value))
                ' The controller also fills GUIChecksum; only its four-character length is
                ' checked, not its value.
                Assert.Equal(4, frm.GUIChecksum.Length)
            End Using
            fldLoaded.SetValue(Nothing, False)
        Next
    End Sub

    <Fact>
    Public Sub UnknownAddressAndUnusedBits()
        Dim upd As New clsRegisterUpdates(New clsLDORegisters().GetLDORegisters())
        ' &H1234 is not in the LDO map, so UpdateBadgerRegister returns -1.
        Assert.Equal(-1, upd.UpdateBadgerRegister(&H1234L, 1))
        ' LDO01 REVISION1 (&HC100) uses bits 2:0 (BitsUsedMask 7).
        Assert.Equal(0, upd.UpdateBadgerRegister(&HC100L, &HFF))
        ' Unused bits are cleared by masking with BitsUsedMask: &HFF And 7 = 7.
        upd.DefaultUnusedBitsToZero()
        Assert.Equal(7, upd.GetBadgerRegisterValueFromAddress(&HC100L))
    End Sub

    <Fact>
    Public Sub PatternAndDefaultsLandAtTheHapticsAddresses()
        Dim upd As New clsRegisterUpdates(clsHapticsRegisters.GetRegs().HapticsRegisters)
        ' The register is set to 0 first, so the later check that it reads 5 proves LoadDefaults
        ' wrote it.
        upd.UpdateBadgerRegister(&HF2F3L, 0)
        ' Pattern 0 writes 152 at &HF00A and 140 at &HF063.
        upd.LoadPattern(0)
        Assert.Equal(152, upd.GetBadgerRegisterValueFromAddress(&HF00AL))
        Assert.Equal(140, upd.GetBadgerRegisterValueFromAddress(&HF063L))
        ' LoadDefaults shows one message box, which MsgBoxCloser answers and counts.
        Using closer As New MsgBoxCloser()
            upd.LoadDefaults()
            Assert.Equal(1, closer.Closed)
        End Using
        ' The defaults overwrite the pattern's value at &HF063 (140 becomes &H84) and restore
        ' &HF2F3 from 0 to 5.
        Assert.Equal(&H84, upd.GetBadgerRegisterValueFromAddress(&HF063L))
        Assert.Equal(5, upd.GetBadgerRegisterValueFromAddress(&HF2F3L))
    End Sub

    <Fact>
    Public Sub DumpFormatsTheWindowDoesNotSaveRoundTrip()
        Dim ldo = New clsLDORegisters().GetLDORegisters()
        ' REVID REVISION1, LDO01 PMIC_COST_SAVING and PERPH_RESET_CTL1 (both no-doc), and a Template
        ' register, which has no ParentPeripheralName.
        Dim regs As New List(Of IBadgerRegister) From {
            clsRevIdRegisters.GetRegs().RevIdRegisters.Find(Function(r) r.FullAddress = &H100),
            ldo.Find(Function(r) r.Name = "PMIC_COST_SAVING"), ldo.Find(Function(r) r.Name = "PERPH_RESET_CTL1"),
            clsTemplateRegisters.GetRegs().TemplateRegisters.Find(Function(r) r.FullAddress = &H1D300)}
        Dim values = {5, &HAB, &H3C, &H7E}
        ' The values are put on the shared register objects themselves; the dump methods read them
        ' from there.
        For i = 0 To 3 : regs(i).RegisterValue = values(i) : Next
        ' The two LDO registers sit at &HC1D5 and &HC1D8; each address is paired with the value
        ' that a save and reload must return.
        Dim expected As New Dictionary(Of Long, Integer) From {{&H100, 5}, {&HC1D5, &HAB}, {&HC1D8, &H3C}, {&H1D300, &H7E}}
        ' PTE rebuilds addresses from names clsPeripheralNames knows: the Template register stays out.
        Dim expectedPTE = expected.Where(Function(kv) kv.Key <> &H1D300).ToDictionary(Function(kv) kv.Key, Function(kv) kv.Value)

        Dim dmp As New clsDump()
        clsGlobals.gblnSambaMode = True ' writes the no-doc registers too
        ' Samba mode and no-doc protection are process-wide flags, so Finally restores them even
        ' when an assertion fails.
        Try
            Using tmp As New TempFolder(), closer As New MsgBoxCloser()
                Dim f = Function(n As String) Path.Combine(tmp.Path, n)
                dmp.SaveVI(f("vi.csv"), regs)
                dmp.SavePTE(f("pte.csv"), regs.Take(3).ToList())
                ' The two lines starting with ";" and "#" go into the IPCat file, and reloading it
                ' still yields exactly the four registers, so those lines are not read as data.
                dmp.SaveIPCat(f("ipcat.csv"), regs, New List(Of String) From {";comment", "#another"})

                ' FindDumpFileType has to recognise VI and PTE from the file itself, while the
                ' IPCat file is loaded with its type given.
                For Each t In {("vi.csv", clsDump.FileType.VI), ("pte.csv", clsDump.FileType.PTE)}
                    Assert.Equal(t.Item2, dmp.FindDumpFileType(f(t.Item1)))
                    Assert.Equal(If(t.Item2 = clsDump.FileType.PTE, expectedPTE, expected), dmp.LoadFile(f(t.Item1), dmp.FindDumpFileType(f(t.Item1))))
                Next
                Assert.Equal(expected, dmp.LoadFile(f("ipcat.csv"), clsDump.FileType.IPCATCSV))
                Assert.Equal(0, closer.Closed) ' clsPeripheralNames asks nothing on a PTE row

                ' Protection off outside Samba mode: documented and no-doc registers alike.
                clsGlobals.gblnSambaMode = False
                ' With Samba mode and protection both off, the VI save still writes all four
                ' registers, the no-doc ones included.
                gblnEnableNoDocProtect = False
                dmp.SaveVI(f("vi.csv"), regs)
                Assert.Equal(expected, dmp.LoadFile(f("vi.csv"), clsDump.FileType.VI))
            End Using
        Finally
            clsGlobals.gblnSambaMode = False
            gblnEnableNoDocProtect = True
        End Try
    End Sub

    <Fact>
    Public Sub VoocDataReadsPairsAndFlagsARowThatIsNotHex()
        Dim dmp As New clsDump()
        Using tmp As New TempFolder(), closer As New MsgBoxCloser()
            Dim good = Path.Combine(tmp.Path, "good.csv"), bad = Path.Combine(tmp.Path, "bad.csv")
            ' The good file has a header, a comment line starting ";", and a row with spaces
            ' around its values; the result is two pairs parsed as hex (1A = 26, 2B = 43, FF =
            ' 255).
            File.WriteAllLines(good, {"TX,RX", "1A,2B", "; comment", "FF , 00"})
            File.WriteAllLines(bad, {"TX,RX", "1A,2B", "ZZ,01"})
            Dim pairs = dmp.Get_VOOC_Data(good)
            Assert.Equal({26, 43}, DirectCast(pairs(0), Integer()))
            Assert.Equal({255, 0}, DirectCast(pairs(1), Integer()))
            Assert.Equal(2, pairs.Count)
            Dim err = dmp.Get_VOOC_Data(bad)
            ' A non-hex row makes the whole call return the single pair {0, -1}, and the valid
            ' "1A,2B" row before it is not returned.
            Assert.Equal({0, -1}, DirectCast(err(0), Integer()))
            Assert.Equal(1, err.Count)
        End Using
    End Sub

End Class
