Imports BadgerInterfaces
Imports BadgerInterfaces.Interfaces

''' <summary>
''' Holds one shared list of register definitions for the LDO01, LDO02 and LDO03 blocks. The
''' constructor is private, so GetRegs is the only way to get an instance.
''' </summary>
Public Class clsLDORegisters_V8I

    ''' <summary>
    ''' The single shared instance. It stays Nothing until the first GetRegs call and is never reset
    ''' afterwards.
    ''' </summary>
    Private Shared _Registers As clsLDORegisters_V8I
    ''' <summary>
    ''' Every entry of all three blocks in one flat list: 69 per block, 207 in total.
    ''' </summary>
    Private _lstRegisters As List(Of IBadgerRegister)

    ''' <summary>
    ''' Returns the shared instance and builds it on first use. Every caller gets the same object,
    ''' so they all share one list and one set of register objects. A value written into an entry by
    ''' one caller is seen by every other caller.
    ''' </summary>
    Public Shared Function GetRegs() As clsLDORegisters_V8I
        ' Only the first call builds the whole table, so the cost of creating every entry falls on
        ' whichever caller arrives first.
        If _Registers Is Nothing Then
            ' GetRegs tests only _Registers, never the list inside it. So the first call is the
            ' one that runs the constructor, and every later call skips straight to the return.
            ' The assignment happens after New has finished running GetRegisters, so the field
            ' never points at an instance whose list is still being built.
            _Registers = New clsLDORegisters_V8I
        End If
        ' Returns the field itself rather than a new object. Two calls to GetRegs give references
        ' that compare equal with Is. Anything one caller does to the object or its list is
        ' therefore visible through every other reference.
        Return _Registers

    End Function

    ''' <summary>
    ''' Private so that the table is built through GetRegs rather than once per caller.
    ''' </summary>
    Private Sub New()
        ' The list is filled completely before the constructor returns, so the instance never
        ' holds a partial table.
        Me._lstRegisters = GetRegisters()
    End Sub

    ''' <summary>
    ''' Exposes the shared list itself, not a copy. Adding, removing or editing entries through it
    ''' changes what every other user of GetRegs sees.
    ''' </summary>
    Public Property LDORegisters_V8 As List(Of IBadgerRegister)
        Get
            ' The getter hands back the field as it stands. If the setter has stored Nothing, this
            ' returns Nothing. GetRegs will not rebuild the list in that case, because it checks
            ' only whether the instance exists, not whether its list does.
            Return _lstRegisters
        End Get
        Set(ByVal value As List(Of IBadgerRegister))
            ' Replaces the list for every holder of the shared instance, not just the caller.
            ' Assigning Nothing leaves later readers of this property with no list at all.
            _lstRegisters = value
        End Set
    End Property

    ''' <summary>
    ''' Builds a fresh list on every call. Each block is written out in full, one entry per
    ''' register, rather than derived from LDO01. A change made to one block has to be repeated in
    ''' the other two by hand.
    ''' </summary>
    Private Function GetRegisters() As List(Of IBadgerRegister)
        ' Each With block below ends with one Add into this list, so list position follows the
        ' order the blocks are written. LDO01 fills indexes 0 to 68, LDO02 fills 69 to 137 and
        ' LDO03 fills 138 to 206. For example, index 69 is LDO02 REVISION1.
        Dim RetList As New List(Of IBadgerRegister)
        Dim R As New BadgerRegister

        ' A new object is created before each With block. Without it, every Add would push the
        ' same object, and the last definition written would overwrite all the earlier ones in the
        ' list.
        R = New BadgerRegister
        With R
            ' IPCAT_Id and ParentPeripheralName always move together: 51 with LDO01, 52 with
            ' LDO02, 53 with LDO03. Changing one without the other makes an entry claim two
            ' different blocks.
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            ' No_Doc is a Boolean flag set per entry, with no rule derived from the other fields.
            ' In each block it is False on 35 entries and True on 34, and every entry from
            ' LOCKBIT_D1 at offset &HD1 to the end of the block sets it True.
            .No_Doc = False
            ' Register names repeat in every block, so a name on its own matches three entries.
            ' Identifying one entry needs ParentPeripheralName or FullAddress as well.
            .Name = "REVISION1"
            ' Attributes is free text: flags and NAME=VALUE pairs separated by a comma and a
            ' space. An empty string means the entry carries no flags.
            .Attributes = "PMIC_CONSTANT"
            ' REVISION1 defaults to zero, while REVISION2 and REVISION4 default to &H4 and &H1.
            ' All four revision entries share BitsUsedMask &H7, so any default from &H0 to &H7
            ' would fit inside the mask.
            .DefaultValue = &H0
            ' DefaultValueIPCAT holds the same number as DefaultValue in every entry of this
            ' table. When a default changes, both have to be set, or the two fields will disagree.
            .DefaultValueIPCAT = &H0
            ' RegisterValue starts at zero for every entry, even where the default is not zero.
            ' REVISION2 defaults to &H4, for instance. So this field does not hold the reset value
            ' until something writes it.
            .RegisterValue = &H0
            ' BitsUsedMask marks the bits that exist in the register, and ReadMask equals it in
            ' every entry. No DefaultValue in this table has a bit set outside BitsUsedMask, and a
            ' new or edited entry should keep to that.
            .BitsUsedMask = &H7
            ' ReadMask &H7 with WriteMask zero means every bit that exists here can be read and
            ' none can be written. All eleven group A entries in each block follow this shape:
            ' ReadMask equal to BitsUsedMask and WriteMask zero.
            .ReadMask = &H7
            .WriteMask = &H0
            ' LDO01 spans &HC100 to &HC1F6. LDO02 and LDO03 use the same low-byte offsets at
            ' &HC2xx and &HC3xx, so entry addresses are &HC100 + (block number - 1) * &H100 +
            ' offset. For example, LDO02 STATUS1 is &HC100 + &H100 + &H08 = &HC208.
            .FullAddress = &HC100
            ' The access type and the masks go together throughout. R has WriteMask zero. RW has
            ' WriteMask equal to BitsUsedMask. C has BitsUsedMask and ReadMask zero with only
            ' WriteMask set. Change the attribute and the masks in step.
            .ReadWriteAttribute = AccessType.R
            ' The group letter only advances as the address rises. A covers offsets &H00-&H0C, B
            ' &H10-&H1D, C &H39-&H3B, D &H40-&H4C, E &H51-&HDB, F &HE0-&HEF and G &HF0-&HF6, the
            ' same in all three blocks.
            .RegisterType = BadgerRegisterTypes.A
        End With
        ' REVISION1 becomes index 0 of the list. Code that takes the first element gets this LDO01
        ' entry, not the lowest-numbered entry of some other block.
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "REVISION2"
            ' REVISION1 and REVISION2 are the only entries in each block flagged PMIC_CONSTANT.
            ' REVISION3 and REVISION4, with the same masks, carry PMIC_REALPIN instead.
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = &H4
            .DefaultValueIPCAT = &H4
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            ' Offsets &H00 to &H05 are contiguous. REVISION1 through PERPH_SUBTYPE occupy &HC100
            ' to &HC105 with no address skipped, and the first gap comes after PERPH_SUBTYPE.
            .FullAddress = &HC101
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "REVISION3"
            ' PMIC_REALPIN appears on four entries per block: REVISION3, REVISION4, STATUS4 and
            ' EN_CTL. Only on EN_CTL is it combined with another flag in the same string.
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            .FullAddress = &HC102
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "REVISION4"
            .Attributes = "PMIC_REALPIN"
            ' &H1 sets bit 0 of the three-bit field. REVISION3 just before it defaults to zero, so
            ' the two PMIC_REALPIN revision entries start from different values.
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            .FullAddress = &HC103
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "PERPH_TYPE"
            ' An empty string here means no flags at all. PERPH_TYPE and PERPH_SUBTYPE are the
            ' first entries in the block to use the full byte as BitsUsedMask.
            .Attributes = ""
            .DefaultValue = &H4
            .DefaultValueIPCAT = &H4
            .RegisterValue = &H0
            ' &HFF means all eight bits exist, so the default &H4 and PERPH_SUBTYPE's &HAD both
            ' fit. With WriteMask zero, the whole byte is readable and none of it writable.
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &H0
            .FullAddress = &HC104
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "PERPH_SUBTYPE"
            .Attributes = ""
            ' &HAD = 1010_1101, so bits 7, 5, 3, 2 and 0 are set. It is the largest DefaultValue
            ' among the eleven group A entries of each block.
            .DefaultValue = &HAD
            .DefaultValueIPCAT = &HAD
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &H0
            .FullAddress = &HC105
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STATUS1"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' &HE7 = 1110_0111, so bits 3 and 4 are not part of this register.
            .BitsUsedMask = &HE7
            .ReadMask = &HE7
            .WriteMask = &H0
            ' Offsets &H06 and &H07 have no entry. Gaps like this occur throughout each block, and
            ' an address that is not listed has no definition in this table.
            .FullAddress = &HC108
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STATUS2"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' &H3F covers bits 0 to 5; bits 6 and 7 do not exist.
            .BitsUsedMask = &H3F
            .ReadMask = &H3F
            .WriteMask = &H0
            ' STATUS1 to STATUS4 take the four adjacent offsets &H08 to &H0B. For example, STATUS2
            ' is &HC100 + &H09 = &HC109.
            .FullAddress = &HC109
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STATUS3"
            .Attributes = ""
            ' The PMIC_SCOPE conditions on the retention, AHC, LLC and later TRIM_CTRL entries
            ' refer to fields of this register by the STATUS3__ prefix.
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            ' &HF covers bits 0 to 3. The default &H7 = 0111 sets bits 0 to 2.
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &H0
            ' Other entries refer to this register only by its Name inside PMIC_SCOPE strings. No
            ' attribute in the table holds an address, so moving STATUS3 to another offset would
            ' leave those strings unchanged, while renaming it would not.
            .FullAddress = &HC10A
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STATUS4"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' &H9A = 1001_1010, so only bits 7, 4, 3 and 1 exist.
            .BitsUsedMask = &H9A
            .ReadMask = &H9A
            .WriteMask = &H0
            .FullAddress = &HC10B
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            ' TRIM_CAL_STATUS is the first entry in the block with No_Doc set True. Every other
            ' group A entry sets it False.
            .No_Doc = True
            .Name = "TRIM_CAL_STATUS"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Only bit 7 exists (&H80 = 1000_0000).
            .BitsUsedMask = &H80
            .ReadMask = &H80
            .WriteMask = &H0
            .FullAddress = &HC10C
            ' Marked AccessType.R like every group A entry. Its only bit, bit 7, is the same bit
            ' position that TRIM_CAL_CLR writes at offset &HEF.
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_RT_STS"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' From here the interrupt entries use bit 1 (&H2). INT_MID_SEL uses &H3, and
            ' INT_PRIORITY and INT_SELF_CLEARING use bit 0 (&H1).
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H0
            ' Group B starts at offset &H10 after a gap: offsets &H0D to &H0F have no entry. So
            ' &HC10D, &HC10E and &HC10F are undefined in this table.
            .FullAddress = &HC110
            .ReadWriteAttribute = AccessType.R
            ' The first of ten group B entries per block, running from INT_RT_STS to
            ' INT_SELF_CLEARING at offsets &H10 to &H1D.
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_SET_TYPE"
            .Attributes = ""
            ' The default &H2 sets bit 1, which is the only bit in the mask, so this entry starts
            ' with every existing bit set. INT_POLARITY_HIGH has the same default and mask.
            .DefaultValue = &H2
            .DefaultValueIPCAT = &H2
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H0
            .FullAddress = &HC111
            ' INT_RT_STS, INT_SET_TYPE, INT_POLARITY_HIGH and INT_SELF_CLEARING are the four group
            ' B entries with WriteMask zero. The other six all have a nonzero WriteMask.
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_POLARITY_HIGH"
            .Attributes = ""
            .DefaultValue = &H2
            .DefaultValueIPCAT = &H2
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H0
            ' INT_POLARITY_HIGH at &HC112 and INT_POLARITY_LOW at &HC113 share BitsUsedMask &H2
            ' but differ in access. This one has WriteMask zero, and the next has WriteMask &H2
            ' and AccessType.RW.
            .FullAddress = &HC112
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_POLARITY_LOW"
            .Attributes = ""
            ' The default here is zero, so unlike INT_POLARITY_HIGH, which defaults to &H2, the
            ' single bit of this entry starts clear.
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H2
            .FullAddress = &HC113
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_LATCHED_CLR"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Write-only: nothing is readable, so BitsUsedMask and ReadMask are zero while
            ' WriteMask still carries bit 1 (&H2). DefaultValue is zero here.
            .BitsUsedMask = &H0
            .ReadMask = &H0
            .WriteMask = &H2
            .FullAddress = &HC114
            ' One of two entries per block marked AccessType.C. The other is TRIM_CAL_CLR at
            ' offset &HEF, and both have BitsUsedMask and ReadMask zero.
            .ReadWriteAttribute = AccessType.C
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_EN_SET"
            ' Paired with INT_EN_CLR at the next address, which names this register in its
            ' PMIC_CLR_MASK attribute.
            .Attributes = "PMIC_SET_MASK"
            ' Both halves of the INT_EN_SET / INT_EN_CLR pair default to zero and use the same
            ' masks, so their defaults and masks agree.
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H2
            .FullAddress = &HC115
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            ' The name after PMIC_CLR_MASK= has to match the Name of the INT_EN_SET entry exactly.
            ' Both registers use the same bit, bit 1 (&H2).
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H2
            .FullAddress = &HC116
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_MID_SEL"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' Offsets &H17 to &H19 are skipped, so INT_MID_SEL at &H1A is the next entry after
            ' INT_EN_CLR at &H16. Its two-bit mask &H3 is wider than the single bit used by the
            ' entries before it.
            .FullAddress = &HC11A
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_PRIORITY"
            ' This attribute string has a different form from the rest: space separated, with no
            ' PMIC_ prefix and no comma. It is kept exactly as written.
            .Attributes = "SR=0 A=1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            ' &HC11B follows INT_MID_SEL directly. The next entry, INT_SELF_CLEARING, skips offset
            ' &H1C.
            .FullAddress = &HC11B
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_SELF_CLEARING"
            .Attributes = ""
            ' The default &H1 sets the single bit in its mask &H1. With WriteMask zero, no bit of
            ' this entry is writable.
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H0
            ' &HC11D is the last group B address. The next entry jumps to offset &H39, so offsets
            ' &H1E to &H38 have no definition in this table.
            .FullAddress = &HC11D
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "ULS_VSET_LB"
            ' The value after PMIC_LATCHED_WRITE= is a register Name, not an address. The register
            ' of that name in this block sits at the next address, &HC13A.
            .Attributes = "PMIC_LATCHED_WRITE=ULS_VSET_UB, PMIC_GANGED"
            .DefaultValue = &HD0
            .DefaultValueIPCAT = &HD0
            .RegisterValue = &H0
            ' &HF8 = 1111_1000, so bits 0 to 2 are absent. The default &HD0 = 1101_0000 lies
            ' inside the mask.
            .BitsUsedMask = &HF8
            .ReadMask = &HF8
            .WriteMask = &HF8
            .FullAddress = &HC139
            .ReadWriteAttribute = AccessType.RW
            ' Group C holds three entries per block: ULS_VSET_LB, ULS_VSET_UB and STEPPER_CTL, at
            ' the consecutive offsets &H39 to &H3B.
            .RegisterType = BadgerRegisterTypes.C
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "ULS_VSET_UB"
            ' Fifteen entries per block carry PMIC_GANGED, from ULS_VSET_LB at &H39 to PD_CTL at
            ' &HA0. That makes it the most frequent flag in the table, ahead of PMIC_LOCKEDBYBIT
            ' with eleven.
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            ' &HF = 0000_1111: only the low four bits exist, and the default &H7 sets bits 0 to 2.
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &HF
            .FullAddress = &HC13A
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.C
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STEPPER_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H81
            .DefaultValueIPCAT = &H81
            .RegisterValue = &H0
            ' &H83 = 1000_0011. The default &H81 sets bits 7 and 0.
            .BitsUsedMask = &H83
            .ReadMask = &H83
            .WriteMask = &H83
            ' &HC13B ends group C. Offsets &H3C to &H3F have no entry, so group D starts at &H40
            ' with VSET_LB.
            .FullAddress = &HC13B
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.C
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "VSET_LB"
            ' Same pairing as ULS_VSET_LB: the latched-write partner named here sits at the next
            ' address, &HC141.
            .Attributes = "PMIC_LATCHED_WRITE=VSET_UB, PMIC_GANGED"
            .DefaultValue = &HF0
            .DefaultValueIPCAT = &HF0
            .RegisterValue = &H0
            ' &HF8 again leaves out bits 0 to 2. The default &HF0 = 1111_0000 lies inside it.
            .BitsUsedMask = &HF8
            .ReadMask = &HF8
            .WriteMask = &HF8
            .FullAddress = &HC140
            .ReadWriteAttribute = AccessType.RW
            ' The first of eleven group D entries per block, running from VSET_LB to
            ' RETENTION_CTL2.
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "VSET_UB"
            .Attributes = "PMIC_GANGED"
            ' VSET_UB and ULS_VSET_UB share mask &HF but differ in default: &H2 here against &H7
            ' there. Their LB partners likewise differ, with &HF0 here against &HD0.
            .DefaultValue = &H2
            .DefaultValueIPCAT = &H2
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &HF
            .FullAddress = &HC141
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "VSET_VALID_LB"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            ' Unlike VSET_LB, the VALID pair has WriteMask zero. VSET_VALID_LB also reads all
            ' eight bits (&HFF), where VSET_LB has only &HF8.
            .WriteMask = &H0
            .FullAddress = &HC142
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "VSET_VALID_UB"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' &HF matches VSET_UB's mask. Neither VALID entry carries attributes, so there is no
            ' PMIC_LATCHED_WRITE link between VSET_VALID_LB and VSET_VALID_UB.
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &H0
            .FullAddress = &HC143
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' MODE_CTL2 sits at offset &H44 and MODE_CTL1 at &H45. Entries follow address order,
            ' not name order.
            .Name = "MODE_CTL2"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            ' Mask &H7 covers bits 0 to 2, and the default &H7 sets all three. MODE_CTL1 has
            ' identical values, so the two entries differ only in Name and address.
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H7
            .FullAddress = &HC144
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC145
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "EN_CTL"
            ' Two flags in one string, separated by a comma and a space, as in the other
            ' multi-flag entries.
            .Attributes = "PMIC_REALPIN, PMIC_GANGED"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' Only bit 7 exists, and it is readable and writable. The default of zero leaves it
            ' clear, unlike PD_CTL, whose default &H80 sets bit 7.
            .BitsUsedMask = &H80
            .ReadMask = &H80
            .WriteMask = &H80
            .FullAddress = &HC146
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "FOLLOW_HWEN"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' &HC147 is FOLLOW_HWEN. Offset &H48 is skipped before PBS_VOTE_CTL at &H49.
            .FullAddress = &HC147
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "PBS_VOTE_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' &HC0 = 1100_0000, so only bits 7 and 6 exist.
            .BitsUsedMask = &HC0
            .ReadMask = &HC0
            .WriteMask = &HC0
            .FullAddress = &HC149
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "RETENTION_CTL1"
            ' The scope condition refers to a field of this block's STATUS3 entry in the form
            ' REGISTER__FIELD==value. Renaming STATUS3 has to be matched in every PMIC_SCOPE
            ' string that uses it.
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            ' &H90 = 1001_0000, so bits 7 and 4 are set within a full-byte mask.
            .DefaultValue = &H90
            .DefaultValueIPCAT = &H90
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' RETENTION_CTL1 at &HC14B and RETENTION_CTL2 at &HC14C carry the same attribute
            ' string, character for character, but differ in mask: &HFF here and &H3 there.
            .FullAddress = &HC14B
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "RETENTION_CTL2"
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            ' &H3 covers bits 0 and 1. The default &H1 sets bit 0.
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            .FullAddress = &HC14C
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "ESL_CTL"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' &HC151 starts group E after a gap at offsets &H4D to &H50. Group E then runs to
            ' &HDB.
            .FullAddress = &HC151
            .ReadWriteAttribute = AccessType.RW
            ' Group E is the largest group, with eighteen entries per block from ESL_CTL to
            ' PERPH_RESET_CTL4. The group counts are A 11, B 10, C 3, D 11, E 18, F 9 and G 7,
            ' which add up to the 69 entries of a block.
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "BYPASS_CTL1"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            ' &HC153 is BYPASS_CTL1. Offset &H52 has no entry.
            .FullAddress = &HC153
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "AHC_CTL1"
            ' The same kinds of flag as on RETENTION_CTL1, in a different order. Anything
            ' comparing attribute strings whole, rather than flag by flag, sees them as different.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_GANGED"
            ' &H5 = 0000_0101, so bits 0 and 2 are set within the full-byte mask.
            .DefaultValue = &H5
            .DefaultValueIPCAT = &H5
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' Offsets &H54 to &H5F have no entry, so AHC_CTL1 jumps to &H60.
            .FullAddress = &HC160
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "LLC_CTL1"
            ' Unlike AHC_CTL1 and the retention entries, this one has no PMIC_GANGED flag.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1)"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' Offset &H61 is skipped between AHC_CTL1 at &H60 and LLC_CTL1 at &H62.
            .FullAddress = &HC162
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "LLC_CTL2"
            ' Unlike LLC_CTL1 at the previous address, LLC_CTL2 has an empty attribute string and
            ' no PMIC_SCOPE condition.
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' &H8F = 1000_1111, so bits 4 to 6 are absent.
            .BitsUsedMask = &H8F
            .ReadMask = &H8F
            .WriteMask = &H8F
            .FullAddress = &HC163
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "FT_CTL1"
            .Attributes = ""
            ' &H1D = 0001_1101, so bits 0, 2, 3 and 4 are set.
            .DefaultValue = &H1D
            .DefaultValueIPCAT = &H1D
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC164
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "MISC1"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' Offsets &H65 to &H85 have no entry, so MISC1 at &HC186 sits &H22 addresses above
            ' FT_CTL1 at &HC164.
            .FullAddress = &HC186
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            ' No_Doc is False here, while the neighbouring MISC1 and OCP_CTL2 set it True. The
            ' flag follows no address pattern inside group E.
            .No_Doc = False
            .Name = "OCP_CTL1"
            .Attributes = ""
            .DefaultValue = &HD2
            .DefaultValueIPCAT = &HD2
            .RegisterValue = &H0
            ' &HFB leaves out only bit 2. The default &HD2 = 1101_0010 has bit 2 clear.
            .BitsUsedMask = &HFB
            .ReadMask = &HFB
            .WriteMask = &HFB
            .FullAddress = &HC188
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "OCP_CTL2"
            .Attributes = ""
            .DefaultValue = &HC4
            .DefaultValueIPCAT = &HC4
            .RegisterValue = &H0
            ' &HCC = 1100_1100. The default &HC4 = 1100_0100 lies inside it.
            .BitsUsedMask = &HCC
            .ReadMask = &HCC
            .WriteMask = &HCC
            .FullAddress = &HC189
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "BROADCAST_CFG"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            ' &HD9 = 1101_1001, so bits 5, 2 and 1 are absent. The default &H1 sets bit 0.
            .BitsUsedMask = &HD9
            .ReadMask = &HD9
            .WriteMask = &HD9
            ' &HC18B is BROADCAST_CFG. Offset &H8A is skipped after OCP_CTL2 at &H89.
            .FullAddress = &HC18B
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "STATUS_DEB_CTL"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' &HF3 = 1111_0011, leaving out bits 2 and 3.
            .BitsUsedMask = &HF3
            .ReadMask = &HF3
            .WriteMask = &HF3
            ' &HC190 is STATUS_DEB_CTL, after a gap at offsets &H8C to &H8F.
            .FullAddress = &HC190
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "PD_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H80
            .DefaultValueIPCAT = &H80
            .RegisterValue = &H0
            ' &HC8 = 1100_1000. The default &H80 sets bit 7 only.
            .BitsUsedMask = &HC8
            .ReadMask = &HC8
            .WriteMask = &HC8
            ' &HC1A0 is followed by the longest gap in the block, &H30 offsets from &HA1 to &HD0.
            ' The lock-related entries start at &HD1.
            .FullAddress = &HC1A0
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "LOCKBIT_D1"
            ' Eleven entries in this block name this register in PMIC_LOCKEDBYBIT=LOCKBIT_D1, and
            ' the other two blocks do the same with their own copy. Renaming it means changing
            ' every one of those strings.
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' &H3 covers bits 0 and 1. The entry is flagged PMIC_WRITE_ONCE as well as
            ' PMIC_LOCKBIT.
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' Each block's LOCKBIT_D1 sits at offset &HD1: &HC1D1 here, and &HC2D1 and &HC3D1 in
            ' the other two blocks. Every entry that names it lies at a higher offset in the same
            ' block.
            .FullAddress = &HC1D1
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "ILLEGAL_WRITE_STATUS"
            ' PMIC_LOCKBIT_STATUS appears on this entry alone in each block. The entry carries no
            ' PMIC_LOCKEDBYBIT reference of its own.
            .Attributes = "PMIC_LOCKBIT_STATUS"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            ' &HC1D4 is ILLEGAL_WRITE_STATUS. Offsets &HD2 and &HD3 have no entry.
            .FullAddress = &HC1D4
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            ' The Name begins with PMIC_ like the attribute flags, but this text sits only in the
            ' Name field. No Attributes value in the table contains it.
            .Name = "PMIC_COST_SAVING"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H0
            .FullAddress = &HC1D5
            ' The only group E entry with WriteMask zero and AccessType.R. The other seventeen
            ' group E entries are RW with WriteMask equal to BitsUsedMask.
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL1"
            ' The name after the equals sign must match the Name of the LOCKBIT_D1 entry exactly.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            ' &HC1D8 follows a gap at &HD6 and &HD7. There is no entry named PERPH_RESET_CTL2:
            ' CTL1 at &HD8 is followed by CTL3 at &HDA, and offset &HD9 is empty.
            .FullAddress = &HC1D8
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL3"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            ' &H5 = 0000_0101, so bits 0 and 2 exist and bit 1 does not. The default &H1 sets bit
            ' 0.
            .BitsUsedMask = &H5
            .ReadMask = &H5
            .WriteMask = &H5
            .FullAddress = &HC1DA
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL4"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            ' &HC1DB ends group E. Offsets &HDC to &HDF have no entry before group F begins at
            ' &HE0.
            .FullAddress = &HC1DB
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "INT_TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' &HC0 = 1100_0000, so only bits 7 and 6 exist; TEST6 uses the same mask.
            .BitsUsedMask = &HC0
            .ReadMask = &HC0
            .WriteMask = &HC0
            .FullAddress = &HC1E0
            .ReadWriteAttribute = AccessType.RW
            ' The first of nine group F entries per block, running from INT_TEST1 at &HE0 to
            ' TRIM_CAL_CLR at &HEF.
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "INT_TEST_VAL"
            ' INT_TEST_VAL, TEST4, TEST5, TRIM_CTRL2 and TRIM_CTRL3 carry no PMIC_LOCKEDBYBIT
            ' flag, unlike most of their neighbours in groups F and G.
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' &HC1E1 follows INT_TEST1 at &HC1E0 directly, and TEST1 follows at &HE2.
            .FullAddress = &HC1E1
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            ' TEST1 and TEST2 are full-byte entries with a default of zero, and both name
            ' LOCKBIT_D1 in their attributes.
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC1E2
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            ' TEST1 and TEST2 fill offsets &HE2 and &HE3. Offset &HE4 is empty.
            .FullAddress = &HC1E3
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            ' There is no TEST3: TEST2 is at offset &HE3 and TEST4 at &HE5.
            .Name = "TEST4"
            .Attributes = ""
            ' &H58 = 0101_1000, so bits 6, 4 and 3 are set in the full-byte mask.
            .DefaultValue = &H58
            .DefaultValueIPCAT = &H58
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC1E5
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TEST5"
            .Attributes = ""
            ' &H4 sets bit 2 only. Like TEST4, this entry has no attributes and a full &HFF mask.
            .DefaultValue = &H4
            .DefaultValueIPCAT = &H4
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC1E6
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TEST6"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HC0
            .ReadMask = &HC0
            .WriteMask = &HC0
            ' &HC1E9 follows a gap, as offsets &HE7 and &HE8 have no entry.
            .FullAddress = &HC1E9
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CAL_SEL"
            ' TRIM_CAL_SEL, TRIM_CAL_CLR and TRIM_NUM also carry empty attribute strings, with no
            ' lock reference among them.
            .Attributes = ""
            .DefaultValue = &H40
            .DefaultValueIPCAT = &H40
            .RegisterValue = &H0
            ' &H7F covers bits 0 to 6. The default &H40 sets bit 6.
            .BitsUsedMask = &H7F
            .ReadMask = &H7F
            .WriteMask = &H7F
            ' &HC1EE is TRIM_CAL_SEL. Offsets &HEA to &HED have no entry.
            .FullAddress = &HC1EE
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CAL_CLR"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H0
            .ReadMask = &H0
            ' Write-only, like INT_LATCHED_CLR. Only bit 7 (&H80) can be written, the same bit
            ' position that TRIM_CAL_STATUS reads at offset &H0C.
            .WriteMask = &H80
            ' &HC1EF is the last group F address. TRIM_NUM starts group G at the very next offset,
            ' &HF0.
            .FullAddress = &HC1EF
            .ReadWriteAttribute = AccessType.C
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_NUM"
            .Attributes = ""
            .DefaultValue = &H6
            .DefaultValueIPCAT = &H6
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &H0
            ' Read-only, with WriteMask zero. &HF covers bits 0 to 3, and the default &H6 sets
            ' bits 1 and 2.
            .FullAddress = &HC1F0
            .ReadWriteAttribute = AccessType.R
            ' Group G holds seven entries per block at the contiguous offsets &HF0 to &HF6, with
            ' no gap between them.
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H10
            .DefaultValueIPCAT = &H10
            .RegisterValue = &H0
            ' &H1F covers bits 0 to 4. The default &H10 sets bit 4.
            .BitsUsedMask = &H1F
            .ReadMask = &H1F
            .WriteMask = &H1F
            .FullAddress = &HC1F1
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL2"
            .Attributes = ""
            ' TRIM_CTRL2 and TRIM_CTRL3 are identical apart from Name and address: mask &HF,
            ' default &H3, empty attributes and the same masks for read and write.
            .DefaultValue = &H3
            .DefaultValueIPCAT = &H3
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &HF
            .FullAddress = &HC1F2
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC1F3
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL4"
            ' Combines a scope condition on STATUS3, an array flag and a lock reference, separated
            ' by a comma and a space.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' TRIM_CTRL4 shares default &H10 and mask &H1F with TRIM_CTRL1. Only TRIM_CTRL4 adds
            ' the PMIC_ARRAY and PMIC_SCOPE flags next to the lock reference.
            .DefaultValue = &H10
            .DefaultValueIPCAT = &H10
            .RegisterValue = &H0
            .BitsUsedMask = &H1F
            .ReadMask = &H1F
            .WriteMask = &H1F
            .FullAddress = &HC1F4
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL5"
            ' The same three-flag layout as TRIM_CTRL4, but scoped on STATUS3__AHC_PRESENT_PS, the
            ' field that AHC_CTL1 also uses.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' &H33 = 0011_0011, so bits 0, 1, 4 and 5 are set.
            .DefaultValue = &H33
            .DefaultValueIPCAT = &H33
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC1F5
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL6"
            ' Scoped on the LLC field, like LLC_CTL1. TRIM_CTRL4, TRIM_CTRL5 and TRIM_CTRL6 take
            ' the retention, AHC and LLC conditions in that order.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            ' &H3 covers bits 0 and 1. The default &H1 sets bit 0.
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            ' &HC1F6 is the highest address in LDO01. The next entry added is LDO02's first, at
            ' &HC200, which leaves &HC1F7 to &HC1FF undefined.
            .FullAddress = &HC1F6
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        ' Index 68, the last LDO01 entry. The list holds 69 entries at this point.
        RetList.Add(R)

        'Start LDO02
        R = New BadgerRegister
        ' LDO02 repeats LDO01 entry for entry: same names, masks, defaults, attributes, groups and
        ' offsets. IPCAT_Id is 52 and every address is &H100 higher. An edit to one block that is
        ' not copied to the others makes the blocks differ.
        With R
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
            ' &HC200 = &HC100 + &H100, the LDO01 offset of REVISION1 moved up by one block.
            .FullAddress = &HC200
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        ' Index 69 in the returned list, the first LDO02 entry.
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            ' &HC201 = &HC100 + &H100 + &H01, the LDO02 copy of REVISION2 with its default &H4.
            .FullAddress = &HC201
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "REVISION3"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            .FullAddress = &HC202
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "REVISION4"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            .FullAddress = &HC203
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "PERPH_TYPE"
            .Attributes = ""
            .DefaultValue = &H4
            .DefaultValueIPCAT = &H4
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &H0
            ' &HC204 = &HC100 + &H100 + &H04. PERPH_TYPE keeps default &H4 and mask &HFF here as
            ' in LDO01.
            .FullAddress = &HC204
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC205
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC208
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC209
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            ' LDO02's STATUS3. The PMIC_SCOPE strings in this block name STATUS3 exactly as
            ' LDO01's do, with no block prefix, so the string alone does not say which block's
            ' STATUS3 is meant.
            .Name = "STATUS3"
            .Attributes = ""
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &H0
            ' &HC20A = &HC100 + &H100 + &H0A. This is the STATUS3 whose fields the LDO02 scope
            ' conditions mention.
            .FullAddress = &HC20A
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "STATUS4"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H9A
            .ReadMask = &H9A
            .WriteMask = &H0
            .FullAddress = &HC20B
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            ' TRIM_CAL_STATUS again sets No_Doc True, the only group A entry of LDO02 to do so.
            .No_Doc = True
            .Name = "TRIM_CAL_STATUS"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H80
            .ReadMask = &H80
            .WriteMask = &H0
            .FullAddress = &HC20C
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            ' &HC210 = &HC100 + &H100 + &H10, the first group B address in LDO02.
            .FullAddress = &HC210
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_SET_TYPE"
            .Attributes = ""
            .DefaultValue = &H2
            .DefaultValueIPCAT = &H2
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H0
            .FullAddress = &HC211
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC212
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            ' AccessType.C again at &HC214, with BitsUsedMask and ReadMask zero and WriteMask &H2,
            ' as in LDO01.
            .ReadWriteAttribute = AccessType.C
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC215
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            ' The INT_EN_SET named here has the same Name in all three blocks. Within LDO02 that
            ' entry sits at &HC215, one address below this one.
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H2
            .FullAddress = &HC216
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            ' &HC21A = &HC100 + &H100 + &H1A. The gap at offsets &H17 to &H19 repeats in this
            ' block.
            .FullAddress = &HC21A
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_PRIORITY"
            ' The same space-separated string as LDO01's INT_PRIORITY. All three blocks keep it
            ' word for word.
            .Attributes = "SR=0 A=1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            .FullAddress = &HC21B
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC21D
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "ULS_VSET_LB"
            ' Within LDO02, the entry named ULS_VSET_UB is at &HC23A, the next address.
            .Attributes = "PMIC_LATCHED_WRITE=ULS_VSET_UB, PMIC_GANGED"
            .DefaultValue = &HD0
            .DefaultValueIPCAT = &HD0
            .RegisterValue = &H0
            .BitsUsedMask = &HF8
            .ReadMask = &HF8
            .WriteMask = &HF8
            ' &HC239 = &HC100 + &H100 + &H39, the first group C address in LDO02.
            .FullAddress = &HC239
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.C
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC23A
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.C
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC23B
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.C
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "VSET_LB"
            ' Within LDO02, the entry named VSET_UB is at &HC241, directly after this one at
            ' &HC240.
            .Attributes = "PMIC_LATCHED_WRITE=VSET_UB, PMIC_GANGED"
            .DefaultValue = &HF0
            .DefaultValueIPCAT = &HF0
            .RegisterValue = &H0
            .BitsUsedMask = &HF8
            .ReadMask = &HF8
            .WriteMask = &HF8
            .FullAddress = &HC240
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC241
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .WriteMask = &H0
            .FullAddress = &HC242
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC243
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            ' As in LDO01, MODE_CTL2 at &HC244 comes before MODE_CTL1 at &HC245.
            .Name = "MODE_CTL2"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H7
            .FullAddress = &HC244
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "MODE_CTL1"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H7
            .FullAddress = &HC245
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "EN_CTL"
            .Attributes = "PMIC_REALPIN, PMIC_GANGED"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H80
            .ReadMask = &H80
            .WriteMask = &H80
            .FullAddress = &HC246
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC247
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC249
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "RETENTION_CTL1"
            ' Within LDO02, the STATUS3 named in this condition is at &HC20A.
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            .DefaultValue = &H90
            .DefaultValueIPCAT = &H90
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC24B
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC24C
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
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
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC253
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "AHC_CTL1"
            ' The AHC field of LDO02's STATUS3 is named here in the same form as in LDO01.
            ' TRIM_CTRL5 in this block uses the same condition.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_GANGED"
            .DefaultValue = &H5
            .DefaultValueIPCAT = &H5
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC260
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "LLC_CTL1"
            ' The LLC condition has the same wording as LDO01's, and again there is no PMIC_GANGED
            ' flag.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1)"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC262
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC263
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "FT_CTL1"
            .Attributes = ""
            .DefaultValue = &H1D
            .DefaultValueIPCAT = &H1D
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC264
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            ' &HC286 = &HC100 + &H100 + &H86, after the &H65 to &H85 gap, which repeats in LDO02.
            .FullAddress = &HC286
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "OCP_CTL1"
            .Attributes = ""
            .DefaultValue = &HD2
            .DefaultValueIPCAT = &HD2
            .RegisterValue = &H0
            .BitsUsedMask = &HFB
            .ReadMask = &HFB
            .WriteMask = &HFB
            .FullAddress = &HC288
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC289
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC28B
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC290
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "PD_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H80
            .DefaultValueIPCAT = &H80
            .RegisterValue = &H0
            .BitsUsedMask = &HC8
            .ReadMask = &HC8
            .WriteMask = &HC8
            ' &HC2A0 = &HC100 + &H100 + &HA0, the last LDO02 entry before the gap that ends at the
            ' lock entries.
            .FullAddress = &HC2A0
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "LOCKBIT_D1"
            ' This block's own LOCKBIT_D1, at &HC2D1. The LDO02 entries that name it in
            ' PMIC_LOCKEDBYBIT use the same name as those in LDO01.
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            .FullAddress = &HC2D1
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "ILLEGAL_WRITE_STATUS"
            .Attributes = "PMIC_LOCKBIT_STATUS"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            .FullAddress = &HC2D4
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL1"
            ' In LDO02 the LOCKBIT_D1 entry is at &HC2D1, seven addresses below this entry at
            ' &HC2D8.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            .FullAddress = &HC2D8
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC2DA
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC2DB
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "INT_TEST1"
            ' INT_TEST1 at &HC2E0 names LOCKBIT_D1, which sits &HF below it at &HC2D1.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HC0
            .ReadMask = &HC0
            .WriteMask = &HC0
            .FullAddress = &HC2E0
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "INT_TEST_VAL"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            .FullAddress = &HC2E1
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC2E2
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC2E3
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TEST4"
            .Attributes = ""
            .DefaultValue = &H58
            .DefaultValueIPCAT = &H58
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            ' &HC2E5 = &HC100 + &H100 + &HE5. There is no TEST3 in this block either.
            .FullAddress = &HC2E5
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC2E6
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TEST6"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &HC0
            .ReadMask = &HC0
            .WriteMask = &HC0
            .FullAddress = &HC2E9
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC2EE
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            ' Write-only here too: only WriteMask has a bit set, bit 7 (&H80), the position
            ' LDO02's TRIM_CAL_STATUS reads at &HC20C.
            .WriteMask = &H80
            .FullAddress = &HC2EF
            .ReadWriteAttribute = AccessType.C
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            ' &HC2F0 = &HC100 + &H100 + &HF0, the first group G address of LDO02.
            .FullAddress = &HC2F0
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CTRL1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H10
            .DefaultValueIPCAT = &H10
            .RegisterValue = &H0
            .BitsUsedMask = &H1F
            .ReadMask = &H1F
            .WriteMask = &H1F
            .FullAddress = &HC2F1
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC2F2
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC2F3
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CTRL4"
            ' The retention condition and the lock reference point, by name, at this block's
            ' STATUS3 (&HC20A) and LOCKBIT_D1 (&HC2D1).
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H10
            .DefaultValueIPCAT = &H10
            .RegisterValue = &H0
            .BitsUsedMask = &H1F
            .ReadMask = &H1F
            .WriteMask = &H1F
            .FullAddress = &HC2F4
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC2F5
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            ' &HC2F6 is the highest LDO02 address. The next entry added is at &HC300.
            .FullAddress = &HC2F6
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        ' Index 137, the last LDO02 entry. The list now holds 138 entries.
        RetList.Add(R)

        'Start LDO03
        R = New BadgerRegister
        ' LDO03 repeats the same table a third time, with IPCAT_Id 53 and addresses &H200 above
        ' LDO01.
        With R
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
            ' &HC300 = &HC100 + 2 * &H100.
            .FullAddress = &HC300
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        ' Index 138 in the returned list, the first LDO03 entry.
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC301
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "REVISION3"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            ' &HC302 = &HC100 + 2 * &H100 + &H02. REVISION3 keeps PMIC_REALPIN in this block as
            ' well.
            .FullAddress = &HC302
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "REVISION4"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = &H1
            .DefaultValueIPCAT = &H1
            .RegisterValue = &H0
            .BitsUsedMask = &H7
            .ReadMask = &H7
            .WriteMask = &H0
            .FullAddress = &HC303
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC304
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "PERPH_SUBTYPE"
            .Attributes = ""
            .DefaultValue = &HAD
            .DefaultValueIPCAT = &HAD
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &H0
            .FullAddress = &HC305
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC308
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC309
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "STATUS3"
            .Attributes = ""
            .DefaultValue = &H7
            .DefaultValueIPCAT = &H7
            .RegisterValue = &H0
            .BitsUsedMask = &HF
            .ReadMask = &HF
            .WriteMask = &H0
            ' &HC30A is LDO03's STATUS3. The scope conditions written in this block refer to it
            ' only by name.
            .FullAddress = &HC30A
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC30B
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC30C
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.A
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            ' &HC310 = &HC100 + 2 * &H100 + &H10, the first group B address in LDO03.
            .FullAddress = &HC310
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC311
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC312
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            ' The third copy of this AccessType.C entry, at &HC314, with the same zero
            ' BitsUsedMask and ReadMask.
            .ReadWriteAttribute = AccessType.C
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_EN_SET"
            .Attributes = "PMIC_SET_MASK"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H2
            .FullAddress = &HC315
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            ' Within LDO03, the INT_EN_SET named here is at &HC315, one address below.
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H2
            .ReadMask = &H2
            .WriteMask = &H2
            .FullAddress = &HC316
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC31A
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_PRIORITY"
            ' The same space-separated attribute string as in the other two blocks.
            .Attributes = "SR=0 A=1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            .FullAddress = &HC31B
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC31D
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.B
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "ULS_VSET_LB"
            ' Within LDO03, the entry named ULS_VSET_UB is at &HC33A.
            .Attributes = "PMIC_LATCHED_WRITE=ULS_VSET_UB, PMIC_GANGED"
            .DefaultValue = &HD0
            .DefaultValueIPCAT = &HD0
            .RegisterValue = &H0
            .BitsUsedMask = &HF8
            .ReadMask = &HF8
            .WriteMask = &HF8
            .FullAddress = &HC339
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.C
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC33A
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.C
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC33B
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.C
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "VSET_LB"
            ' Within LDO03, the entry named VSET_UB is at &HC341.
            .Attributes = "PMIC_LATCHED_WRITE=VSET_UB, PMIC_GANGED"
            .DefaultValue = &HF0
            .DefaultValueIPCAT = &HF0
            .RegisterValue = &H0
            .BitsUsedMask = &HF8
            .ReadMask = &HF8
            .WriteMask = &HF8
            .FullAddress = &HC340
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC341
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC342
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC343
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            ' MODE_CTL2 at &HC344 precedes MODE_CTL1 at &HC345, as in the other blocks.
            .FullAddress = &HC344
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC345
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC346
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC347
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC349
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "RETENTION_CTL1"
            ' Within LDO03, the STATUS3 named in this condition is at &HC30A.
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            .DefaultValue = &H90
            .DefaultValueIPCAT = &H90
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC34B
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC34C
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.D
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC351
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC353
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "AHC_CTL1"
            ' The AHC condition has the same wording as in the other blocks, with PMIC_GANGED
            ' last.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_GANGED"
            .DefaultValue = &H5
            .DefaultValueIPCAT = &H5
            .RegisterValue = &H0
            .BitsUsedMask = &HFF
            .ReadMask = &HFF
            .WriteMask = &HFF
            .FullAddress = &HC360
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC362
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "LLC_CTL2"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H8F
            .ReadMask = &H8F
            .WriteMask = &H8F
            .FullAddress = &HC363
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC364
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            ' &HC386 = &HC100 + 2 * &H100 + &H86.
            .FullAddress = &HC386
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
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
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC389
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC38B
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC390
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "PD_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = &H80
            .DefaultValueIPCAT = &H80
            .RegisterValue = &H0
            .BitsUsedMask = &HC8
            .ReadMask = &HC8
            .WriteMask = &HC8
            ' &HC3A0 = &HC100 + 2 * &H100 + &HA0. The gap to &HC3D1 repeats here.
            .FullAddress = &HC3A0
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "LOCKBIT_D1"
            ' LDO03's own LOCKBIT_D1 at &HC3D1, with the same two flags as its copies in LDO01 and
            ' LDO02.
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            .FullAddress = &HC3D1
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC3D4
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC3D5
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL1"
            ' In LDO03 the LOCKBIT_D1 named here is at &HC3D1, seven addresses below &HC3D8.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H1
            .ReadMask = &H1
            .WriteMask = &H1
            .FullAddress = &HC3D8
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC3DA
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC3DB
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.E
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC3E0
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "INT_TEST_VAL"
            .Attributes = ""
            .DefaultValue = &H0
            .DefaultValueIPCAT = &H0
            .RegisterValue = &H0
            .BitsUsedMask = &H3
            .ReadMask = &H3
            .WriteMask = &H3
            .FullAddress = &HC3E1
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC3E2
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC3E3
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC3E5
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC3E6
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC3E9
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC3EE
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            ' The last AccessType.C entry in the table. Only bit 7 (&H80) is writable.
            .WriteMask = &H80
            .FullAddress = &HC3EF
            .ReadWriteAttribute = AccessType.C
            .RegisterType = BadgerRegisterTypes.F
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC3F0
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC3F1
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC3F2
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC3F3
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CTRL4"
            ' The condition and the lock reference name this block's STATUS3 (&HC30A) and
            ' LOCKBIT_D1 (&HC3D1).
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = &H10
            .DefaultValueIPCAT = &H10
            .RegisterValue = &H0
            .BitsUsedMask = &H1F
            .ReadMask = &H1F
            .WriteMask = &H1F
            .FullAddress = &HC3F4
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            .FullAddress = &HC3F5
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        RetList.Add(R)

        R = New BadgerRegister
        With R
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
            ' &HC3F6 = &HC100 + 2 * &H100 + &HF6, the highest address in the whole table.
            .FullAddress = &HC3F6
            .ReadWriteAttribute = AccessType.RW
            .RegisterType = BadgerRegisterTypes.G
        End With
        ' Index 206, the last entry added, which brings the list to its full length.
        RetList.Add(R)

        ' Entries come back in insertion order: LDO01, LDO02, LDO03, each by rising address. No
        ' sorting or duplicate check happens here, so order and uniqueness depend only on how the
        ' entries above are written.
        Return RetList

    End Function

End Class
