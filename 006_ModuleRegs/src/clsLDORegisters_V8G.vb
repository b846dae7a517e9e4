Imports BadgerInterfaces
''' <summary>
''' Catalogue of the registers of three regulator blocks, LDO01, LDO02 and LDO03. There are 69
''' entries per block and 207 in all. The blocks sit 0x100 apart, at 0xC100, 0xC200 and 0xC300, and
''' use the same low-byte offsets. Apart from address, IPCAT_Id and ParentPeripheralName, every
''' field of an LDO02 or LDO03 entry matches the LDO01 entry at the same offset. For example,
''' VSET_LB is at 0xC140, 0xC240 and 0xC340. A change to one block's entry usually has to be made in
''' all three.
''' </summary>
Public Class clsLDORegisters_V8G
    ''' <summary>
    ''' Shared, so one instance exists per AppDomain and lives for the rest of the process.
    ''' </summary>
    Private Shared _Registers As clsLDORegisters_V8G
    ''' <summary>
    ''' Built once by GetRegisters. Entries are reached by reference, so changes to them persist
    ''' between callers.
    ''' </summary>
    Private _lstRegisters As List(Of Interfaces.IBadgerRegister)

    ''' <summary>
    ''' Returns the one shared instance and builds the catalogue on the first call only. Later calls
    ''' return the same object and the same list, with whatever RegisterValue each entry was last
    ''' given.
    ''' </summary>
    Public Shared Function GetRegs() As clsLDORegisters_V8G
        ' The instance stays Nothing until the first call, so the 207 entries are not built until
        ' a caller asks for them.
        If _Registers Is Nothing Then
            ' The constructor calls GetRegisters, so this assignment is where all 207
            ' BadgerRegister objects are created and filled. _Registers is assigned nowhere else,
            ' so this branch runs only while the field is still Nothing.
            _Registers = New clsLDORegisters_V8G
        End If
        ' On every call after the first, this returns the object built earlier without rebuilding
        ' or re-checking its list. Values stored in its entries carry over from one caller to the
        ' next.
        Return _Registers
    End Function

    ''' <summary>
    ''' Private, so GetRegs is the only way to obtain an instance and the catalogue is never built
    ''' twice through it.
    ''' </summary>
    Private Sub New()
        ' The list is complete before the constructor returns. GetRegs therefore never hands out
        ' an instance whose LDORegisters_V8 is only partly filled.
        _lstRegisters = GetRegisters()
    End Sub

    ''' <summary>
    ''' Hands out the live list, not a copy. Adding, removing or editing entries through it changes
    ''' what every caller of GetRegs sees, including each entry's RegisterValue.
    ''' </summary>
    Public Property LDORegisters_V8() As List(Of Interfaces.IBadgerRegister)
        Get
            ' In the list as built, positions follow GetRegisters' add order. Index 0 is LDO01
            ' REVISION1 at 0xC100, index 69 is LDO02 REVISION1 at 0xC200 and index 138 is LDO03
            ' REVISION1 at 0xC300. So indexes n, n + 69 and n + 138 name the same register in the
            ' three blocks, as long as no caller has added or removed entries.
            Return _lstRegisters
        End Get
        Set(ByVal value As List(Of Interfaces.IBadgerRegister))
            ' Replaces the list for every holder of the shared instance, with no check. An
            ' assigned Nothing stays Nothing, because the list is only built once, in the
            ' constructor.
            _lstRegisters = value
        End Set
    End Property

    ''' <summary>
    ''' Builds the list in a fixed order: all LDO01 entries, then LDO02, then LDO03. Within each
    ''' block the entries run in ascending FullAddress. Every field of every entry is set
    ''' explicitly, with nothing inherited from a previous entry.
    ''' </summary>
    Private Function GetRegisters() As List(Of Interfaces.IBadgerRegister)
        ' Each block below appends its 69 entries to this one list. At Return its Count is 207:
        ' LDO01 at indexes 0 to 68, LDO02 at 69 to 137 and LDO03 at 138 to 206.
        Dim lstRegs As New List(Of Interfaces.IBadgerRegister)

        Dim objRegister As New BadgerRegister
        'Peripheral LDO01
        objRegister = New BadgerRegister
        ' LDO01 block: IPCAT_Id 51, base address 0xC100, 69 entries from offset 0x00 to 0xF6.
        With objRegister
            ' IPCAT_Id moves with ParentPeripheralName: 51 for LDO01, 52 for LDO02, 53 for LDO03.
            ' Change both together when copying an entry to another block.
            .IPCAT_Id = 51
            ' Block membership is written by hand in each entry, in this string and in IPCAT_Id.
            ' Nothing derives it from FullAddress, so an entry at 0xC1xx has to carry "LDO01" and
            ' 51 to agree with its neighbours.
            .ParentPeripheralName = "LDO01"
            ' No_Doc is True on 34 of the 69 entries in each block and False on the other 35. The
            ' False ones are every entry from REVISION1 to PBS_VOTE_CTL except TRIM_CAL_STATUS,
            ' plus ESL_CTL, OCP_CTL1 and PD_CTL.
            .No_Doc = False
            ' Name is not unique on its own: every Name appears once in each of the three blocks.
            ' Pair it with ParentPeripheralName, or use FullAddress, to pick one entry.
            .Name = "REVISION1"
            ' Two entries per block carry PMIC_CONSTANT: REVISION1 and REVISION2. Four carry
            ' PMIC_REALPIN: REVISION3, REVISION4, STATUS4 and EN_CTL.
            .Attributes = "PMIC_CONSTANT"
            ' In every entry DefaultValue and DefaultValueIPCAT hold the same number, and the
            ' default never sets a bit outside BitsUsedMask. For example, REVISION2's 0x4 lies
            ' inside 0x7. Keep both rules when adding or editing entries.
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            ' RegisterValue starts at 0 in every entry, even where the default is not 0. So until
            ' a value is stored here, RegisterValue does not equal DefaultValue for entries such
            ' as REVISION2, STATUS3 or VSET_LB.
            .RegisterValue = &H0
            ' Mask 0x7 uses bits 0 to 2, so REVISION1 can only hold 0 to 7.
            .BitsUsedMask = &H7
            ' ReadMask equals BitsUsedMask in every entry that can be read.
            .ReadMask = &H7
            ' Every READ_ONLY entry has WriteMask 0, so no bit of it is marked writable.
            .WriteMask = &H0
            ' Low byte 0x00 is the offset all three blocks share. Adding 0x100 gives the LDO02
            ' twin at 0xC200, and adding 0x200 gives the LDO03 twin at 0xC300.
            .FullAddress = &HC100
            ' Each block has 19 READ_ONLY entries. They are the 11 NORMAL entries from 0x00 to
            ' 0x0C, plus INT_RT_STS, INT_SET_TYPE, INT_POLARITY_HIGH, INT_SELF_CLEARING,
            ' VSET_VALID_LB, VSET_VALID_UB, PMIC_COST_SAVING and TRIM_NUM. Two are WRITE_ONLY and
            ' the other 48 are READ_WRITE.
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            ' Each block has seven RegisterType groups in address order: 11 NORMAL, 10 INTERRUPT,
            ' 3 CONFIG, 11 ARRAY, 18 FUNCTIONAL, 9 INT_TEST and 7 TRIM_CODE, adding up to 69. The
            ' type changes only at a group boundary, never back and forth.
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        ' Add order is list order. An entry inserted out of place breaks the ascending address
        ' order, and any caller that works by position sees every later entry shift.
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' REVISION2 is list index 1. Its copies in LDO02 and LDO03 are at indexes 70 and 139,
            ' at addresses 0xC201 and 0xC301.
            .Name = "REVISION2"
            .Attributes = "PMIC_CONSTANT"
            ' 0x4 is binary 100: bit 2 set, bits 0 and 1 clear. It lies inside the 0 to 7 range
            ' that mask 0x7 allows.
            .DefaultValue = &H4
            .DefaultValueIPCAT = &H4
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            .FullAddress = &HC101
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "REVISION3"
            ' REVISION3 and REVISION4 carry PMIC_REALPIN where REVISION1 and REVISION2 carry
            ' PMIC_CONSTANT, although all four have the same masks and access.
            .Attributes = "PMIC_REALPIN"
            ' A default of 0 leaves all three used bits clear. For REVISION3, RegisterValue and
            ' DefaultValue therefore start out equal.
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            ' Offsets 0x00 to 0x05 have no gaps: REVISION1 to PERPH_SUBTYPE take six consecutive
            ' addresses. So list index and low address byte agree up to index 5 and part ways at
            ' STATUS1.
            .FullAddress = &HC102
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "REVISION4"
            ' The PMIC_REALPIN entries share no common mask or access. REVISION3, REVISION4 and
            ' STATUS4 are READ_ONLY NORMAL entries, while EN_CTL is a READ_WRITE ARRAY entry with
            ' mask 0x80.
            .Attributes = "PMIC_REALPIN"
            ' 0x1 sets bit 0 only. Of the four REVISION entries, only REVISION2 (0x4) and
            ' REVISION4 (0x1) have non-zero defaults.
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            .FullAddress = &HC103
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "PERPH_TYPE"
            ' This empty string means the entry has no attribute tokens. Splitting "" on ", " with
            ' String.Split yields one empty element, not none.
            .Attributes = ""
            ' PERPH_TYPE and PERPH_SUBTYPE use the full byte (0xFF) and have the same defaults,
            ' 0x04 and 0xAD, in all three blocks.
            .DefaultValue = &H4
            .DefaultValueIPCAT = &H4
            .RegisterValue = &H0
            ' A full-byte mask lets values 0 to 255 fit. ReadMask 0xFF with WriteMask 0 makes
            ' every bit readable and none writable.
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &H0
            .FullAddress = &HC104
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "PERPH_SUBTYPE"
            .Attributes = ""
            ' 0xAD is binary 1010 1101, which sets bits 0, 2, 3, 5 and 7 of the full byte and
            ' clears bits 1, 4 and 6.
            .DefaultValue = &HAD
            .DefaultValueIPCAT = &HAD
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &H0
            .FullAddress = &HC105
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' STATUS1 is list index 6 but offset 0x08. From here on the list index no longer
            ' equals the low byte of FullAddress, so the two cannot be used in place of each
            ' other.
            .Name = "STATUS1"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Mask 0xE7 uses bits 0 to 2 and 5 to 7. Bits 3 and 4 are not used.
            .BitsUsedMask = &HE7
            .ReadMask = &HE7
            .WriteMask = &H0
            ' There are no entries at offsets 0x06 and 0x07. The catalogue jumps from
            ' PERPH_SUBTYPE at 0xC105 to 0xC108.
            .FullAddress = &HC108
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STATUS2"
            .Attributes = ""
            ' Six readable bits give STATUS2 a range of 0 to 63 (0x3F). Its default of 0 leaves
            ' them all clear.
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Mask 0x3F uses bits 0 to 5.
            .BitsUsedMask = &H3F
            .ReadMask = &H3F
            .WriteMask = &H0
            ' 0x09 directly follows STATUS1 at 0x08. The entries from STATUS1 to TRIM_CAL_STATUS
            ' run without gaps from 0x08 to 0x0C.
            .FullAddress = &HC109
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' STATUS3 is the register whose fields the PMIC_SCOPE attributes name, such as
            ' STATUS3__AHC_PRESENT_PS. Its default 0x7 sets bits 0 to 2 of the four-bit mask 0xF.
            .Name = "STATUS3"
            .Attributes = ""
            ' Across the block, PMIC_SCOPE strings name three fields of STATUS3.
            ' RETENTION_PRESENT_PS is named on RETENTION_CTL1, RETENTION_CTL2 and TRIM_CTRL4.
            ' AHC_PRESENT_PS is named on AHC_CTL1 and TRIM_CTRL5. LLC_PRESENT_PS is named on
            ' LLC_CTL1 and TRIM_CTRL6.
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &H0
            ' STATUS3 is index 8 in the list. The LDO02 and LDO03 STATUS3 entries are indexes 77
            ' and 146 (8 + 69 and 8 + 138).
            .FullAddress = &HC10A
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STATUS4"
            ' STATUS4 is the only STATUS entry with an attribute. STATUS1 to STATUS3, and
            ' STATUS_DEB_CTL further on, have empty Attributes.
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Mask 0x9A uses bits 1, 3, 4 and 7.
            .BitsUsedMask = &H9A
            .ReadMask = &H9A
            .WriteMask = &H0
            ' Bits 0, 2, 5 and 6 are unused here, so of a byte read at 0xC10B only the 0x9A bits
            ' belong to this entry. For example, 0xFF And &H9A gives &H9A, and 0x65 And &H9A gives
            ' 0.
            .FullAddress = &HC10B
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            ' TRIM_CAL_STATUS is the first entry in the list with No_Doc True. From MISC1 onward,
            ' most entries have it True.
            .No_Doc = True
            .Name = "TRIM_CAL_STATUS"
            .Attributes = ""
            ' Bit 7 is the only used bit, so the only values this entry can hold are 0x00 and
            ' 0x80. The default 0 is the first of them.
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Bit 7 (0x80) is the only bit used here, the same bit TRIM_CAL_CLR writes at 0xC1EF.
            .BitsUsedMask = &H80
            .ReadMask = &H80
            .WriteMask = &H0
            ' 0xC10C is the last NORMAL address. Offsets 0x0D to 0x0F have no entries, so
            ' INT_RT_STS at 0xC110 comes next.
            .FullAddress = &HC10C
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        ' The INTERRUPT entries run from offset 0x10 to 0x1D. All of them use only bit 1 (0x2),
        ' except INT_MID_SEL (0x3), INT_PRIORITY (0x1) and INT_SELF_CLEARING (0x1).
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' INT_RT_STS is index 11 at offset 0x10. The ten INTERRUPT entries take indexes 11 to
            ' 20 in each block's run of 69.
            .Name = "INT_RT_STS"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            ' With bit 1 as the only used bit, the readable values are 0x0 and 0x2. INT_RT_STS,
            ' INT_SET_TYPE and INT_POLARITY_HIGH share this mask and are all READ_ONLY.
            .ReadMask = &H2
            .WriteMask = &H0
            .FullAddress = &HC110
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_SET_TYPE"
            .Attributes = ""
            ' INT_SET_TYPE and INT_POLARITY_HIGH are read-only with default 0x2, so bit 1 reads as
            ' set. INT_POLARITY_LOW at 0xC113 is writable with default 0.
            .DefaultValue = &H2
            .DefaultValueIPCAT = &H2
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H0
            ' Offsets 0x10 to 0x16 are consecutive. The first gap among the INTERRUPT entries
            ' comes after INT_EN_CLR.
            .FullAddress = &HC111
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_POLARITY_HIGH"
            .Attributes = ""
            ' The default 0x2 matches INT_SET_TYPE's. INT_POLARITY_LOW, the next entry, defaults
            ' to 0, so the two polarity entries start with opposite values in bit 1.
            .DefaultValue = &H2
            .DefaultValueIPCAT = &H2
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H0
            .FullAddress = &HC112
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_POLARITY_LOW"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' All three masks are 0x2 here. In each READ_WRITE entry of the catalogue,
            ' BitsUsedMask, ReadMask and WriteMask hold the same value, so editing one of them
            ' means editing all three.
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H2
            .FullAddress = &HC113
            ' INT_POLARITY_LOW is the only writable polarity entry. INT_POLARITY_HIGH above it is
            ' READ_ONLY with WriteMask 0.
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' A write-only entry keeps BitsUsedMask and ReadMask at 0 and only WriteMask set, here
            ' bit 1 (0x2). A read-back compare under ReadMask therefore has no bits to check.
            ' TRIM_CAL_CLR follows the same rule with bit 7 (0x80).
            .Name = "INT_LATCHED_CLR"
            .Attributes = ""
            ' With BitsUsedMask 0, the rule that a default never sets a bit outside BitsUsedMask
            ' leaves 0 as the only allowed default.
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H0
            .ReadMask = &H0
            .WriteMask = &H2
            ' INT_LATCHED_CLR, at offset 0x14 and index 15, is one of two WRITE_ONLY entries per
            ' block. The other is TRIM_CAL_CLR at offset 0xEF, index 61.
            .FullAddress = &HC114
            .ReadWriteAttribute = Interfaces.AccessType.WRITE_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_EN_SET"
            ' INT_EN_SET and INT_EN_CLR share bit 1 (0x2) and both are READ_WRITE. Only the
            ' attribute strings tie them together, and INT_EN_CLR names this entry.
            .Attributes = "PMIC_SET_MASK"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H2
            ' Index 16. INT_EN_CLR, which names this entry in its attribute, is at the next
            ' address, 0xC116, index 17.
            .FullAddress = &HC115
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            ' The text after "PMIC_CLR_MASK=" is the Name of another entry in the same block, here
            ' INT_EN_SET at 0xC115. Renaming INT_EN_SET means editing this string too, in all
            ' three blocks.
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H2
            ' The named partner sits one address lower: 0xC116 - 1 = 0xC115. That is the opposite
            ' direction from the PMIC_LATCHED_WRITE pairs, where the entry carrying the attribute
            ' is the lower address.
            .FullAddress = &HC116
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_MID_SEL"
            .Attributes = ""
            ' Mask 0x3 gives two bits and values 0 to 3, and the default 0 leaves both clear. It
            ' is the only INTERRUPT entry that uses bits 0 and 1 together.
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' There are no entries at offsets 0x17 to 0x19.
            .FullAddress = &HC11A
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_PRIORITY"
            ' This attribute string has a different form from the others: two space-separated
            ' pairs with no PMIC_ prefix. It is identical in all three blocks.
            .Attributes = "SR=0 A=1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Bit 0 only, values 0 and 1, and writable. INT_SELF_CLEARING uses the same bit but is
            ' READ_ONLY with default 1.
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            ' 0x1B directly follows INT_MID_SEL at 0x1A. The two are the only consecutive
            ' INTERRUPT addresses after the gap at 0x17 to 0x19.
            .FullAddress = &HC11B
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_SELF_CLEARING"
            .Attributes = ""
            ' The default 1 sets the only used bit. With RegisterValue at 0, this entry starts
            ' with RegisterValue and DefaultValue differing in that bit.
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H0
            ' There is no entry at offset 0x1C, between INT_PRIORITY and INT_SELF_CLEARING.
            .FullAddress = &HC11D
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            ' INT_SELF_CLEARING is the last INTERRUPT entry, index 20. The next entry changes type
            ' to CONFIG.
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "ULS_VSET_LB"
            ' The attribute names ULS_VSET_UB, at the next address, 0xC13A. PMIC_LATCHED_WRITE
            ' appears on two entries per block, here and on VSET_LB, and each time the partner is
            ' the next address up.
            .Attributes = "PMIC_LATCHED_WRITE=ULS_VSET_UB, PMIC_GANGED"
            ' Mask 0xF8 uses bits 3 to 7. The default 0xD0 sets bits 4, 6 and 7 and leaves bit 3
            ' clear.
            .DefaultValue = &HD0
            .DefaultValueIPCAT = &HD0
            .RegisterValue = &H0
            .BitsUsedMask = &HF8
            .ReadMask = &HF8
            ' WriteMask 0xF8 excludes bits 0 to 2. For example, 0xFF And &HF8 gives &HF8, and 0x07
            ' And &HF8 gives 0, so low-bit values have no place in this entry.
            .WriteMask = &HF8
            ' The CONFIG entries start at offset 0x39. Offsets 0x1E to 0x38 have no entries.
            .FullAddress = &HC139
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.CONFIG
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "ULS_VSET_UB"
            ' The UB entry of each LATCHED_WRITE pair carries only PMIC_GANGED and names no
            ' partner. The link runs one way, from the LB entry.
            .Attributes = "PMIC_GANGED"
            ' ULS_VSET_UB uses only bits 0 to 3 (0xF), so 0x7 is within range and 0xF is the
            ' largest value it can hold.
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &HF
            ' 0xC13A = 0xC139 + 1, the address of the entry named by ULS_VSET_LB's attribute.
            .FullAddress = &HC13A
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.CONFIG
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STEPPER_CTL"
            .Attributes = "PMIC_GANGED"
            ' Mask 0x83 uses bits 0, 1 and 7. The default 0x81 sets bits 0 and 7.
            .DefaultValue = &H81
            .DefaultValueIPCAT = &H81
            .RegisterValue = &H0
            .BitsUsedMask = &H83
            .ReadMask = &H83
            ' For example, 0xFF And &H83 gives &H83. 0x7C And &H83 gives 0, because 0x7C covers
            ' only the unused bits 2 to 6.
            .WriteMask = &H83
            .FullAddress = &HC13B
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            ' STEPPER_CTL is the last of the three CONFIG entries, which take indexes 21 to 23 at
            ' offsets 0x39 to 0x3B.
            .RegisterType = Interfaces.BadgerRegisterTypes.CONFIG
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' The "PMIC_LATCHED_WRITE=" value names the entry one address above this one, VSET_UB
            ' at 0xC141. ULS_VSET_LB at 0xC139 and ULS_VSET_UB at 0xC13A follow the same pattern.
            ' The entry at the lower address always carries the attribute and names its partner.
            .Name = "VSET_LB"
            .Attributes = "PMIC_LATCHED_WRITE=VSET_UB, PMIC_GANGED"
            ' Within the used bits 3 to 7 (0xF8), the default 0xF0 sets bits 4 to 7 and leaves bit
            ' 3 clear.
            .DefaultValue = &HF0
            .DefaultValueIPCAT = &HF0
            .RegisterValue = &H0
            .BitsUsedMask = &HF8
            .ReadMask = &HF8
            ' Writable bits 3 to 7 give five bits and 32 values in steps of 0x08: 0x00, 0x08, up
            ' to 0xF8. The default 0xF0 is step 30 (0xF0 / 0x08 = 30).
            .WriteMask = &HF8
            ' VSET_LB is index 24. Its copies in the other two blocks are at indexes 93 and 162.
            .FullAddress = &HC140
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            ' The ARRAY entries run from offset 0x40 to 0x4C, with no entries at 0x48 or 0x4A.
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "VSET_UB"
            .Attributes = "PMIC_GANGED"
            ' 0x2 sets bit 1 of the four used bits (0xF). Values 0 to 15 fit, and 2 lies inside
            ' that range.
            .DefaultValue = &H2
            .DefaultValueIPCAT = &H2
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &HF
            ' 0xC141 = 0xC140 + 1: this is the entry named by VSET_LB's PMIC_LATCHED_WRITE
            ' attribute.
            .FullAddress = &HC141
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "VSET_VALID_LB"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' VSET_VALID_LB reads the full byte (0xFF), while VSET_LB at 0xC140 uses only 0xF8.
            ' VSET_VALID_UB and VSET_UB both use 0xF.
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            ' VSET_VALID_LB is READ_ONLY with WriteMask 0, although VSET_LB two addresses below it
            ' is writable. Both VALID entries default to 0.
            .WriteMask = &H0
            .FullAddress = &HC142
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "VSET_VALID_UB"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Four readable bits, values 0 to 15, with no writable bit.
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &H0
            .FullAddress = &HC143
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' MODE_CTL2 comes before MODE_CTL1 because list order follows address (0x44 before
            ' 0x45), not the number in the name.
            .Name = "MODE_CTL2"
            .Attributes = "PMIC_GANGED"
            ' 0x7 fills all three used bits, so the default is the top of the 0 to 7 range.
            ' MODE_CTL1 has the same default and masks.
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H7
            .FullAddress = &HC144
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "MODE_CTL1"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H7
            ' Index 29, one after MODE_CTL2 at index 28.
            .FullAddress = &HC145
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "EN_CTL"
            ' EN_CTL is the only READ_WRITE entry with PMIC_REALPIN. The other three REALPIN
            ' entries, REVISION3, REVISION4 and STATUS4, are READ_ONLY.
            .Attributes = "PMIC_REALPIN, PMIC_GANGED"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' EN_CTL uses only bit 7 (0x80) and defaults to 0.
            .BitsUsedMask = &H80
            .ReadMask = &H80
            .WriteMask = &H80
            ' A value without bit 7 does not reach this entry's single used bit. For example, 0x7F
            ' And &H80 gives 0, and 0xFF And &H80 gives &H80.
            .FullAddress = &HC146
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "FOLLOW_HWEN"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' All eight bits are used and writable, so any value from 0 to 255 passes WriteMask
            ' 0xFF whole.
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC147
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "PBS_VOTE_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Mask 0xC0 uses bits 6 and 7.
            .BitsUsedMask = &HC0
            .ReadMask = &HC0
            ' The only writable values are 0x00, 0x40, 0x80 and 0xC0. For example, 0xFF And &HC0
            ' gives &HC0.
            .WriteMask = &HC0
            .FullAddress = &HC149
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            ' RETENTION_CTL1 and RETENTION_CTL2 are the only ARRAY entries with No_Doc True. The
            ' nine ARRAY entries before them have it False.
            .No_Doc = True
            .Name = "RETENTION_CTL1"
            ' The PMIC_SCOPE text names a field of STATUS3 by writing the register Name, then
            ' "__", then the field. The same text appears on RETENTION_CTL1 and 2 and TRIM_CTRL4,
            ' so renaming STATUS3 means editing every scope string that starts with "STATUS3__".
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            ' The default 0x90 sets bits 4 and 7.
            .DefaultValue = &H90
            .DefaultValueIPCAT = &H90
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC14B
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "RETENTION_CTL2"
            ' Same scope text as RETENTION_CTL1, with only bits 0 and 1 (0x3) used. The default
            ' 0x1 sets bit 0.
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' 0xC14C is the last ARRAY address. Offsets 0x4D to 0x50 have no entries, so ESL_CTL
            ' at 0xC151 comes next.
            .FullAddress = &HC14C
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "ESL_CTL"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Two bits, values 0 to 3, default 0, and both bits writable.
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' The FUNCTIONAL entries run from offset 0x51 to 0xDB. ESL_CTL is one of the few among
            ' them with No_Doc False.
            .FullAddress = &HC151
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "BYPASS_CTL1"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Bit 0 only, so the entry holds 0 or 1.
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            ' There is no entry at 0x52 between ESL_CTL and BYPASS_CTL1, and none from 0x54 to
            ' 0x5F before AHC_CTL1 at 0xC160.
            .FullAddress = &HC153
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "AHC_CTL1"
            ' The scope names STATUS3__AHC_PRESENT_PS, a different STATUS3 field from the
            ' RETENTION entries. TRIM_CTRL5 at 0xC1F5 uses the same scope.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_GANGED"
            ' 0x5 is binary 101: bits 0 and 2 set within the full byte.
            .DefaultValue = &H5
            .DefaultValueIPCAT = &H5
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' Offset 0x61 has no entry, so LLC_CTL1 follows at 0xC162.
            .FullAddress = &HC160
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "LLC_CTL1"
            ' The scope names STATUS3__LLC_PRESENT_PS. TRIM_CTRL6 at 0xC1F6 uses the same scope.
            ' LLC_CTL2 at 0xC163 has no scope attribute.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1)"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' Index 38. LLC_CTL2 follows directly at 0xC163.
            .FullAddress = &HC162
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "LLC_CTL2"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Mask 0x8F uses bits 0 to 3 and bit 7.
            .BitsUsedMask = &H8F
            .ReadMask = &H8F
            ' For example, 0xFF And &H8F gives &H8F, and 0x70 And &H8F gives 0, because bits 4 to
            ' 6 are unused.
            .WriteMask = &H8F
            .FullAddress = &HC163
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "FT_CTL1"
            .Attributes = ""
            ' The default 0x1D sets bits 0, 2, 3 and 4.
            .DefaultValue = &H1D
            .DefaultValueIPCAT = &H1D
            .RegisterValue = &H0
            ' Full byte and writable. The default 0x1D is 29 in decimal.
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC164
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "MISC1"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Full byte with default 0. MISC1, at index 41, is the first entry after the gap from
            ' 0x65 to 0x85.
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' The catalogue jumps from 0xC164 to 0xC186. Offsets 0x65 to 0x85 have no entries.
            .FullAddress = &HC186
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "OCP_CTL1"
            .Attributes = ""
            ' Mask 0xFB uses every bit except bit 2. The default 0xD2 sets bits 1, 4, 6 and 7 and
            ' keeps bit 2 clear.
            .DefaultValue = &HD2
            .DefaultValueIPCAT = &HD2
            .RegisterValue = &H0
            .BitsUsedMask = &HFB
            .ReadMask = &HFB
            ' Bit 2 is the only bit this entry cannot take. For example, 0x04 And &HFB gives 0,
            ' and 0xFF And &HFB gives &HFB.
            .WriteMask = &HFB
            ' Offset 0x87 has no entry. OCP_CTL1 at 0xC188 and OCP_CTL2 at 0xC189 are adjacent.
            .FullAddress = &HC188
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            ' OCP_CTL2 has No_Doc True, while OCP_CTL1 just before it has False.
            .No_Doc = True
            .Name = "OCP_CTL2"
            .Attributes = ""
            ' Mask 0xCC uses bits 2, 3, 6 and 7. The default 0xC4 sets bits 2, 6 and 7.
            .DefaultValue = &HC4
            .DefaultValueIPCAT = &HC4
            .RegisterValue = &H0
            .BitsUsedMask = &HCC
            .ReadMask = &HCC
            ' For example, 0xFF And &HCC gives &HCC, and 0x33 And &HCC gives 0.
            .WriteMask = &HCC
            .FullAddress = &HC189
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "BROADCAST_CFG"
            ' Among the 18 FUNCTIONAL entries, only three carry PMIC_GANGED: AHC_CTL1, this one
            ' and PD_CTL.
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            ' Mask 0xD9 uses bits 0, 3, 4, 6 and 7. The default 0x1 sets bit 0.
            .BitsUsedMask = &HD9
            .ReadMask = &HD9
            .WriteMask = &HD9
            ' Offset 0x8A has no entry. BROADCAST_CFG is at 0x8B, index 44.
            .FullAddress = &HC18B
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            ' Despite the STATUS prefix, this entry is READ_WRITE and FUNCTIONAL, unlike STATUS1
            ' to STATUS4, which are READ_ONLY NORMAL entries.
            .Name = "STATUS_DEB_CTL"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Mask 0xF3 uses bits 0, 1 and 4 to 7.
            .BitsUsedMask = &HF3
            .ReadMask = &HF3
            .WriteMask = &HF3
            ' Offsets 0x8C to 0x8F and 0x91 to 0x9F have no entries, so STATUS_DEB_CTL stands
            ' alone between BROADCAST_CFG and PD_CTL.
            .FullAddress = &HC190
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            ' PD_CTL is the last entry in each block with No_Doc False. Every entry after it,
            ' through TRIM_CTRL6, has No_Doc True.
            .No_Doc = False
            .Name = "PD_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H80
            .DefaultValueIPCAT = &H80
            .RegisterValue = &H0
            ' Mask 0xC8 uses bits 3, 6 and 7. The default 0x80 sets bit 7 only.
            .BitsUsedMask = &HC8
            .ReadMask = &HC8
            .WriteMask = &HC8
            ' Offsets 0xA1 to 0xD0 have no entries, so LOCKBIT_D1 at 0xC1D1 comes next.
            .FullAddress = &HC1A0
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            ' LOCKBIT_D1 is named by "PMIC_LOCKEDBYBIT=LOCKBIT_D1" on 11 entries per block:
            ' PERPH_RESET_CTL1, 3 and 4, INT_TEST1, TEST1, TEST2, TEST6, TRIM_CTRL1 and TRIM_CTRL4
            ' to 6. Renaming it means changing all 33 of those strings.
            .Name = "LOCKBIT_D1"
            ' This attribute string pairs two tokens. PMIC_LOCKBIT is the token the
            ' ILLEGAL_WRITE_STATUS attribute at 0xC1D4 extends.
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Two bits, values 0 to 3, default 0.
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' 0xC1D1 is index 47. Every entry that names LOCKBIT_D1 lies above it, from
            ' PERPH_RESET_CTL1 at 0xC1D8 to TRIM_CTRL6 at 0xC1F6.
            .FullAddress = &HC1D1
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "ILLEGAL_WRITE_STATUS"
            ' ILLEGAL_WRITE_STATUS is READ_WRITE, not READ_ONLY, with bit 0 both readable and
            ' writable.
            .Attributes = "PMIC_LOCKBIT_STATUS"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Bit 0 only, values 0 and 1, default 0.
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            ' Offsets 0xD2 and 0xD3 have no entries, so this entry sits three addresses above
            ' LOCKBIT_D1.
            .FullAddress = &HC1D4
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            ' This Name begins with "PMIC_" like the attribute tokens. A search on that prefix in
            ' Name and in Attributes gives different results.
            .Name = "PMIC_COST_SAVING"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            ' READ_ONLY, bit 0, default 0. It is the only READ_ONLY entry among the 18 FUNCTIONAL
            ' entries in each block.
            .WriteMask = &H0
            ' 0xC1D5 directly follows ILLEGAL_WRITE_STATUS at 0xC1D4. Offsets 0xD6 and 0xD7 have
            ' no entries.
            .FullAddress = &HC1D5
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL1"
            ' Bit 0 only, locked by LOCKBIT_D1 at 0xC1D1 through the attribute.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            ' Index 50. No entry is named PERPH_RESET_CTL2, and offset 0xD9 is empty, so
            ' PERPH_RESET_CTL3 follows at 0xC1DA.
            .FullAddress = &HC1D8
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL3"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            ' Mask 0x5 uses bits 0 and 2. The default 0x1 sets bit 0.
            .BitsUsedMask = &H5
            .ReadMask = &H5
            ' Bit 1 is skipped between the two used bits. For example, 0x07 And &H5 gives &H5, and
            ' 0x02 And &H5 gives 0.
            .WriteMask = &H5
            .FullAddress = &HC1DA
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL4"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Bit 0 only, default 0, the same masks and default as PERPH_RESET_CTL1.
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            ' 0xC1DB is the last FUNCTIONAL address. Offsets 0xDC to 0xDF have no entries before
            ' INT_TEST1 at 0xC1E0.
            .FullAddress = &HC1DB
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            ' The INT_TEST entries run from offset 0xE0 to 0xEF. INT_TEST1 and INT_TEST_VAL share
            ' the INT_ prefix with the INTERRUPT entries but have RegisterType INT_TEST, so
            ' filtering on Name prefix and on RegisterType gives different sets.
            .Name = "INT_TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Bits 6 and 7 only, so the writable values are 0x00, 0x40, 0x80 and 0xC0. TEST6 and
            ' PBS_VOTE_CTL use the same mask.
            .BitsUsedMask = &HC0
            .ReadMask = &HC0
            .WriteMask = &HC0
            .FullAddress = &HC1E0
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "INT_TEST_VAL"
            ' INT_TEST_VAL has no lock attribute, unlike INT_TEST1 just before it.
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Two bits, values 0 to 3.
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' Index 54, one after INT_TEST1.
            .FullAddress = &HC1E1
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Full byte, default 0. TEST1 and TEST2 have identical fields except Name and
            ' FullAddress.
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC1E2
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TEST2"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC1E3 = 0xC1E2 + 1, list index 56.
            .FullAddress = &HC1E3
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            ' There is no entry at offset 0xE4, between TEST2 and TEST4. TEST4 and TEST5 carry no
            ' lock attribute, unlike TEST1, TEST2 and TEST6.
            .Name = "TEST4"
            .Attributes = ""
            ' The default 0x58 sets bits 3, 4 and 6.
            .DefaultValue = &H58
            .DefaultValueIPCAT = &H58
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' TEST4 and TEST5 are the only INT_TEST entries with a non-zero default apart from
            ' TRIM_CAL_SEL. The other six INT_TEST entries default to 0.
            .FullAddress = &HC1E5
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TEST5"
            .Attributes = ""
            ' 0x4 sets bit 2 of the full byte.
            .DefaultValue = &H4
            .DefaultValueIPCAT = &H4
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC1E6 directly follows TEST4 at 0xC1E5. Index 58.
            .FullAddress = &HC1E6
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TEST6"
            ' TEST6 is the last INT_TEST entry locked by LOCKBIT_D1. TRIM_CAL_SEL and TRIM_CAL_CLR
            ' after it carry no attribute at all.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HC0
            .ReadMask = &HC0
            .WriteMask = &HC0
            ' There are no entries at offsets 0xE7 and 0xE8.
            .FullAddress = &HC1E9
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CAL_SEL"
            .Attributes = ""
            .DefaultValue = &H40
            .DefaultValueIPCAT = &H40
            .RegisterValue = &H0
            ' Mask 0x7F uses bits 0 to 6. The default 0x40 sets bit 6.
            .BitsUsedMask = &H7F
            .ReadMask = &H7F
            ' Seven bits give values 0 to 127, and 0x40 is 64. For example, 0xFF And &H7F gives
            ' &H7F, so bit 7 never reaches this entry.
            .WriteMask = &H7F
            ' Offsets 0xEA to 0xED have no entries between TEST6 at 0xE9 and TRIM_CAL_SEL at 0xEE.
            .FullAddress = &HC1EE
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CAL_CLR"
            .Attributes = ""
            ' With BitsUsedMask 0, the default has to be 0 to keep every default inside
            ' BitsUsedMask, the same as for INT_LATCHED_CLR.
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H0
            .ReadMask = &H0
            ' Write-only, bit 7 only. It is the same bit TRIM_CAL_STATUS reads at 0xC10C.
            .WriteMask = &H80
            ' 0xC1EF is index 61, the last INT_TEST entry. TRIM_CODE starts at the next address,
            ' 0xC1F0.
            .FullAddress = &HC1EF
            .ReadWriteAttribute = Interfaces.AccessType.WRITE_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            ' The TRIM_CODE entries run from 0xF0 to 0xF6. TRIM_NUM is the only read-only one
            ' among them, with default 0x6 in a four-bit mask.
            .Name = "TRIM_NUM"
            .Attributes = ""
            ' 0x6 is binary 0110: bits 1 and 2 set within the four-bit mask.
            .DefaultValue = &H6
            .DefaultValueIPCAT = &H6
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &H0
            ' Index 62. Offsets 0xF0 to 0xF6 run without gaps, so the seven TRIM_CODE entries take
            ' indexes 62 to 68.
            .FullAddress = &HC1F0
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' Mask 0x1F uses bits 0 to 4. The default 0x10 sets bit 4. TRIM_CTRL4 has the same
            ' mask and default.
            .DefaultValue = &H10
            .DefaultValueIPCAT = &H10
            .RegisterValue = &H0
            .BitsUsedMask = &H1F
            ' Five used bits give values 0 to 31, and 0x10 is 16. For example, 0x20 And &H1F gives
            ' 0, because bit 5 is outside the mask.
            .ReadMask = &H1F
            .WriteMask = &H1F
            .FullAddress = &HC1F1
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL2"
            ' TRIM_CTRL2 and TRIM_CTRL3 carry no lock attribute, unlike TRIM_CTRL1 and TRIM_CTRL4
            ' to 6.
            .Attributes = ""
            ' 0x3 sets bits 0 and 1 of the four-bit mask: value 3 in the range 0 to 15. TRIM_CTRL3
            ' has the same default.
            .DefaultValue = &H3
            .DefaultValueIPCAT = &H3
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &HF
            .FullAddress = &HC1F2
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL3"
            .Attributes = ""
            .DefaultValue = &H3
            .DefaultValueIPCAT = &H3
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &HF
            ' TRIM_CTRL2 and TRIM_CTRL3 differ only in Name and FullAddress.
            .FullAddress = &HC1F3
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL4"
            ' This attribute string combines PMIC_ARRAY, the RETENTION scope and the LOCKBIT_D1
            ' lock. Its STATUS3 and LOCKBIT_D1 references both follow renames in this block.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H10
            .DefaultValueIPCAT = &H10
            .RegisterValue = &H0
            .BitsUsedMask = &H1F
            .ReadMask = &H1F
            .WriteMask = &H1F
            ' TRIM_CTRL4 to TRIM_CTRL6 are the only entries whose Attributes combine a PMIC_SCOPE
            ' test with a PMIC_LOCKEDBYBIT link. Renaming either STATUS3 or LOCKBIT_D1 touches
            ' these three strings in each block.
            .FullAddress = &HC1F4
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL5"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' The default 0x33 sets bits 0, 1, 4 and 5.
            .DefaultValue = &H33
            .DefaultValueIPCAT = &H33
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' Index 67. Its scope text matches AHC_CTL1 at 0xC160.
            .FullAddress = &HC1F5
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO01
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL6"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' Mask 0x3 uses bits 0 and 1. The default 0x1 sets bit 0.
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' 0xC1F6 is the highest LDO01 address, and index 68 is the last LDO01 entry. The next
            ' Add starts LDO02.
            .FullAddress = &HC1F6
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        ' After this Add the list holds 69 entries, all of them LDO01.
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        ' LDO02 block: IPCAT_Id 52, base 0xC200. It holds the same 69 entries as LDO01, each at
        ' its LDO01 address plus 0x100.
        With objRegister
            ' This value must stay 52 for every entry whose ParentPeripheralName is "LDO02".
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "REVISION1"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            ' 0xC200 = 0xC100 + 0x100. This entry is index 69, exactly 69 after its LDO01 twin at
            ' index 0.
            .FullAddress = &HC200
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        ' The first Add of the LDO02 block. After it the Count is 70.
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "REVISION2"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = &H4
            .DefaultValueIPCAT = &H4
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            ' 0xC201, index 70. Default 0x4, as at 0xC101.
            .FullAddress = &HC201
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "REVISION3"
            ' The PMIC_REALPIN text is copied word for word in each block, so REVISION3 carries it
            ' at 0xC102, 0xC202 and 0xC302.
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            .FullAddress = &HC202
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "REVISION4"
            .Attributes = "PMIC_REALPIN"
            ' Default 0x1 in the three-bit mask, as at 0xC103.
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            .FullAddress = &HC203
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "PERPH_TYPE"
            .Attributes = ""
            ' PERPH_TYPE is index 73 here (4 + 69). Its default 0x04 is the same in all three
            ' blocks, so this value alone does not tell the blocks apart.
            .DefaultValue = &H4
            .DefaultValueIPCAT = &H4
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &H0
            .FullAddress = &HC204
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "PERPH_SUBTYPE"
            .Attributes = ""
            .DefaultValue = &HAD
            .DefaultValueIPCAT = &HAD
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &H0
            ' 0xC205 ends the six consecutive addresses 0xC200 to 0xC205.
            .FullAddress = &HC205
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "STATUS1"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HE7
            .ReadMask = &HE7
            .WriteMask = &H0
            ' 0xC208 follows the gap at 0xC206 and 0xC207, matching LDO01's gap at offsets 0x06
            ' and 0x07.
            .FullAddress = &HC208
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "STATUS2"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3F
            .ReadMask = &H3F
            .WriteMask = &H0
            ' 0xC209, index 76 (7 + 69).
            .FullAddress = &HC209
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "STATUS3"
            .Attributes = ""
            ' The default 0x7 matches LDO01's STATUS3. The three STATUS3 entries are at indexes 8,
            ' 77 and 146.
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &H0
            ' This is LDO02's STATUS3, at 0xC20A. The scope strings in this block are word for
            ' word the same as in LDO01, so only ParentPeripheralName tells the two apart.
            .FullAddress = &HC20A
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "STATUS4"
            ' PMIC_REALPIN, as on LDO01's STATUS4 at 0xC10B.
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H9A
            .ReadMask = &H9A
            .WriteMask = &H0
            .FullAddress = &HC20B
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CAL_STATUS"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H80
            .ReadMask = &H80
            .WriteMask = &H0
            ' 0xC20C. Bit 7 here matches the bit that LDO02's TRIM_CAL_CLR writes at 0xC2EF.
            .FullAddress = &HC20C
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        ' The LDO02 INTERRUPT entries start here, at 0xC210, and run to 0xC21D with the same gaps
        ' as LDO01.
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_RT_STS"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H0
            ' Index 80 (11 + 69), the first of LDO02's ten INTERRUPT entries.
            .FullAddress = &HC210
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_SET_TYPE"
            .Attributes = ""
            ' The default 0x2 sets bit 1, as in the other two blocks.
            .DefaultValue = &H2
            .DefaultValueIPCAT = &H2
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H0
            .FullAddress = &HC211
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_POLARITY_HIGH"
            .Attributes = ""
            .DefaultValue = &H2
            .DefaultValueIPCAT = &H2
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H0
            ' 0xC212, READ_ONLY with default 0x2. The writable INT_POLARITY_LOW is at the next
            ' address, 0xC213.
            .FullAddress = &HC212
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_POLARITY_LOW"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H2
            .FullAddress = &HC213
            ' READ_WRITE with all three masks 0x2, as at 0xC113 and 0xC313.
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_LATCHED_CLR"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H0
            .ReadMask = &H0
            .WriteMask = &H2
            .FullAddress = &HC214
            ' WRITE_ONLY. This and TRIM_CAL_CLR at 0xC2EF are the two write-only entries in LDO02.
            .ReadWriteAttribute = Interfaces.AccessType.WRITE_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_EN_SET"
            .Attributes = "PMIC_SET_MASK"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H2
            ' 0xC215, index 85 (16 + 69).
            .FullAddress = &HC215
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            ' The string names INT_EN_SET exactly as in LDO01. The partner of this entry is the
            ' LDO02 INT_EN_SET at 0xC215, found only by also matching ParentPeripheralName.
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H2
            ' 0xC216 - 1 = 0xC215, the address of the entry this attribute names.
            .FullAddress = &HC216
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_MID_SEL"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' 0xC21A follows the gap at 0xC217 to 0xC219.
            .FullAddress = &HC21A
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_PRIORITY"
            ' The same "SR=0 A=1" text as in LDO01 and LDO03, with no block name inside it.
            .Attributes = "SR=0 A=1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            .FullAddress = &HC21B
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_SELF_CLEARING"
            .Attributes = ""
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H0
            ' 0xC21D follows the gap at 0xC21C. It is the last LDO02 INTERRUPT entry, index 89.
            .FullAddress = &HC21D
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "ULS_VSET_LB"
            .Attributes = "PMIC_LATCHED_WRITE=ULS_VSET_UB, PMIC_GANGED"
            ' Default 0xD0 within mask 0xF8, as on LDO01's ULS_VSET_LB. Bit 3 stays clear.
            .DefaultValue = &HD0
            .DefaultValueIPCAT = &HD0
            .RegisterValue = &H0
            .BitsUsedMask = &HF8
            .ReadMask = &HF8
            .WriteMask = &HF8
            ' The partner named in this entry's attribute is ULS_VSET_UB at 0xC23A, one address
            ' above.
            .FullAddress = &HC239
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.CONFIG
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "ULS_VSET_UB"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &HF
            ' 0xC23A = 0xC239 + 1, index 91.
            .FullAddress = &HC23A
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.CONFIG
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "STEPPER_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H81
            .DefaultValueIPCAT = &H81
            .RegisterValue = &H0
            .BitsUsedMask = &H83
            .ReadMask = &H83
            .WriteMask = &H83
            ' The last LDO02 CONFIG entry, index 92. VSET_LB follows at 0xC240.
            .FullAddress = &HC23B
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.CONFIG
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "VSET_LB"
            ' The partner named in this entry's attribute is VSET_UB at 0xC241, one address above.
            .Attributes = "PMIC_LATCHED_WRITE=VSET_UB, PMIC_GANGED"
            .DefaultValue = &HF0
            .DefaultValueIPCAT = &HF0
            .RegisterValue = &H0
            .BitsUsedMask = &HF8
            .ReadMask = &HF8
            .WriteMask = &HF8
            ' Index 93 (24 + 69), the first LDO02 ARRAY entry.
            .FullAddress = &HC240
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "VSET_UB"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H2
            .DefaultValueIPCAT = &H2
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &HF
            ' 0xC241, the entry named by the attribute of VSET_LB just above.
            .FullAddress = &HC241
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "VSET_VALID_LB"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            ' READ_ONLY with WriteMask 0, like its LDO01 twin at 0xC142.
            .WriteMask = &H0
            .FullAddress = &HC242
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "VSET_VALID_UB"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &H0
            ' 0xC243, index 96.
            .FullAddress = &HC243
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "MODE_CTL2"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H7
            ' 0xC244 comes before MODE_CTL1 at 0xC245, the same address order as in LDO01.
            .FullAddress = &HC244
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "MODE_CTL1"
            .Attributes = "PMIC_GANGED"
            ' The default 0x7 fills mask 0x7, as for MODE_CTL2.
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H7
            .FullAddress = &HC245
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "EN_CTL"
            ' PMIC_REALPIN and PMIC_GANGED, the same two tokens as at 0xC146.
            .Attributes = "PMIC_REALPIN, PMIC_GANGED"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H80
            .ReadMask = &H80
            .WriteMask = &H80
            .FullAddress = &HC246
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "FOLLOW_HWEN"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC247. There is no LDO02 entry at 0xC248.
            .FullAddress = &HC247
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "PBS_VOTE_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HC0
            .ReadMask = &HC0
            .WriteMask = &HC0
            ' 0xC249. There is no LDO02 entry at 0xC24A.
            .FullAddress = &HC249
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "RETENTION_CTL1"
            ' This scope refers to STATUS3 by Name only, the same text as in LDO01 and LDO03.
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            .DefaultValue = &H90
            .DefaultValueIPCAT = &H90
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' Index 102 (33 + 69).
            .FullAddress = &HC24B
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "RETENTION_CTL2"
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' 0xC24C is the last LDO02 ARRAY entry. ESL_CTL follows at 0xC251.
            .FullAddress = &HC24C
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            ' No_Doc False, as at 0xC151 and 0xC351.
            .No_Doc = False
            .Name = "ESL_CTL"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            .FullAddress = &HC251
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "BYPASS_CTL1"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            ' 0xC253, index 105. There is no LDO02 entry at 0xC252.
            .FullAddress = &HC253
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "AHC_CTL1"
            ' The scope names STATUS3__AHC_PRESENT_PS. Within LDO02 the STATUS3 entry is the one
            ' at 0xC20A, picked out by Name together with ParentPeripheralName.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_GANGED"
            .DefaultValue = &H5
            .DefaultValueIPCAT = &H5
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC260
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "LLC_CTL1"
            ' The LLC scope appears here and on TRIM_CTRL6 at 0xC2F6.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1)"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC262
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "LLC_CTL2"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H8F
            .ReadMask = &H8F
            .WriteMask = &H8F
            ' 0xC263, directly after LLC_CTL1.
            .FullAddress = &HC263
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "FT_CTL1"
            .Attributes = ""
            ' Default 0x1D in a full byte, as in LDO01.
            .DefaultValue = &H1D
            .DefaultValueIPCAT = &H1D
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC264
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "MISC1"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC286, index 110, after the gap from 0xC265 to 0xC285.
            .FullAddress = &HC286
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "OCP_CTL1"
            .Attributes = ""
            ' 0xD2 keeps bit 2 clear, as mask 0xFB requires.
            .DefaultValue = &HD2
            .DefaultValueIPCAT = &HD2
            .RegisterValue = &H0
            .BitsUsedMask = &HFB
            .ReadMask = &HFB
            .WriteMask = &HFB
            .FullAddress = &HC288
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "OCP_CTL2"
            .Attributes = ""
            .DefaultValue = &HC4
            .DefaultValueIPCAT = &HC4
            .RegisterValue = &H0
            .BitsUsedMask = &HCC
            .ReadMask = &HCC
            .WriteMask = &HCC
            ' 0xC289, index 112.
            .FullAddress = &HC289
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "BROADCAST_CFG"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &HD9
            .ReadMask = &HD9
            .WriteMask = &HD9
            ' 0xC28B. There is no LDO02 entry at 0xC28A.
            .FullAddress = &HC28B
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "STATUS_DEB_CTL"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HF3
            .ReadMask = &HF3
            .WriteMask = &HF3
            ' 0xC290 stands alone between BROADCAST_CFG at 0xC28B and PD_CTL at 0xC2A0.
            .FullAddress = &HC290
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            ' The last LDO02 entry with No_Doc False.
            .No_Doc = False
            .Name = "PD_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H80
            .DefaultValueIPCAT = &H80
            .RegisterValue = &H0
            .BitsUsedMask = &HC8
            .ReadMask = &HC8
            .WriteMask = &HC8
            .FullAddress = &HC2A0
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        ' LDO02's LOCKBIT_D1 is at 0xC2D1. The 11 LDO02 entries that name it use the same
        ' attribute text as LDO01.
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "LOCKBIT_D1"
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' Index 116 (47 + 69).
            .FullAddress = &HC2D1
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "ILLEGAL_WRITE_STATUS"
            ' PMIC_LOCKBIT_STATUS, as at 0xC1D4 and 0xC3D4.
            .Attributes = "PMIC_LOCKBIT_STATUS"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            .FullAddress = &HC2D4
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "PMIC_COST_SAVING"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H0
            .FullAddress = &HC2D5
            ' READ_ONLY. It is the only READ_ONLY FUNCTIONAL entry in LDO02.
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL1"
            ' Within LDO02 the LOCKBIT_D1 entry is at 0xC2D1, seven addresses below this entry's
            ' 0xC2D8.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            .FullAddress = &HC2D8
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL3"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H5
            .ReadMask = &H5
            .WriteMask = &H5
            ' 0xC2DA follows the gap at 0xC2D9.
            .FullAddress = &HC2DA
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL4"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            ' 0xC2DB is the last LDO02 FUNCTIONAL entry, index 121.
            .FullAddress = &HC2DB
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "INT_TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HC0
            .ReadMask = &HC0
            .WriteMask = &HC0
            .FullAddress = &HC2E0
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            ' INT_TEST type despite the INT_ prefix, as in LDO01.
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "INT_TEST_VAL"
            ' No lock attribute, as at 0xC1E1.
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            .FullAddress = &HC2E1
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC2E2, index 124.
            .FullAddress = &HC2E2
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TEST2"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC2E3. There is no LDO02 entry at 0xC2E4.
            .FullAddress = &HC2E3
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TEST4"
            .Attributes = ""
            ' Default 0x58, as at 0xC1E5. TEST4 and TEST5 carry no lock attribute.
            .DefaultValue = &H58
            .DefaultValueIPCAT = &H58
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC2E5
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TEST5"
            .Attributes = ""
            .DefaultValue = &H4
            .DefaultValueIPCAT = &H4
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC2E6, index 127.
            .FullAddress = &HC2E6
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TEST6"
            ' Locked by LOCKBIT_D1. 0xC2E9 is 0x18 above 0xC2D1.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HC0
            .ReadMask = &HC0
            .WriteMask = &HC0
            .FullAddress = &HC2E9
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CAL_SEL"
            .Attributes = ""
            .DefaultValue = &H40
            .DefaultValueIPCAT = &H40
            .RegisterValue = &H0
            .BitsUsedMask = &H7F
            .ReadMask = &H7F
            .WriteMask = &H7F
            ' 0xC2EE follows the gap from 0xC2EA to 0xC2ED.
            .FullAddress = &HC2EE
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CAL_CLR"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H0
            .ReadMask = &H0
            .WriteMask = &H80
            ' Write-only, bit 7, like the LDO01 TRIM_CAL_CLR at 0xC1EF.
            .FullAddress = &HC2EF
            .ReadWriteAttribute = Interfaces.AccessType.WRITE_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        ' The LDO02 TRIM_CODE entries run from 0xC2F0 to 0xC2F6.
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_NUM"
            .Attributes = ""
            .DefaultValue = &H6
            .DefaultValueIPCAT = &H6
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &H0
            ' Index 131 (62 + 69).
            .FullAddress = &HC2F0
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CTRL1"
            ' Locked by LOCKBIT_D1 at 0xC2D1. 0xC2F1 - 0xC2D1 = 0x20.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H10
            .DefaultValueIPCAT = &H10
            .RegisterValue = &H0
            .BitsUsedMask = &H1F
            .ReadMask = &H1F
            .WriteMask = &H1F
            .FullAddress = &HC2F1
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CTRL2"
            .Attributes = ""
            .DefaultValue = &H3
            .DefaultValueIPCAT = &H3
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &HF
            ' 0xC2F2. No lock attribute, as in LDO01.
            .FullAddress = &HC2F2
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CTRL3"
            .Attributes = ""
            .DefaultValue = &H3
            .DefaultValueIPCAT = &H3
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &HF
            ' 0xC2F3, index 134.
            .FullAddress = &HC2F3
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CTRL4"
            ' The scope and lock text are identical to LDO01's TRIM_CTRL4. Within LDO02, both
            ' names point to entries that also carry "LDO02".
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H10
            .DefaultValueIPCAT = &H10
            .RegisterValue = &H0
            .BitsUsedMask = &H1F
            .ReadMask = &H1F
            .WriteMask = &H1F
            .FullAddress = &HC2F4
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CTRL5"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H33
            .DefaultValueIPCAT = &H33
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC2F5, index 136.
            .FullAddress = &HC2F5
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO02
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CTRL6"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' 0xC2F6 is the highest LDO02 address, index 137.
            .FullAddress = &HC2F6
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        ' After this Add the list holds 138 entries: LDO01 and LDO02.
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        ' LDO03 block: IPCAT_Id 53, base 0xC300. Each entry is at its LDO01 address plus 0x200,
        ' with every other field copied from LDO01.
        With objRegister
            ' This value must stay 53 for every entry whose ParentPeripheralName is "LDO03".
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "REVISION1"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            ' 0xC300 = 0xC100 + 0x200. Index 138.
            .FullAddress = &HC300
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        ' The first LDO03 Add. The Count becomes 139.
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "REVISION2"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = &H4
            .DefaultValueIPCAT = &H4
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            ' 0xC301, index 139.
            .FullAddress = &HC301
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "REVISION3"
            ' The same PMIC_REALPIN token as in the other blocks.
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            .FullAddress = &HC302
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "REVISION4"
            .Attributes = "PMIC_REALPIN"
            ' 0x1 in the three-bit mask, as at 0xC103 and 0xC203.
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            .FullAddress = &HC303
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "PERPH_TYPE"
            .Attributes = ""
            .DefaultValue = &H4
            .DefaultValueIPCAT = &H4
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &H0
            ' 0xC304, index 142.
            .FullAddress = &HC304
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "PERPH_SUBTYPE"
            .Attributes = ""
            ' 0xAD, the same full-byte default as in the other two blocks.
            .DefaultValue = &HAD
            .DefaultValueIPCAT = &HAD
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &H0
            .FullAddress = &HC305
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "STATUS1"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HE7
            .ReadMask = &HE7
            .WriteMask = &H0
            ' 0xC308 follows the gap at 0xC306 and 0xC307.
            .FullAddress = &HC308
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "STATUS2"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3F
            .ReadMask = &H3F
            .WriteMask = &H0
            ' 0xC309, index 145.
            .FullAddress = &HC309
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "STATUS3"
            .Attributes = ""
            ' Default 0x7 in mask 0xF, the same in all three blocks.
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &H0
            ' This is LDO03's STATUS3, at 0xC30A, the register the scope strings in this block
            ' name.
            .FullAddress = &HC30A
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "STATUS4"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H9A
            .ReadMask = &H9A
            .WriteMask = &H0
            ' 0xC30B, index 147.
            .FullAddress = &HC30B
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CAL_STATUS"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H80
            .ReadMask = &H80
            .WriteMask = &H0
            ' 0xC30C is the last LDO03 NORMAL entry.
            .FullAddress = &HC30C
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.NORMAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        ' The LDO03 INTERRUPT entries start here, at 0xC310.
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_RT_STS"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H0
            ' Index 149 (11 + 138).
            .FullAddress = &HC310
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_SET_TYPE"
            .Attributes = ""
            .DefaultValue = &H2
            .DefaultValueIPCAT = &H2
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H0
            ' 0xC311, READ_ONLY with default 0x2.
            .FullAddress = &HC311
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_POLARITY_HIGH"
            .Attributes = ""
            .DefaultValue = &H2
            .DefaultValueIPCAT = &H2
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H0
            ' 0xC312, index 151.
            .FullAddress = &HC312
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_POLARITY_LOW"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H2
            .FullAddress = &HC313
            ' Bit 1 writable, default 0.
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_LATCHED_CLR"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H0
            .ReadMask = &H0
            .WriteMask = &H2
            .FullAddress = &HC314
            ' WRITE_ONLY. Its masks of 0, 0 and 0x2 match the other blocks.
            .ReadWriteAttribute = Interfaces.AccessType.WRITE_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_EN_SET"
            ' The one PMIC_SET_MASK entry in LDO03.
            .Attributes = "PMIC_SET_MASK"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H2
            .FullAddress = &HC315
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            ' This names the LDO03 INT_EN_SET at 0xC315, by the same text used in the other two
            ' blocks.
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H2
            ' 0xC316, index 155.
            .FullAddress = &HC316
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_MID_SEL"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' 0xC31A follows the gap at 0xC317 to 0xC319.
            .FullAddress = &HC31A
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_PRIORITY"
            ' The same "SR=0 A=1" pair string as in the other blocks.
            .Attributes = "SR=0 A=1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            .FullAddress = &HC31B
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_SELF_CLEARING"
            .Attributes = ""
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H0
            ' 0xC31D, index 158, the last LDO03 INTERRUPT entry.
            .FullAddress = &HC31D
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INTERRUPT
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "ULS_VSET_LB"
            ' The partner is named by text, and the string is the same in each block.
            .Attributes = "PMIC_LATCHED_WRITE=ULS_VSET_UB, PMIC_GANGED"
            .DefaultValue = &HD0
            .DefaultValueIPCAT = &HD0
            .RegisterValue = &H0
            .BitsUsedMask = &HF8
            .ReadMask = &HF8
            .WriteMask = &HF8
            ' The partner named in this entry's attribute is ULS_VSET_UB at 0xC33A.
            .FullAddress = &HC339
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.CONFIG
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "ULS_VSET_UB"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &HF
            ' 0xC33A = 0xC339 + 1.
            .FullAddress = &HC33A
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.CONFIG
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "STEPPER_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H81
            .DefaultValueIPCAT = &H81
            .RegisterValue = &H0
            .BitsUsedMask = &H83
            .ReadMask = &H83
            .WriteMask = &H83
            ' 0xC33B, index 161.
            .FullAddress = &HC33B
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.CONFIG
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "VSET_LB"
            .Attributes = "PMIC_LATCHED_WRITE=VSET_UB, PMIC_GANGED"
            .DefaultValue = &HF0
            .DefaultValueIPCAT = &HF0
            .RegisterValue = &H0
            .BitsUsedMask = &HF8
            .ReadMask = &HF8
            .WriteMask = &HF8
            ' The partner named in this entry's attribute is VSET_UB at 0xC341.
            .FullAddress = &HC340
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            ' Index 162 (24 + 138), the first LDO03 ARRAY entry.
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "VSET_UB"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H2
            .DefaultValueIPCAT = &H2
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &HF
            ' 0xC341, index 163.
            .FullAddress = &HC341
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "VSET_VALID_LB"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &H0
            ' 0xC342, a read-only full byte.
            .FullAddress = &HC342
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "VSET_VALID_UB"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &H0
            ' 0xC343, index 165.
            .FullAddress = &HC343
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "MODE_CTL2"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H7
            ' 0xC344 comes before MODE_CTL1 at 0xC345.
            .FullAddress = &HC344
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "MODE_CTL1"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H7
            ' Index 167.
            .FullAddress = &HC345
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "EN_CTL"
            .Attributes = "PMIC_REALPIN, PMIC_GANGED"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H80
            .ReadMask = &H80
            .WriteMask = &H80
            ' 0xC346. Bit 7 is the only used bit.
            .FullAddress = &HC346
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "FOLLOW_HWEN"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC347. There is no LDO03 entry at 0xC348.
            .FullAddress = &HC347
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "PBS_VOTE_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HC0
            .ReadMask = &HC0
            .WriteMask = &HC0
            ' 0xC349. There is no entry at 0xC34A.
            .FullAddress = &HC349
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "RETENTION_CTL1"
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            .DefaultValue = &H90
            .DefaultValueIPCAT = &H90
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' Index 171 (33 + 138).
            .FullAddress = &HC34B
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "RETENTION_CTL2"
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' 0xC34C is the last LDO03 ARRAY entry.
            .FullAddress = &HC34C
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.ARRAY
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "ESL_CTL"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' 0xC351, index 173, the first LDO03 FUNCTIONAL entry.
            .FullAddress = &HC351
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "BYPASS_CTL1"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            ' 0xC353. There is no LDO03 entry at 0xC352.
            .FullAddress = &HC353
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "AHC_CTL1"
            ' The AHC scope, shared with TRIM_CTRL5 at 0xC3F5.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_GANGED"
            .DefaultValue = &H5
            .DefaultValueIPCAT = &H5
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC360
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "LLC_CTL1"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1)"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC362, index 176.
            .FullAddress = &HC362
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "LLC_CTL2"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Mask 0x8F, as in the other blocks.
            .BitsUsedMask = &H8F
            .ReadMask = &H8F
            .WriteMask = &H8F
            .FullAddress = &HC363
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "FT_CTL1"
            .Attributes = ""
            .DefaultValue = &H1D
            .DefaultValueIPCAT = &H1D
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC364 is the last address before the gap to 0xC386.
            .FullAddress = &HC364
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "MISC1"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC386, index 179.
            .FullAddress = &HC386
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            ' No_Doc False, as at 0xC188 and 0xC288.
            .No_Doc = False
            .Name = "OCP_CTL1"
            .Attributes = ""
            .DefaultValue = &HD2
            .DefaultValueIPCAT = &HD2
            .RegisterValue = &H0
            .BitsUsedMask = &HFB
            .ReadMask = &HFB
            .WriteMask = &HFB
            .FullAddress = &HC388
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "OCP_CTL2"
            .Attributes = ""
            .DefaultValue = &HC4
            .DefaultValueIPCAT = &HC4
            .RegisterValue = &H0
            .BitsUsedMask = &HCC
            .ReadMask = &HCC
            .WriteMask = &HCC
            ' 0xC389, index 181.
            .FullAddress = &HC389
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "BROADCAST_CFG"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &HD9
            .ReadMask = &HD9
            .WriteMask = &HD9
            ' 0xC38B. There is no entry at 0xC38A.
            .FullAddress = &HC38B
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "STATUS_DEB_CTL"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HF3
            .ReadMask = &HF3
            .WriteMask = &HF3
            ' 0xC390, index 183.
            .FullAddress = &HC390
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            ' The last LDO03 entry with No_Doc False.
            .No_Doc = False
            .Name = "PD_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H80
            .DefaultValueIPCAT = &H80
            .RegisterValue = &H0
            .BitsUsedMask = &HC8
            .ReadMask = &HC8
            .WriteMask = &HC8
            .FullAddress = &HC3A0
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "LOCKBIT_D1"
            ' The 11 LDO03 entries that name LOCKBIT_D1 share Name text with the other blocks.
            ' Only ParentPeripheralName "LDO03" ties them to this entry at 0xC3D1.
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' LDO03's LOCKBIT_D1 is at 0xC3D1.
            .FullAddress = &HC3D1
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "ILLEGAL_WRITE_STATUS"
            .Attributes = "PMIC_LOCKBIT_STATUS"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            ' 0xC3D4, index 186.
            .FullAddress = &HC3D4
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "PMIC_COST_SAVING"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H0
            ' 0xC3D5, READ_ONLY, bit 0.
            .FullAddress = &HC3D5
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            ' 0xC3D8, seven addresses above LOCKBIT_D1 at 0xC3D1.
            .FullAddress = &HC3D8
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL3"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H5
            .ReadMask = &H5
            .WriteMask = &H5
            ' 0xC3DA, index 189.
            .FullAddress = &HC3DA
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL4"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            ' 0xC3DB is the last LDO03 FUNCTIONAL entry.
            .FullAddress = &HC3DB
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.FUNCTIONAL
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "INT_TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HC0
            .ReadMask = &HC0
            .WriteMask = &HC0
            ' 0xC3E0, index 191, the first LDO03 INT_TEST entry.
            .FullAddress = &HC3E0
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "INT_TEST_VAL"
            ' No lock attribute.
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            .FullAddress = &HC3E1
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC3E2.
            .FullAddress = &HC3E2
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TEST2"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC3E3, index 194. There is no entry at 0xC3E4.
            .FullAddress = &HC3E3
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TEST4"
            .Attributes = ""
            .DefaultValue = &H58
            .DefaultValueIPCAT = &H58
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC3E5, default 0x58.
            .FullAddress = &HC3E5
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TEST5"
            .Attributes = ""
            .DefaultValue = &H4
            .DefaultValueIPCAT = &H4
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC3E6, index 196.
            .FullAddress = &HC3E6
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TEST6"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HC0
            .ReadMask = &HC0
            .WriteMask = &HC0
            ' 0xC3E9. There are no entries at 0xC3E7 and 0xC3E8.
            .FullAddress = &HC3E9
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CAL_SEL"
            .Attributes = ""
            .DefaultValue = &H40
            .DefaultValueIPCAT = &H40
            .RegisterValue = &H0
            .BitsUsedMask = &H7F
            .ReadMask = &H7F
            .WriteMask = &H7F
            ' 0xC3EE, index 198.
            .FullAddress = &HC3EE
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CAL_CLR"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H0
            .ReadMask = &H0
            .WriteMask = &H80
            ' 0xC3EF writes bit 7 only, the bit TRIM_CAL_STATUS reads at 0xC30C.
            .FullAddress = &HC3EF
            .ReadWriteAttribute = Interfaces.AccessType.WRITE_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.INT_TEST
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        ' The LDO03 TRIM_CODE entries run from 0xC3F0 to 0xC3F6, the last addresses in the
        ' catalogue.
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_NUM"
            .Attributes = ""
            .DefaultValue = &H6
            .DefaultValueIPCAT = &H6
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &H0
            ' Index 200 (62 + 138).
            .FullAddress = &HC3F0
            .ReadWriteAttribute = Interfaces.AccessType.READ_ONLY
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CTRL1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H10
            .DefaultValueIPCAT = &H10
            .RegisterValue = &H0
            .BitsUsedMask = &H1F
            .ReadMask = &H1F
            .WriteMask = &H1F
            ' 0xC3F1, locked by LOCKBIT_D1 at 0xC3D1.
            .FullAddress = &HC3F1
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CTRL2"
            .Attributes = ""
            .DefaultValue = &H3
            .DefaultValueIPCAT = &H3
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &HF
            ' 0xC3F2, index 202.
            .FullAddress = &HC3F2
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CTRL3"
            .Attributes = ""
            .DefaultValue = &H3
            .DefaultValueIPCAT = &H3
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &HF
            ' 0xC3F3. No lock attribute.
            .FullAddress = &HC3F3
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CTRL4"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H10
            .DefaultValueIPCAT = &H10
            .RegisterValue = &H0
            .BitsUsedMask = &H1F
            .ReadMask = &H1F
            .WriteMask = &H1F
            ' 0xC3F4, index 204.
            .FullAddress = &HC3F4
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CTRL5"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H33
            .DefaultValueIPCAT = &H33
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' 0xC3F5, index 205.
            .FullAddress = &HC3F5
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        lstRegs.Add(objRegister)

        'Peripheral LDO03
        objRegister = New BadgerRegister
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CTRL6"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' 0xC3F6, index 206, the highest address in the list.
            .FullAddress = &HC3F6
            .ReadWriteAttribute = Interfaces.AccessType.READ_WRITE
            .RegisterType = Interfaces.BadgerRegisterTypes.TRIM_CODE
        End With
        ' This is the last of the 207 entries, 69 per block. Nothing is added after it.
        lstRegs.Add(objRegister)
        ' Returns the new list. The constructor stores it, so this method runs once per instance.
        Return lstRegs
    End Function

End Class
