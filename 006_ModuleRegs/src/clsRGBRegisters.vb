Imports BadgerInterfaces.Interfaces

''' <summary>
''' Holds one shared, fixed register map for the PWM1 to PWM4 generators and the LED driver. Each
''' entry is a BadgerRegister with its name, address, default and access masks. There are five
''' peripherals: PWM1 to PWM4 (IPCAT_Id 65 to 68) and LED (IPCAT_Id 70).
''' </summary>
Public Class clsRGBRegisters
    ''' <summary>
    ''' The single instance handed out by GetRegs. It stays Nothing until the first call to GetRegs,
    ''' so no register objects exist before that call.
    ''' </summary>
    Private Shared _RGBRegisters As clsRGBRegisters

    ''' <summary>
    ''' The list built once by GetRegisters. Every caller of GetRegs reads and changes these same
    ''' BadgerRegister objects, so a RegisterValue stored by one caller is seen by all others.
    ''' </summary>
    Private _lstRGBRegisters As List(Of IBadgerRegister)

    ''' <summary>
    ''' Private so that GetRegs is the only way to get an instance. The whole table is built here,
    ''' once per instance.
    ''' </summary>
    Private Sub New()
        ' New is private, so this constructor runs only when GetRegs finds the shared field
        ' Nothing. GetRegisters fills all 116 entries before the constructor returns. The instance
        ' that GetRegs stores therefore already holds the complete list, and no caller can see a
        ' partly built map.
        _lstRGBRegisters = GetRegisters()
    End Sub

    ''' <summary>
    ''' Returns the shared instance and builds it on first use. Later calls return the same object
    ''' and do not rebuild the list. Earlier changes to RegisterValue or to the list itself are
    ''' therefore kept.
    ''' </summary>
    Public Shared Function GetRegs() As clsRGBRegisters
        ' The table is built only when it is first needed.
        If _RGBRegisters Is Nothing Then
            ' The assignment completes only after the constructor has run GetRegisters to the end,
            ' so the shared field holds either Nothing or a fully built instance. The first caller
            ' pays the whole cost of the build. Every later caller skips this branch.
            _RGBRegisters = New clsRGBRegisters
        End If

        ' Every call after the first arrives here with the field already set and returns that same
        ' reference. Two results compared with Is therefore give True, and a change made through
        ' one result shows through the other.
        Return _RGBRegisters
    End Function

    ''' <summary>
    ''' Exposes the live list, not a copy. Adding, removing or reordering entries through it changes
    ''' the map for every holder of the shared instance.
    ''' </summary>
    Public Property RGBRegisters As List(Of IBadgerRegister)
        Get
            ' As built, list positions follow build order. PWM1 fills indices 0 to 20, PWM2 21 to
            ' 41, PWM3 42 to 62, PWM4 63 to 84 and LED 85 to 115. FullAddress rises strictly from
            ' index 0 to 115, so index order is also address order. Both hold only until a caller
            ' adds, removes or reorders entries or replaces the list through the setter.
            Return _lstRGBRegisters
        End Get
        Set
            ' Replaces the whole list for every caller of GetRegs. GetRegisters is not run again,
            ' so the replacement stays until it is set again.
            _lstRGBRegisters = Value
        End Set
    End Property

    ''' <summary>
    ''' Builds the full map: PWM1, PWM2, PWM3, PWM4, then LED, each in rising address order. Each
    ''' peripheral uses one 256-address block. The offset of a register is FullAddress minus the
    ''' block base, e.g. PWM1 LOCKBIT_D1 is 59601 = 59392 + 209 (0xE800 + 0xD1). Names repeat across
    ''' peripherals (REVISION1 appears five times), so an entry is identified by
    ''' ParentPeripheralName plus Name, or by FullAddress, which is unique in this table. Every byte
    ''' given through CType(..., Byte) is a constant, so a value above 255 fails to compile instead
    ''' of wrapping. In every entry DefaultValue equals DefaultValueIPCAT, and the default sets no
    ''' bit outside BitsUsedMask.
    ''' </summary>
    Private Function GetRegisters() As List(Of IBadgerRegister)
        ' Each entry below is a new BadgerRegister added once. No two list items share an object,
        ' so changing one entry's RegisterValue does not affect another.
        Dim lstReg As New List(Of IBadgerRegister)()

        ' reg only carries each new entry from its initializer to lstReg.Add. When inserting an
        ' entry, keep the pattern of one New assignment followed by one Add. An Add with no New
        ' before it would put the previous object into the list a second time, and those two slots
        ' would then share a single RegisterValue.
        Dim reg As New BadgerRegister()

        ' Start of the PWM1 block at base 59392 (0xE800). PWM2, PWM3 and PWM4 repeat this same
        ' list of registers at the same offsets, with bases 256 apart. RegisterValue starts at 0
        ' in every entry, not at DefaultValue, so the two differ wherever the default is nonzero.
        ' Entries with ReadWriteAttribute 0 have WriteMask 0 throughout this table. Keep those two
        ' in step when editing.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = False,
                .Name = "REVISION1",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(1, Byte),
                .DefaultValueIPCAT = CType(1, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(59392, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' PWM1 REVISION1 becomes index 0. Every PWM offset used below is measured from this base
        ' address. For example, PWM_SIZE_CLK is 59392 + 65 = 59457 and PERPH_RESET_CTL1 is 59392 +
        ' 216 = 59608.
        lstReg.Add(reg)

        ' Offset 1. Like REVISION1 it is marked PMIC_CONSTANT, has WriteMask 0 and all eight bits
        ' readable.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = False,
                .Name = "REVISION2",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(59393, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 1. REVISION1 and REVISION2 sit at adjacent addresses, 59392 and 59393. Offsets 2
        ' and 3 have no PWM entry, so the next address in the list jumps to 59396.
        lstReg.Add(reg)

        ' Offset 4. The default 19 is the same in all four PWM blocks. The LED block uses 25 at
        ' the same offset, so this value tells the two kinds of block apart within this map.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = False,
                .Name = "PERPH_TYPE",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(19, Byte),
                .DefaultValueIPCAT = CType(19, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(59396, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 2. ReadMask 255 keeps the whole byte, so the default survives masking intact: 19
        ' And 255 = 19, which is 0x13.
        lstReg.Add(reg)

        ' Offset 5. The default 11 is the same in all four PWM blocks.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = False,
                .Name = "PERPH_SUBTYPE",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(11, Byte),
                .DefaultValueIPCAT = CType(11, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(59397, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 3. After this entry the addresses skip offsets 6 and 7 and continue at offset 8,
        ' going from 59397 to 59400.
        lstReg.Add(reg)

        ' Offset 8. Only bit 0 is used and it is read-only (WriteMask 0). PWM1 to PWM3 default it
        ' to 0 and PWM4 defaults it to 1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = False,
                .Name = "STATUS1",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(59400, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 4. STATUS1 closes the read-only group of PWM1. All five entries at offsets 0 to 8
        ' have ReadWriteAttribute 0 and RegisterType 0. Every PWM1 entry added after this one has
        ' a WriteMask above 0.
        lstReg.Add(reg)

        ' Offset 0x41, the first of the writable PWM registers, all with RegisterType 3. Bits 0 to
        ' 2 are used (mask 7), so values run 0 to 7, default 4. The Attributes text holds a
        ' frequency formula, kept verbatim with its leading spaces. Nothing in this class
        ' evaluates it.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = False,
                .Name = "PWM_SIZE_CLK",
                .Attributes = "    PWM_FREQ = PWM_FREQ_CLK_SELECT/(2^(PWM_SIZE))*(2^(PWM_FREQ_EXPONENT)*PWM_FREQ_PRE_DIVIDE)",
                .DefaultValue = CType(4, Byte),
                .DefaultValueIPCAT = CType(4, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(7, Byte),
                .ReadMask = CType(7, Byte),
                .WriteMask = CType(7, Byte),
                .FullAddress = CType(59457, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 5. The address steps by 57, from 59400 to 59457, with no entry in between. Under
        ' mask 7 only the low three bits survive: for example, 12 And 7 = 4, which happens to
        ' equal the default.
        lstReg.Add(reg)

        ' Offset 0x42. The mask 103 (0x67) covers bits 0, 1, 2, 5 and 6. Bits 3, 4 and 7 are
        ' outside all three masks, so a value with them set falls outside the map.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = False,
                .Name = "PWM_FREQ_PREDIV_CLK",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(103, Byte),
                .ReadMask = CType(103, Byte),
                .WriteMask = CType(103, Byte),
                .FullAddress = CType(59458, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 6. A full byte keeps only the used bits under this mask. Bits 3, 4 and 7 are worth
        ' 8 + 16 + 128 = 152, and 255 - 152 = 103, so 255 And 103 = 103. Five used bits allow 2^5
        ' = 32 distinct values.
        lstReg.Add(reg)

        ' Offset 0x43. Only bit 5 is used (mask 32), so the register holds 0 or 32.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = False,
                .Name = "PWM_TYPE_CONFIG",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(32, Byte),
                .ReadMask = CType(32, Byte),
                .WriteMask = CType(32, Byte),
                .FullAddress = CType(59459, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 7. Under mask 32 a value such as 33 keeps only 32 (33 And 32 = 32), so bit 0 is
        ' dropped.
        lstReg.Add(reg)

        ' Offset 0x44, all eight bits read and write. The Attributes text is the register's own
        ' name, as it is for PWM_VALUE_MSB.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = False,
                .Name = "PWM_VALUE_LSB",
                .Attributes = "PWM_VALUE_LSB",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(255, Byte),
                .FullAddress = CType(59460, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 8. LSB and MSB sit at consecutive addresses, 59460 and 59461. The low byte
        ' therefore comes before the high bit both in the list and in the address map.
        lstReg.Add(reg)

        ' Offset 0x45. Only bit 0 is used (mask 1). Taken with PWM_VALUE_LSB as one value, the
        ' pair spans 9 bits. For example, 300 splits into this bit = 1 and LSB = 44 (300 - 256).
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = False,
                .Name = "PWM_VALUE_MSB",
                .Attributes = "PWM_VALUE_MSB",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(59461, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 9. The largest value the LSB and MSB pair can hold is 511: MSB 1 contributes 256
        ' and LSB 255 adds 255. MSB's mask 1 keeps only bit 0, so writing 2 here would leave 0 (2
        ' And 1 = 0).
        lstReg.Add(reg)

        ' Offset 0x46. Only bit 7 is used (mask 128), so the writable values are 0 and 128. LED
        ' EN_CTL sits at the same offset in its block.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = False,
                .Name = "ENABLE_CONTROL",
                .Attributes = "PMIC_REALPIN",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(128, Byte),
                .ReadMask = CType(128, Byte),
                .WriteMask = CType(128, Byte),
                .FullAddress = CType(59462, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 10. 128 is bit 7, so the default 0 leaves the enable bit clear. A value such as
        ' 129 keeps only 128 under this mask.
        lstReg.Add(reg)

        ' Offset 0x47. This is the only entry type with ReadWriteAttribute 2. BitsUsedMask and
        ' ReadMask are 0 while WriteMask is 1. Bit 0 can be written, but a read of it yields no
        ' bits under these masks.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = False,
                .Name = "PWM_SYNC",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(0, Byte),
                .ReadMask = CType(0, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(59463, Long),
                .ReadWriteAttribute = CType(2, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 11. PWM_SYNC ends the run of seven consecutive addresses, 59457 to 59463, all with
        ' RegisterType 3. Its BitsUsedMask is 0 and its default is 0, so the rule that a default
        ' sets no bit outside BitsUsedMask still holds here.
        lstReg.Add(reg)

        ' Offset 0xD1, the first lock register. Other entries name it through
        ' "PMIC_LOCKEDBYBIT=LOCKBIT_D1". That text must match this Name exactly, within the same
        ' ParentPeripheralName, for the link to hold. The attributes mark it as a lock bit that
        ' can be written once. Bits 0 and 1 are used (mask 3).
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = True,
                .Name = "LOCKBIT_D1",
                .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(59601, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 12. The lock link is plain text. Renaming this entry without also editing the
        ' PMIC_LOCKEDBYBIT text of PERPH_RESET_CTL1, CTL3, CTL4 and TEST3 would leave those four
        ' entries naming a register that no longer exists in PWM1.
        lstReg.Add(reg)

        ' Offset 0xD2, the second lock register. In each PWM block it is named only by TEST1 and
        ' TEST2. The LED block has no LOCKBIT_D2, and no LED entry refers to one.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = True,
                .Name = "LOCKBIT_D2",
                .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(59602, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 13. LOCKBIT_D1 and LOCKBIT_D2 have identical masks, attributes and defaults. Only
        ' Name and FullAddress (59601 and 59602) tell them apart, so a match on attributes alone
        ' finds two lock entries in each PWM block.
        lstReg.Add(reg)

        ' Offset 0xD4, tagged PMIC_LOCKBIT_STATUS. It uses bits 0 and 1 (mask 3), the same width
        ' as each lock register.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = True,
                .Name = "ILLEGAL_WRITE_STATUS",
                .Attributes = "PMIC_LOCKBIT_STATUS",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(59604, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 14. Offset 0xD3 (59603) has no entry, so this entry follows LOCKBIT_D2 with a step
        ' of 2. Unlike STATUS1 and HEADROOM_DETECTION_STATUS, which have WriteMask 0, it is
        ' writable with WriteMask 3.
        lstReg.Add(reg)

        ' Offset 0xD8. Only bit 0 is used. Like the other reset controls here it names LOCKBIT_D1
        ' as its lock.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = True,
                .Name = "PERPH_RESET_CTL1",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(59608, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 15. Offsets 0xD5 to 0xD7 have no entry, so the address steps from 59604 to 59608.
        ' From here through TEST3, every PWM1 entry carries a PMIC_LOCKEDBYBIT attribute.
        lstReg.Add(reg)

        ' Offset 0xDA. The mask 5 covers bits 0 and 2. The default 5 sets both used bits, unlike
        ' CTL1 and CTL4, which default to 0. The PWM blocks have no CTL2; only the LED block does.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = True,
                .Name = "PERPH_RESET_CTL3",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(5, Byte),
                .DefaultValueIPCAT = CType(5, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(5, Byte),
                .ReadMask = CType(5, Byte),
                .WriteMask = CType(5, Byte),
                .FullAddress = CType(59610, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 16. The default fits the mask exactly, since 5 And 5 = 5. A value of 7 loses bit 1
        ' under this mask (7 And 5 = 5), because bit 1 is not used here.
        lstReg.Add(reg)

        ' Offset 0xDB. Only bit 0 is used, default 0, locked by LOCKBIT_D1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = True,
                .Name = "PERPH_RESET_CTL4",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(59611, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 17. CTL3 and CTL4 are adjacent, at 59610 and 59611. Between CTL1 and CTL3, offset
        ' 0xD9 (59609) is left without an entry.
        lstReg.Add(reg)

        ' Offset 0xE2. TEST1 and TEST2 are locked by LOCKBIT_D2, while TEST3 is locked by
        ' LOCKBIT_D1. The lock name is set per entry, not per group. RegisterType 5 appears only
        ' on these test entries and on the LED test entries.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = True,
                .Name = "TEST1",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D2",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(59618, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 18. Between CTL4 at 0xDB and TEST1 at 0xE2, the address steps by 7 (59611 to
        ' 59618) with no entry in between.
        lstReg.Add(reg)

        ' Offset 0xE3, same masks and lock as TEST1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = True,
                .Name = "TEST2",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D2",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(59619, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 19. In each PWM block only TEST1 and TEST2 name LOCKBIT_D2. A change to that
        ' lock's Name therefore touches exactly these two attributes per block, eight in all
        ' across PWM1 to PWM4.
        lstReg.Add(reg)

        ' Offset 0xE4. Only bit 2 is used (mask 4). Unlike TEST1 and TEST2, its lock is
        ' LOCKBIT_D1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 65,
                .ParentPeripheralName = "PWM1",
                .No_Doc = True,
                .Name = "TEST3",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(4, Byte),
                .ReadMask = CType(4, Byte),
                .WriteMask = CType(4, Byte),
                .FullAddress = CType(59620, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 20, the last PWM1 entry. The block holds 21 entries spanning offsets 0 to 0xE4,
        ' which is 59392 to 59620. The next entry opens PWM2 at 59648, 28 addresses further on.
        lstReg.Add(reg)

        ' Start of the PWM2 block at base 59648 (0xE900), 256 above PWM1. Every PWM2 entry has the
        ' same offset, masks, defaults and attributes as the PWM1 entry of the same name. A change
        ' to one PWM block's layout needs the same change in the other three.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = False,
                .Name = "REVISION1",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(1, Byte),
                .DefaultValueIPCAT = CType(1, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(59648, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 21, the first PWM2 entry. Each PWM2 index is its PWM1 counterpart's index plus 21,
        ' and each PWM2 address is the PWM1 address plus 256. For example, REVISION1 moves from
        ' 59392 to 59392 + 256 = 59648.
        lstReg.Add(reg)

        ' PWM2 REVISION2 is at offset 1 (59649 - 59648). Like every PWM2 entry it carries IPCAT_Id
        ' 66, one higher than PWM1's 65.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = False,
                .Name = "REVISION2",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(59649, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 22, which is 1 + 21. REVISION2 defaults to 0 in all four PWM blocks, so an edit
        ' here alone would make PWM2 the only one that differs.
        lstReg.Add(reg)

        ' Offset 4 (59652 - 59648). Five entries in the map are named PERPH_TYPE, one per block.
        ' ParentPeripheralName is what selects PWM2's entry among them.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = False,
                .Name = "PERPH_TYPE",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(19, Byte),
                .DefaultValueIPCAT = CType(19, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(59652, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 23. As in PWM1, offsets 2 and 3 (59650 and 59651) have no PWM2 entry.
        lstReg.Add(reg)

        ' Offset 5 (59653 - 59648). It is read-only with a full-byte mask, and its default 11 is
        ' 0x0B.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = False,
                .Name = "PERPH_SUBTYPE",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(11, Byte),
                .DefaultValueIPCAT = CType(11, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(59653, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 24. The next PWM2 entry is STATUS1 at 59656, so offsets 6 and 7 are skipped.
        lstReg.Add(reg)

        ' Offset 8 (59656 - 59648). The default 0 matches PWM1 and PWM3 but not PWM4, whose
        ' STATUS1 defaults to 1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = False,
                .Name = "STATUS1",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(59656, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 25. This ends PWM2's read-only entries. From PWM_SIZE_CLK on, every PWM2 entry has
        ' ReadWriteAttribute 1, except PWM_SYNC, which has 2.
        lstReg.Add(reg)

        ' Offset 0x41 (59713 - 59648 = 65). This carries the same formula text and 3-bit field as
        ' in PWM1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = False,
                .Name = "PWM_SIZE_CLK",
                .Attributes = "    PWM_FREQ = PWM_FREQ_CLK_SELECT/(2^(PWM_SIZE))*(2^(PWM_FREQ_EXPONENT)*PWM_FREQ_PRE_DIVIDE)",
                .DefaultValue = CType(4, Byte),
                .DefaultValueIPCAT = CType(4, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(7, Byte),
                .ReadMask = CType(7, Byte),
                .WriteMask = CType(7, Byte),
                .FullAddress = CType(59713, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 26. Mask 7 allows eight settings, 0 to 7. The default 4 is binary 100, with only
        ' bit 2 set.
        lstReg.Add(reg)

        ' Offset 0x42 (59714 - 59648 = 66). The default 0 sets none of the used bits 0, 1, 2, 5
        ' and 6.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = False,
                .Name = "PWM_FREQ_PREDIV_CLK",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(103, Byte),
                .ReadMask = CType(103, Byte),
                .WriteMask = CType(103, Byte),
                .FullAddress = CType(59714, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 27. Mask 103 is identical in all four PWM blocks, so a value that fits PWM1's
        ' PWM_FREQ_PREDIV_CLK also fits PWM2's without losing bits.
        lstReg.Add(reg)

        ' Offset 0x43 (59715 - 59648 = 67). This is a single-bit field at bit 5.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = False,
                .Name = "PWM_TYPE_CONFIG",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(32, Byte),
                .ReadMask = CType(32, Byte),
                .WriteMask = CType(32, Byte),
                .FullAddress = CType(59715, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 28. ReadWriteAttribute is 1 and all three masks are equal. Every writable entry in
        ' the PWM blocks except PWM_SYNC follows this pattern, including FM_MODE.
        lstReg.Add(reg)

        ' Offset 0x44 (59716 - 59648 = 68). This is the low byte of PWM2's 9-bit value, with all
        ' eight bits used.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = False,
                .Name = "PWM_VALUE_LSB",
                .Attributes = "PWM_VALUE_LSB",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(255, Byte),
                .FullAddress = CType(59716, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 29. A 9-bit value of 256 splits into 0 for this register and 1 for PWM_VALUE_MSB.
        lstReg.Add(reg)

        ' Offset 0x45 (59717 - 59648 = 69). This holds the ninth bit of PWM2's value.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = False,
                .Name = "PWM_VALUE_MSB",
                .Attributes = "PWM_VALUE_MSB",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(59717, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 30. Splitting 511 gives LSB 255 and MSB 1. Splitting 255 gives LSB 255 and MSB 0.
        lstReg.Add(reg)

        ' Offset 0x46 (59718 - 59648 = 70). This is the enable bit 7, with the PMIC_REALPIN
        ' attribute.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = False,
                .Name = "ENABLE_CONTROL",
                .Attributes = "PMIC_REALPIN",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(128, Byte),
                .ReadMask = CType(128, Byte),
                .WriteMask = CType(128, Byte),
                .FullAddress = CType(59718, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 31. A full byte keeps only the enable bit under this mask: 255 And 128 = 128.
        lstReg.Add(reg)

        ' PWM2's write-only sync register: ReadMask 0, WriteMask 1, ReadWriteAttribute 2, as in
        ' PWM1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = False,
                .Name = "PWM_SYNC",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(0, Byte),
                .ReadMask = CType(0, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(59719, Long),
                .ReadWriteAttribute = CType(2, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 32. PWM2's 0x41 to 0x47 run ends here at 59719. The next address, 59857, is 138
        ' further on.
        lstReg.Add(reg)

        ' Offset 0xD1 (59857 - 59648 = 209). This is PWM2's own lock register. PWM2 entries naming
        ' LOCKBIT_D1 refer to this one, not to PWM1's.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = True,
                .Name = "LOCKBIT_D1",
                .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(59857, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 33. LOCKBIT_D1 occurs five times in the map, once per block, at 59601, 59857,
        ' 60113, 60369 and 61393. A search by Name alone that stops at the first match would reach
        ' PWM1's entry at index 12, not this one.
        lstReg.Add(reg)

        ' Offset 0xD2. PWM2's TEST1 and TEST2 name this entry as their lock.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = True,
                .Name = "LOCKBIT_D2",
                .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(59858, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 34. LOCKBIT_D2 occurs four times in the map, once in each PWM block (59602, 59858,
        ' 60114 and 60370), and never in LED.
        lstReg.Add(reg)

        ' Offset 0xD4 (59860 - 59648 = 212). This entry carries PMIC_LOCKBIT_STATUS and uses bits
        ' 0 and 1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = True,
                .Name = "ILLEGAL_WRITE_STATUS",
                .Attributes = "PMIC_LOCKBIT_STATUS",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(59860, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 35. As in PWM1, offset 0xD3 (59859) has no entry.
        lstReg.Add(reg)

        ' Offset 0xD8 (59864 - 59648 = 216). One bit is used, locked by PWM2's own LOCKBIT_D1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = True,
                .Name = "PERPH_RESET_CTL1",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(59864, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 36. PWM2 has reset controls CTL1, CTL3 and CTL4 only. Offset 0xD9 (59865) has no
        ' entry.
        lstReg.Add(reg)

        ' Offset 0xDA (59866 - 59648 = 218). The default 5 is binary 101, bits 0 and 2, and it
        ' equals the whole mask.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = True,
                .Name = "PERPH_RESET_CTL3",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(5, Byte),
                .DefaultValueIPCAT = CType(5, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(5, Byte),
                .ReadMask = CType(5, Byte),
                .WriteMask = CType(5, Byte),
                .FullAddress = CType(59866, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 37. Writing 2 here would keep nothing under mask 5 (2 And 5 = 0), because bit 1 is
        ' unused.
        lstReg.Add(reg)

        ' Offset 0xDB (59867 - 59648 = 219). A single bit is used, with default 0.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = True,
                .Name = "PERPH_RESET_CTL4",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(59867, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 38. All three PWM2 reset controls name LOCKBIT_D1, and none of them names
        ' LOCKBIT_D2.
        lstReg.Add(reg)

        ' Offset 0xE2 (59874 - 59648 = 226). Bits 0 and 1 are used, locked by PWM2's LOCKBIT_D2.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = True,
                .Name = "TEST1",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D2",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(59874, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 39. TEST1 to TEST3 occupy three consecutive addresses, 59874 to 59876.
        lstReg.Add(reg)

        ' Offset 0xE3 (59875 - 59648 = 227). The masks and lock text are the same as PWM2 TEST1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = True,
                .Name = "TEST2",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D2",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(59875, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 40. The largest value this two-bit field keeps is 3. A value of 4 is dropped
        ' entirely (4 And 3 = 0).
        lstReg.Add(reg)

        ' Offset 0xE4 (59876 - 59648 = 228). Only bit 2 is used, so the field holds 0 or 4.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 66,
                .ParentPeripheralName = "PWM2",
                .No_Doc = True,
                .Name = "TEST3",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(4, Byte),
                .ReadMask = CType(4, Byte),
                .WriteMask = CType(4, Byte),
                .FullAddress = CType(59876, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 41, the last PWM2 entry. PWM2 spans indices 21 to 41, which is 21 entries, the
        ' same count as PWM1.
        lstReg.Add(reg)

        ' Start of the PWM3 block at base 59904 (0xEA00), 512 above PWM1. The layout matches PWM1
        ' entry for entry.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = False,
                .Name = "REVISION1",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(1, Byte),
                .DefaultValueIPCAT = CType(1, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(59904, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 42, the first PWM3 entry. PWM3 indices are PWM1's plus 42, and its addresses are
        ' PWM1's plus 512. For example, LOCKBIT_D1 moves from 59601 to 59601 + 512 = 60113.
        lstReg.Add(reg)

        ' PWM3 REVISION2 is at offset 1 (59905 - 59904). Every PWM3 entry carries IPCAT_Id 67.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = False,
                .Name = "REVISION2",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(59905, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 43. REVISION2 defaults to 0 in every PWM block, while the LED block's REVISION2
        ' defaults to 1.
        lstReg.Add(reg)

        ' Offset 4 (59908 - 59904). This is a read-only identity byte with default 19.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = False,
                .Name = "PERPH_TYPE",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(19, Byte),
                .DefaultValueIPCAT = CType(19, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(59908, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 44. PERPH_TYPE and PERPH_SUBTYPE form the same read-only, full-byte pair at
        ' offsets 4 and 5 in every block.
        lstReg.Add(reg)

        ' Offset 5 (59909 - 59904). The default is 11.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = False,
                .Name = "PERPH_SUBTYPE",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(11, Byte),
                .DefaultValueIPCAT = CType(11, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(59909, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 45. PWM3's next entry skips offsets 6 and 7 and goes to offset 8.
        lstReg.Add(reg)

        ' Offset 8 (59912 - 59904). The default 0 matches PWM1 and PWM2.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = False,
                .Name = "STATUS1",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(59912, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 46. Under ReadMask 1, a byte of 255 keeps only 1 (255 And 1 = 1).
        lstReg.Add(reg)

        ' Offset 0x41 (59969 - 59904 = 65). The same formula text is stored in four entries, one
        ' per PWM block, so any edit to it must be repeated in each of them.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = False,
                .Name = "PWM_SIZE_CLK",
                .Attributes = "    PWM_FREQ = PWM_FREQ_CLK_SELECT/(2^(PWM_SIZE))*(2^(PWM_FREQ_EXPONENT)*PWM_FREQ_PRE_DIVIDE)",
                .DefaultValue = CType(4, Byte),
                .DefaultValueIPCAT = CType(4, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(7, Byte),
                .ReadMask = CType(7, Byte),
                .WriteMask = CType(7, Byte),
                .FullAddress = CType(59969, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 47. The default 4 lies within the range 0 to 7 that mask 7 allows.
        lstReg.Add(reg)

        ' Offset 0x42 (59970 - 59904 = 66). The mask is 103, as in the other PWM blocks.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = False,
                .Name = "PWM_FREQ_PREDIV_CLK",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(103, Byte),
                .ReadMask = CType(103, Byte),
                .WriteMask = CType(103, Byte),
                .FullAddress = CType(59970, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 48. Bits 5 and 6 give 96 (32 + 64), and bits 0 to 2 give 7, so the mask totals
        ' 103.
        lstReg.Add(reg)

        ' Offset 0x43 (59971 - 59904 = 67). Only bit 5 is used.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = False,
                .Name = "PWM_TYPE_CONFIG",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(32, Byte),
                .ReadMask = CType(32, Byte),
                .WriteMask = CType(32, Byte),
                .FullAddress = CType(59971, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 49. STATUS1, PWM_FREQ_PREDIV_CLK, PWM_TYPE_CONFIG and PWM_SYNC have empty
        ' Attributes text in every PWM block.
        lstReg.Add(reg)

        ' Offset 0x44 (59972 - 59904 = 68). This is the low byte of PWM3's value.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = False,
                .Name = "PWM_VALUE_LSB",
                .Attributes = "PWM_VALUE_LSB",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(255, Byte),
                .FullAddress = CType(59972, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 50. As an example, 400 splits into LSB 144 (400 - 256) and MSB 1.
        lstReg.Add(reg)

        ' Offset 0x45 (59973 - 59904 = 69). Only bit 0 is used.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = False,
                .Name = "PWM_VALUE_MSB",
                .Attributes = "PWM_VALUE_MSB",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(59973, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 51. The LSB and MSB pair cannot express values of 512 or above, because the
        ' combined masks give at most 511.
        lstReg.Add(reg)

        ' Offset 0x46 (59974 - 59904 = 70). This is the enable bit 7, with PMIC_REALPIN.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = False,
                .Name = "ENABLE_CONTROL",
                .Attributes = "PMIC_REALPIN",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(128, Byte),
                .ReadMask = CType(128, Byte),
                .WriteMask = CType(128, Byte),
                .FullAddress = CType(59974, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 52. PMIC_REALPIN appears only on the four PWM ENABLE_CONTROL entries in this map.
        ' LED EN_CTL does not carry it.
        lstReg.Add(reg)

        ' Offset 0x47 (59975 - 59904 = 71). Like the other PWM_SYNC entries, it has
        ' ReadWriteAttribute 2, ReadMask 0 and WriteMask 1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = False,
                .Name = "PWM_SYNC",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(0, Byte),
                .ReadMask = CType(0, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(59975, Long),
                .ReadWriteAttribute = CType(2, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 53. The four PWM_SYNC entries (59463, 59719, 59975 and 60231) are the only entries
        ' in the map whose BitsUsedMask is 0.
        lstReg.Add(reg)

        ' Offset 0xD1 (60113 - 59904 = 209). This is PWM3's lock register, paired with LOCKBIT_D2
        ' at the next address.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = True,
                .Name = "LOCKBIT_D1",
                .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(60113, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 54. The address steps from 59975 to 60113, because PWM3 has no entry between 0x48
        ' and 0xD0. Only PWM4 has FM_MODE at 0x50.
        lstReg.Add(reg)

        ' Offset 0xD2 (60114 - 59904 = 210). This is PWM3's second lock, the one that its TEST1
        ' and TEST2 name.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = True,
                .Name = "LOCKBIT_D2",
                .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(60114, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 55. Both PWM3 lock entries have No_Doc True. So does every entry at offset 0xD1 or
        ' above in each of the five blocks.
        lstReg.Add(reg)

        ' Offset 0xD4 (60116 - 59904 = 212). This is the lock status, with bits 0 and 1 used.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = True,
                .Name = "ILLEGAL_WRITE_STATUS",
                .Attributes = "PMIC_LOCKBIT_STATUS",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(60116, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 56. ILLEGAL_WRITE_STATUS carries no PMIC_LOCKEDBYBIT text, and neither do the two
        ' lock entries before it.
        lstReg.Add(reg)

        ' Offset 0xD8 (60120 - 59904 = 216). This is reset control 1, locked by PWM3's LOCKBIT_D1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = True,
                .Name = "PERPH_RESET_CTL1",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(60120, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 57. Of the three PWM3 reset controls, only CTL3 has a nonzero default.
        lstReg.Add(reg)

        ' Offset 0xDA (60122 - 59904 = 218). The mask and the default are both 5.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = True,
                .Name = "PERPH_RESET_CTL3",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(5, Byte),
                .DefaultValueIPCAT = CType(5, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(5, Byte),
                .ReadMask = CType(5, Byte),
                .WriteMask = CType(5, Byte),
                .FullAddress = CType(60122, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 58. A value of 1 sets only bit 0 of the two used bits, 4 sets only bit 2, and 5
        ' sets both.
        lstReg.Add(reg)

        ' Offset 0xDB (60123 - 59904 = 219). A single bit is used, with default 0.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = True,
                .Name = "PERPH_RESET_CTL4",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(60123, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 59. The next entry jumps from 60123 to 60130, skipping offsets 0xDC to 0xE1.
        lstReg.Add(reg)

        ' Offset 0xE2 (60130 - 59904 = 226). TEST1 is locked by LOCKBIT_D2 and has RegisterType 5.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = True,
                .Name = "TEST1",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D2",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(60130, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 60. RegisterType 5 marks the last three entries of every PWM block, TEST1 to
        ' TEST3.
        lstReg.Add(reg)

        ' Offset 0xE3 (60131 - 59904 = 227). Only Name and address differ from PWM3 TEST1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = True,
                .Name = "TEST2",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D2",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(60131, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 61. Under mask 3 the largest value kept is 3, and a value of 7 keeps only 3.
        lstReg.Add(reg)

        ' Offset 0xE4 (60132 - 59904 = 228). Only bit 2 is used, locked by LOCKBIT_D1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 67,
                .ParentPeripheralName = "PWM3",
                .No_Doc = True,
                .Name = "TEST3",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(4, Byte),
                .ReadMask = CType(4, Byte),
                .WriteMask = CType(4, Byte),
                .FullAddress = CType(60132, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 62, the last PWM3 entry. PWM3 spans indices 42 to 62.
        lstReg.Add(reg)

        ' Start of the PWM4 block at base 60160 (0xEB00). It matches PWM1 except for two things:
        ' STATUS1 defaults to 1, and an extra FM_MODE entry sits between PWM_SYNC and the lock
        ' registers.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = False,
                .Name = "REVISION1",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(1, Byte),
                .DefaultValueIPCAT = CType(1, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(60160, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 63, the first PWM4 entry, with IPCAT_Id 68. For every register it shares with
        ' PWM1, the PWM4 address is PWM1's plus 768 (3 × 256). For example, 59392 + 768 = 60160.
        lstReg.Add(reg)

        ' PWM4 REVISION2 is at offset 1 (60161 - 60160).
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = False,
                .Name = "REVISION2",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(60161, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 64. Through PWM_SYNC, PWM4 indices are PWM1's plus 63. From LOCKBIT_D1 on they are
        ' PWM1's plus 64, because FM_MODE is inserted between them.
        lstReg.Add(reg)

        ' Offset 4 (60164 - 60160). The default is 19.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = False,
                .Name = "PERPH_TYPE",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(19, Byte),
                .DefaultValueIPCAT = CType(19, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(60164, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 65. PWM4's identity registers match those of the other PWM blocks. The block
        ' differs only at STATUS1 and FM_MODE.
        lstReg.Add(reg)

        ' Offset 5 (60165 - 60160). The default is 11.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = False,
                .Name = "PERPH_SUBTYPE",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(11, Byte),
                .DefaultValueIPCAT = CType(11, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(60165, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 66. Next comes STATUS1, the first PWM4 entry whose values differ from PWM1's.
        lstReg.Add(reg)

        ' Offset 8. The default is 1 here but 0 in PWM1 to PWM3. FM_MODE's scope condition names a
        ' field of STATUS1 equal to 1, so a change here affects how that condition reads against
        ' the default.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = False,
                .Name = "STATUS1",
                .Attributes = "",
                .DefaultValue = CType(1, Byte),
                .DefaultValueIPCAT = CType(1, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(60168, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 67. Of the four PWM STATUS1 entries, at 59400, 59656, 59912 and 60168, only this
        ' one has a nonzero default. Its default equals its whole mask (1 And 1 = 1).
        lstReg.Add(reg)

        ' Offset 0x41 (60225 - 60160 = 65). This carries the same 3-bit field, default 4 and
        ' formula text as the other PWM blocks.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = False,
                .Name = "PWM_SIZE_CLK",
                .Attributes = "    PWM_FREQ = PWM_FREQ_CLK_SELECT/(2^(PWM_SIZE))*(2^(PWM_FREQ_EXPONENT)*PWM_FREQ_PRE_DIVIDE)",
                .DefaultValue = CType(4, Byte),
                .DefaultValueIPCAT = CType(4, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(7, Byte),
                .ReadMask = CType(7, Byte),
                .WriteMask = CType(7, Byte),
                .FullAddress = CType(60225, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 68. This is the offset 0x41 register again, with the same RegisterType 3 as its
        ' counterparts.
        lstReg.Add(reg)

        ' Offset 0x42 (60226 - 60160 = 66). The mask is 103.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = False,
                .Name = "PWM_FREQ_PREDIV_CLK",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(103, Byte),
                .ReadMask = CType(103, Byte),
                .WriteMask = CType(103, Byte),
                .FullAddress = CType(60226, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 69. Masking 255 with 103 leaves 103, so bits 3, 4 and 7 of any value written here
        ' are dropped.
        lstReg.Add(reg)

        ' Offset 0x43 (60227 - 60160 = 67). Only bit 5 is used.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = False,
                .Name = "PWM_TYPE_CONFIG",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(32, Byte),
                .ReadMask = CType(32, Byte),
                .WriteMask = CType(32, Byte),
                .FullAddress = CType(60227, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 70. The mask 32 is 0x20, so the two values kept are 0 and 0x20.
        lstReg.Add(reg)

        ' Offset 0x44 (60228 - 60160 = 68). This is the low byte of PWM4's value.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = False,
                .Name = "PWM_VALUE_LSB",
                .Attributes = "PWM_VALUE_LSB",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(255, Byte),
                .FullAddress = CType(60228, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 71. As an example, the value 1 splits into LSB 1 and MSB 0.
        lstReg.Add(reg)

        ' Offset 0x45 (60229 - 60160 = 69). This holds the ninth bit.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = False,
                .Name = "PWM_VALUE_MSB",
                .Attributes = "PWM_VALUE_MSB",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(60229, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 72. A 9-bit value of 300 would set this register to 1 and the LSB to 44.
        lstReg.Add(reg)

        ' Offset 0x46 (60230 - 60160 = 70). This is the enable bit 7, with PMIC_REALPIN.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = False,
                .Name = "ENABLE_CONTROL",
                .Attributes = "PMIC_REALPIN",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(128, Byte),
                .ReadMask = CType(128, Byte),
                .WriteMask = CType(128, Byte),
                .FullAddress = CType(60230, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 73. The default 0 leaves bit 7 clear. Any value with bit 7 set keeps 128 under
        ' this mask.
        lstReg.Add(reg)

        ' Offset 0x47. This is the write-only sync register, matching the other three PWM blocks.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = False,
                .Name = "PWM_SYNC",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(0, Byte),
                .ReadMask = CType(0, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(60231, Long),
                .ReadWriteAttribute = CType(2, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 74. After PWM_SYNC, PWM4 goes to 0x50 for FM_MODE. PWM1 to PWM3 jump straight from
        ' 0x47 to 0xD1.
        lstReg.Add(reg)

        ' Offset 0x50 (60240 - 60160 = 80). This entry exists only in PWM4. Its Attributes list
        ' three comma-separated parts: an array flag, a scope condition on a STATUS1 field, and
        ' LOCKBIT_D1 as its lock. Only bit 7 is used (mask 128). The text inside the parentheses
        ' is an expression held as a string and is not evaluated in this class.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = True,
                .Name = "FM_MODE",
                .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS1__FM_MODE_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(128, Byte),
                .ReadMask = CType(128, Byte),
                .WriteMask = CType(128, Byte),
                .FullAddress = CType(60240, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 75. FM_MODE is added before LOCKBIT_D1 even though it names that lock, so a pass
        ' over the list meets this locked entry before its lock. It is the only entry below offset
        ' 0xD1 in any block that carries PMIC_LOCKEDBYBIT.
        lstReg.Add(reg)

        ' Offset 0xD1 (60369 - 60160 = 209). This is PWM4's lock register. It comes after FM_MODE
        ' in the list so the block stays in rising address order.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = True,
                .Name = "LOCKBIT_D1",
                .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(60369, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 76. This is one index later than the plus-63 pattern of the earlier PWM4 entries
        ' would give (12 + 63 = 75), because FM_MODE occupies 75.
        lstReg.Add(reg)

        ' Offset 0xD2 (60370 - 60160 = 210). This is the second lock, the one that PWM4's TEST1
        ' and TEST2 name.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = True,
                .Name = "LOCKBIT_D2",
                .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(60370, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 77. LOCKBIT_D1 and LOCKBIT_D2 are adjacent here, at 60369 and 60370, as in the
        ' other PWM blocks.
        lstReg.Add(reg)

        ' Offset 0xD4 (60372 - 60160 = 212). This is the lock status, with bits 0 and 1 used.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = True,
                .Name = "ILLEGAL_WRITE_STATUS",
                .Attributes = "PMIC_LOCKBIT_STATUS",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(60372, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 78. Offset 0xD3 (60371) has no entry, as in PWM1 to PWM3.
        lstReg.Add(reg)

        ' Offset 0xD8. This is PWM4's reset control 1, locked by PWM4's own LOCKBIT_D1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = True,
                .Name = "PERPH_RESET_CTL1",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(60376, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 79. The default 0 leaves the one used bit clear. Offset 0xD9 has no PWM4 entry.
        lstReg.Add(reg)

        ' Offset 0xDA (60378 - 60160 = 218). The mask and the default are both 5.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = True,
                .Name = "PERPH_RESET_CTL3",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(5, Byte),
                .DefaultValueIPCAT = CType(5, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(5, Byte),
                .ReadMask = CType(5, Byte),
                .WriteMask = CType(5, Byte),
                .FullAddress = CType(60378, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 80. The default 5 sets both used bits, 1 + 4.
        lstReg.Add(reg)

        ' Offset 0xDB (60379 - 60160 = 219). A single bit is used, with default 0.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = True,
                .Name = "PERPH_RESET_CTL4",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(60379, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 81. This is the last of PWM4's three reset controls, all locked by LOCKBIT_D1.
        lstReg.Add(reg)

        ' Offset 0xE2. As in the other PWM blocks, TEST1 and TEST2 are locked by LOCKBIT_D2 and
        ' TEST3 by LOCKBIT_D1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = True,
                .Name = "TEST1",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D2",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(60386, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 82. TEST1 uses bits 0 and 1, so values 0 to 3 fit its mask.
        lstReg.Add(reg)

        ' Offset 0xE3 (60387 - 60160 = 227). The lock and masks are the same as TEST1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = True,
                .Name = "TEST2",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D2",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(60387, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 83. A value of 6 keeps only 2 under mask 3 (6 And 3 = 2).
        lstReg.Add(reg)

        ' Offset 0xE4 (60388 - 60160 = 228). Only bit 2 is used.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 68,
                .ParentPeripheralName = "PWM4",
                .No_Doc = True,
                .Name = "TEST3",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(4, Byte),
                .ReadMask = CType(4, Byte),
                .WriteMask = CType(4, Byte),
                .FullAddress = CType(60388, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 84, the last PWM4 entry. PWM4 spans indices 63 to 84, which is 22 entries, one
        ' more than each other PWM block. The next address, 61184, is 796 beyond 60388.
        lstReg.Add(reg)

        ' Start of the LED block at base 61184 (0xEF00), 1792 (7 × 256) above PWM1. Its layout
        ' differs from the PWM blocks. It has four revision registers, not two, and none of them
        ' carries PMIC_CONSTANT. Here REVISION1 defaults to 0 and REVISION2 to 4 default to 1, the
        ' reverse of the PWM pattern.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = False,
                .Name = "REVISION1",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(61184, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 85, the first LED entry, with IPCAT_Id 70. LED addresses cannot be derived from
        ' PWM addresses by adding a base, because the layouts differ. Each LED address has to be
        ' read from its own entry.
        lstReg.Add(reg)

        ' Offset 1, read-only, default 1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = False,
                .Name = "REVISION2",
                .Attributes = "",
                .DefaultValue = CType(1, Byte),
                .DefaultValueIPCAT = CType(1, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(61185, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 86. This REVISION2 defaults to 1, while REVISION2 defaults to 0 in every PWM
        ' block.
        lstReg.Add(reg)

        ' Offset 2. The PWM blocks have nothing at this offset.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = False,
                .Name = "REVISION3",
                .Attributes = "",
                .DefaultValue = CType(1, Byte),
                .DefaultValueIPCAT = CType(1, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(61186, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 87. REVISION1 to REVISION4 occupy offsets 0 to 3 with no gap, so the LED block has
        ' no unused address before PERPH_TYPE.
        lstReg.Add(reg)

        ' Offset 3. Like REVISION3, this offset has no PWM counterpart.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = False,
                .Name = "REVISION4",
                .Attributes = "",
                .DefaultValue = CType(1, Byte),
                .DefaultValueIPCAT = CType(1, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(61187, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 88. The four LED revision entries fill indices 85 to 88, all read-only with
        ' full-byte masks.
        lstReg.Add(reg)

        ' Offset 4. The default 25 differs from the PWM blocks' 19 at the same offset. This is the
        ' only LED identity register tagged PMIC_CONSTANT.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = False,
                .Name = "PERPH_TYPE",
                .Attributes = "PMIC_CONSTANT",
                .DefaultValue = CType(25, Byte),
                .DefaultValueIPCAT = CType(25, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(61188, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 89. With a full-byte ReadMask the identity byte keeps its whole value, 25 (0x19),
        ' against 19 (0x13) in the PWM blocks.
        lstReg.Add(reg)

        ' Offset 5. The default is 2, and unlike the PWM PERPH_SUBTYPE it has no PMIC_CONSTANT
        ' attribute, though it is still read-only.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = False,
                .Name = "PERPH_SUBTYPE",
                .Attributes = "",
                .DefaultValue = CType(2, Byte),
                .DefaultValueIPCAT = CType(2, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(61189, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 90. This default of 2 sits at offset 5, the same offset where the PWM blocks hold
        ' 11.
        lstReg.Add(reg)

        ' Offset 8, read-only. The mask 63 covers bits 0 to 5, six bits where the PWM STATUS1 uses
        ' one.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "HEADROOM_DETECTION_STATUS",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(63, Byte),
                .ReadMask = CType(63, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(61192, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(0, BadgerRegisterTypes)
            }
        ' Index 91. The default 0 leaves all six used bits clear. With all six set the value would
        ' be 63.
        lstReg.Add(reg)

        ' Offset 0x46, the same offset as the PWM ENABLE_CONTROL. The mask 224 (0xE0) covers bits
        ' 5, 6 and 7, so it carries three enable bits where the PWM register has one. It has no
        ' PMIC_REALPIN attribute.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = False,
                .Name = "EN_CTL",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(224, Byte),
                .ReadMask = CType(224, Byte),
                .WriteMask = CType(224, Byte),
                .FullAddress = CType(61254, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(3, BadgerRegisterTypes)
            }
        ' Index 92. Setting all three enable bits gives 224 (32 + 64 + 128). Setting only bit 7
        ' gives 128, the value that a PWM ENABLE_CONTROL uses for its one bit.
        lstReg.Add(reg)

        ' Offset 0x50. Bits 0 to 3 are used (mask 15), so values run 0 to 15, default 5. The
        ' TOO_HIGH register at the next address has the same range and default.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "HDRM_TOO_LOW_DEBOUNCE",
                .Attributes = "",
                .DefaultValue = CType(5, Byte),
                .DefaultValueIPCAT = CType(5, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(15, Byte),
                .ReadMask = CType(15, Byte),
                .WriteMask = CType(15, Byte),
                .FullAddress = CType(61264, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 93. The default 5 is binary 0101, bits 0 and 2. A value of 20 keeps only 4 under
        ' this mask (20 And 15 = 4).
        lstReg.Add(reg)

        ' Offset 0x51. Same 4-bit range and default 5 as the TOO_LOW debounce.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "HDRM_TOO_HIGH_DEBOUNCE",
                .Attributes = "",
                .DefaultValue = CType(5, Byte),
                .DefaultValueIPCAT = CType(5, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(15, Byte),
                .ReadMask = CType(15, Byte),
                .WriteMask = CType(15, Byte),
                .FullAddress = CType(61265, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 94. TOO_LOW and TOO_HIGH share RegisterType 4 and No_Doc True.
        ' HDRM_DETECTION_ENABLE, which follows, has No_Doc False.
        lstReg.Add(reg)

        ' Offset 0x53. Offset 0x52 is skipped in the address sequence. Only bit 7 is used, and the
        ' default 128 sets it, so this is the one LED control entry whose default has its only
        ' used bit on.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = False,
                .Name = "HDRM_DETECTION_ENABLE",
                .Attributes = "",
                .DefaultValue = CType(128, Byte),
                .DefaultValueIPCAT = CType(128, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(128, Byte),
                .ReadMask = CType(128, Byte),
                .WriteMask = CType(128, Byte),
                .FullAddress = CType(61267, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 95. Writing 0 clears the only used bit. Any value with bit 7 set keeps 128 under
        ' this mask.
        lstReg.Add(reg)

        ' Offset 0x54. Bits 0 and 1 are used (mask 3), default 0.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = False,
                .Name = "MODE_DETECTION",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(61268, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 96. Values 0 to 3 fit the mask. A value of 4 keeps nothing (4 And 3 = 0).
        lstReg.Add(reg)

        ' Offset 0x55. The mask 131 (0x83) covers bits 0, 1 and 7. The default 1 sets only bit 0.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = False,
                .Name = "CHOPPING_CONFIG",
                .Attributes = "",
                .DefaultValue = CType(1, Byte),
                .DefaultValueIPCAT = CType(1, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(131, Byte),
                .ReadMask = CType(131, Byte),
                .WriteMask = CType(131, Byte),
                .FullAddress = CType(61269, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 97. Setting every used bit gives 131 (1 + 2 + 128). The default 1 leaves bits 1
        ' and 7 clear.
        lstReg.Add(reg)

        ' Offset 0x56. The mask 63 covers bits 0 to 5. The default 42 (0x2A) sets bits 1, 3 and 5.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "PRECHARGE_CONFIG",
                .Attributes = "",
                .DefaultValue = CType(42, Byte),
                .DefaultValueIPCAT = CType(42, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(63, Byte),
                .ReadMask = CType(63, Byte),
                .WriteMask = CType(63, Byte),
                .FullAddress = CType(61270, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 98. Masking 255 with 63 gives 63. The default 42 leaves bits 0, 2 and 4 clear,
        ' since 63 - 42 = 21 = 1 + 4 + 16.
        lstReg.Add(reg)

        ' Offset 0x57. The mask 195 (0xC3) covers bits 0, 1, 6 and 7, leaving bits 2 to 5 unused.
        ' The default 130 (0x82) sets bits 1 and 7, both inside the mask.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = False,
                .Name = "HEADROOM_THRESHOLD",
                .Attributes = "",
                .DefaultValue = CType(130, Byte),
                .DefaultValueIPCAT = CType(130, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(195, Byte),
                .ReadMask = CType(195, Byte),
                .WriteMask = CType(195, Byte),
                .FullAddress = CType(61271, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 99. Bits 2 to 5 add up to 60 (4 + 8 + 16 + 32) and lie outside the mask, so 255
        ' keeps 195 (255 - 60). This is the last LED entry below 0xD1, and the next address steps
        ' from 61271 to 61393.
        lstReg.Add(reg)

        ' Offset 0xD1, the LED block's only lock register. Every LED entry with a lock names
        ' LOCKBIT_D1, so the block needs no LOCKBIT_D2. The LED block also has no
        ' ILLEGAL_WRITE_STATUS entry.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "LOCKBIT_D1",
                .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(3, Byte),
                .ReadMask = CType(3, Byte),
                .WriteMask = CType(3, Byte),
                .FullAddress = CType(61393, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 100. LED's lock sits at the same offset as in the PWM blocks (61393 - 61184 =
        ' 209).
        lstReg.Add(reg)

        ' Offset 0xD8. Only bit 0 is used, default 0, locked by LOCKBIT_D1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "PERPH_RESET_CTL1",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(61400, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 101. Unlike the PWM blocks, LED has no entry at offset 0xD4, so the address goes
        ' from the lock straight to 0xD8.
        lstReg.Add(reg)

        ' Offset 0xD9. This register exists only in the LED block; the PWM blocks skip this
        ' offset. The default 1 sets its single bit.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "PERPH_RESET_CTL2",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(1, Byte),
                .DefaultValueIPCAT = CType(1, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(61401, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 102. With CTL2 present, the LED reset controls fill offsets 0xD8 to 0xDB with no
        ' gap, at addresses 61400 to 61403.
        lstReg.Add(reg)

        ' Offset 0xDA. The mask 7 covers bits 0 to 2. The default 7 sets all three, where the PWM
        ' CTL3 uses mask 5 and default 5.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "PERPH_RESET_CTL3",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(7, Byte),
                .DefaultValueIPCAT = CType(7, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(7, Byte),
                .ReadMask = CType(7, Byte),
                .WriteMask = CType(7, Byte),
                .FullAddress = CType(61402, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 103. Copying this default into a PWM CTL3 would lose bit 1 (7 And 5 = 5), so the
        ' LED and PWM definitions of CTL3 are not interchangeable.
        lstReg.Add(reg)

        ' Offset 0xDB. Only bit 0 is used, default 0.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "PERPH_RESET_CTL4",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(1, Byte),
                .ReadMask = CType(1, Byte),
                .WriteMask = CType(1, Byte),
                .FullAddress = CType(61403, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(4, BadgerRegisterTypes)
            }
        ' Index 104. All four LED reset controls name LOCKBIT_D1. Their defaults are 0, 1, 7 and 0
        ' for CTL1 to CTL4.
        lstReg.Add(reg)

        ' Offset 0xE2, test group (RegisterType 5), bits 0 to 2. It carries no lock attribute,
        ' unlike TEST1 at the same offset in the PWM blocks.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "PWM_TEST",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(7, Byte),
                .ReadMask = CType(7, Byte),
                .WriteMask = CType(7, Byte),
                .FullAddress = CType(61410, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 105. Values 0 to 7 fit PWM_TEST's three used bits, and a value of 8 keeps nothing
        ' (8 And 7 = 0).
        lstReg.Add(reg)

        ' Offset 0xE3. This is the only LED test entry that names LOCKBIT_D1 as its lock.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "ATEST",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(7, Byte),
                .ReadMask = CType(7, Byte),
                .WriteMask = CType(7, Byte),
                .FullAddress = CType(61411, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 106. ATEST and DTEST1 to DTEST4 all use mask 7, and only ATEST carries a lock
        ' attribute.
        lstReg.Add(reg)

        ' Offset 0xE4. DTEST1 to DTEST4 sit at four consecutive addresses with the same 3-bit
        ' mask, default 0 and no lock attribute.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "DTEST1",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(7, Byte),
                .ReadMask = CType(7, Byte),
                .WriteMask = CType(7, Byte),
                .FullAddress = CType(61412, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 107. DTEST1 to DTEST4 take indices 107 to 110 and addresses 61412 to 61415.
        lstReg.Add(reg)

        ' Offset 0xE5 (61413 - 61184 = 229). This is the second of the four DTEST entries.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "DTEST2",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(7, Byte),
                .ReadMask = CType(7, Byte),
                .WriteMask = CType(7, Byte),
                .FullAddress = CType(61413, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 108. This is DTEST2, with the same mask 7 and default 0 as DTEST1.
        lstReg.Add(reg)

        ' Offset 0xE6 (61414 - 61184 = 230).
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "DTEST3",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(7, Byte),
                .ReadMask = CType(7, Byte),
                .WriteMask = CType(7, Byte),
                .FullAddress = CType(61414, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 109. This is DTEST3. Only Name and FullAddress differ from DTEST1 and DTEST2.
        lstReg.Add(reg)

        ' Offset 0xE7 (61415 - 61184 = 231). This is the last of the DTEST entries.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "DTEST4",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(7, Byte),
                .ReadMask = CType(7, Byte),
                .WriteMask = CType(7, Byte),
                .FullAddress = CType(61415, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 110. The DTEST run ends at 0xE7, and SPARE follows at the next address, 0xE8.
        lstReg.Add(reg)

        ' Offset 0xE8. Bits 0 to 3 are used (mask 15), readable and writable.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "SPARE",
                .Attributes = "",
                .DefaultValue = CType(0, Byte),
                .DefaultValueIPCAT = CType(0, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(15, Byte),
                .ReadMask = CType(15, Byte),
                .WriteMask = CType(15, Byte),
                .FullAddress = CType(61416, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(5, BadgerRegisterTypes)
            }
        ' Index 111. SPARE is the last RegisterType 5 entry in the map. The next entry skips
        ' offsets 0xE9 to 0xEF and goes to 61424.
        lstReg.Add(reg)

        ' Offset 0xF0, the first entry with RegisterType 6, which otherwise appears only on the
        ' current trims that follow it. It is read-only (WriteMask 0), default 3.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "TRIM_NUM",
                .Attributes = "",
                .DefaultValue = CType(3, Byte),
                .DefaultValueIPCAT = CType(3, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(255, Byte),
                .ReadMask = CType(255, Byte),
                .WriteMask = CType(0, Byte),
                .FullAddress = CType(61424, Long),
                .ReadWriteAttribute = CType(0, AccessType),
                .RegisterType = CType(6, BadgerRegisterTypes)
            }
        ' Index 112. The full-byte mask keeps the default whole, since 3 And 255 = 3.
        lstReg.Add(reg)

        ' Offset 0xF1. Bits 0 to 4 are used (mask 31), so values run 0 to 31. The default 16 is
        ' the middle of that range. CH2 and CH3 follow at the next two addresses with the same
        ' mask, default and lock.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "CURRENT_TRIM_CH1",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(16, Byte),
                .DefaultValueIPCAT = CType(16, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(31, Byte),
                .ReadMask = CType(31, Byte),
                .WriteMask = CType(31, Byte),
                .FullAddress = CType(61425, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(6, BadgerRegisterTypes)
            }
        ' Index 113. A value of 40 keeps only 8 under mask 31 (40 And 31 = 8), because bit 5 is
        ' unused.
        lstReg.Add(reg)

        ' Offset 0xF2. Same 5-bit range, default 16 and LOCKBIT_D1 lock as CH1.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "CURRENT_TRIM_CH2",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(16, Byte),
                .DefaultValueIPCAT = CType(16, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(31, Byte),
                .ReadMask = CType(31, Byte),
                .WriteMask = CType(31, Byte),
                .FullAddress = CType(61426, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(6, BadgerRegisterTypes)
            }
        ' Index 114. CH2 is identical to CH1 apart from Name and address, and CH3 follows at
        ' 61427.
        lstReg.Add(reg)

        ' Offset 0xF3, the last and highest address in the map.
        reg = New BadgerRegister() With
            {
                .IPCAT_Id = 70,
                .ParentPeripheralName = "LED",
                .No_Doc = True,
                .Name = "CURRENT_TRIM_CH3",
                .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
                .DefaultValue = CType(16, Byte),
                .DefaultValueIPCAT = CType(16, Byte),
                .RegisterValue = CType(0, Byte),
                .BitsUsedMask = CType(31, Byte),
                .ReadMask = CType(31, Byte),
                .WriteMask = CType(31, Byte),
                .FullAddress = CType(61427, Long),
                .ReadWriteAttribute = CType(1, AccessType),
                .RegisterType = CType(6, BadgerRegisterTypes)
            }
        ' Index 115, the last entry. The built list holds 116 entries: 21 each for PWM1 to PWM3,
        ' 22 for PWM4 and 31 for LED.
        lstReg.Add(reg)

        ' The list returned here is stored once by the constructor and then shared through
        ' GetRegs. GetRegisters builds a new, separate set of objects each time it runs.
        Return lstReg
    End Function
End Class
