Imports BadgerInterfaces.Interfaces
''' <summary>
''' One register map for the two BOB2 blocks, BOB2_CONFIG and BOB2_MONITORING, built once and shared
''' by every caller through GetRegs.
''' </summary>
Public Class clsBoBRegisters2
    ''' <summary>
    ''' The single instance returned by GetRegs. It stays Nothing until the first call.
    ''' </summary>
    Private Shared _BoBRegisters2 As clsBoBRegisters2
    ''' <summary>
    ''' The same list object is handed to every caller of GetRegs, so a change to an entry or to the
    ''' list is seen by all of them.
    ''' </summary>
    Private _lstBoBRegisters2 As List(Of IBadgerRegister)

    ''' <summary>
    ''' The first call creates the instance and builds the register list. Every later call returns
    ''' that same instance without rebuilding.
    ''' </summary>
    Public Shared Function GetRegs() As clsBoBRegisters2
        ' The test is on the Shared field alone. The first caller pays for building the whole list
        ' inside the private constructor, and each later call costs only the Nothing test. Nothing
        ' in this class sets _BoBRegisters2 back to Nothing, so once the instance is built it is
        ' the one every later call receives.
        If _BoBRegisters2 Is Nothing Then _BoBRegisters2 = New clsBoBRegisters2
        Return _BoBRegisters2
    End Function
    ''' <summary>
    ''' Private, so GetRegs is the only way to obtain an instance.
    ''' </summary>
    Private Sub New()
        ' GetRegisters runs only here, and GetRegs creates a single instance, so the register list
        ' is built once in all. If a caller later stores Nothing or another list through
        ' BoBRegisters2, nothing rebuilds the original entries. The getter then returns whatever
        ' was stored last, and GetRegs keeps handing out that same instance.
        _lstBoBRegisters2 = GetRegisters()
    End Sub
    ''' <summary>
    ''' Returns the shared list itself, so callers edit the one map every other caller sees.
    ''' </summary>
    Public Property BoBRegisters2() As List(Of IBadgerRegister)
        Get
            ' No copy is made here. A caller that needs a private working set has to copy the list
            ' and also its entries. A new List built from this one would still hold the same
            ' register objects, so editing an entry through the copy changes it for every other
            ' caller too.
            Return _lstBoBRegisters2
        End Get
        Set(ByVal value As List(Of IBadgerRegister))
            ' Replaces the list for every holder of the instance, because GetRegs always returns
            ' this one object. The value is stored as given, Nothing included.
            _lstBoBRegisters2 = value
        End Set
    End Property

    ''' <summary>
    ''' Builds the whole map in one pass: every BOB2_CONFIG entry first, then every BOB2_MONITORING
    ''' entry, each block in ascending FullAddress order. Register names repeat between the two
    ''' blocks (REVISION1, STATUS1, INT_EN_SET, LOCKBIT_D1, TRIM_NUM and others), so a lookup by
    ''' Name alone can match two entries. FullAddress is unique across the whole list. Name is
    ''' unique only together with ParentPeripheralName.
    ''' </summary>
    Private Function GetRegisters() As List(Of IBadgerRegister)
        ' lst stays a local until the Return. The constructor therefore receives a fully built
        ' list, and no caller can reach a half-filled map through BoBRegisters2 while the entries
        ' below are being added.
        Dim lst As List(Of IBadgerRegister) = New List(Of IBadgerRegister)
        ' Each entry below starts from New, so no field set on the previous entry carries over
        ' into the next one.
        Dim r As BadgerRegister = Nothing

        ' From here on, each entry repeats the same three steps: New, a With block that sets its
        ' fields, and lst.Add. When a block is copied to make a new register, at least Name and
        ' FullAddress must change. ParentPeripheralName, IPCAT_Id, the masks and RegisterType must
        ' change too where the new register differs, because FullAddress has to stay unique across
        ' the list and Name unique within its block.
        r = New BadgerRegister
        ' The entries in this method all set the same fourteen fields in the same order. A field
        ' left out of a new entry would keep whatever value BadgerRegister starts with instead of
        ' a value chosen here, and nothing in this method would notice the omission.
        With r
            ' IPCAT_Id pairs one-to-one with ParentPeripheralName: 63 on every BOB2_CONFIG entry
            ' and 64 on every BOB2_MONITORING entry.
            .IPCAT_Id = 63
            ' This string is repeated verbatim on every config entry, and a misspelling would put
            ' that entry in a separate third block.
            .ParentPeripheralName = "BOB2_CONFIG"
            ' No_Doc is True on every entry in this file that carries PMIC_LOCKEDBYBIT, and on
            ' every LOCKBIT entry. The reverse does not hold. HW_STATUS, the nine AHC_CTL entries,
            ' VREG_FORCE_EN, WARMUP_DLY_SEL, ZCX_OFFSET_SEL, OL_SS_CONFIG and the CAL_STATUS and
            ' *_CAL_VALUE entries also have No_Doc True, with no lock attribute. So No_Doc cannot
            ' be used to tell locked entries from unlocked ones.
            .No_Doc = False
            ' REVISION1 to REVISION4 fill offsets 0x00–0x03 in both blocks. The two copies differ
            ' only in IPCAT_Id, ParentPeripheralName and FullAddress. All eight entries are
            ' read-only over eight bits with a default of 0.
            .Name = "REVISION1"
            ' PMIC_REALPIN is on REVISION1, REVISION3 and REVISION4, which are read-only. It is
            ' also on VREG_EN, which is read-write. An attribute string here therefore says
            ' nothing on its own about an entry's access. The masks and ReadWriteAttribute are
            ' what carry that.
            .Attributes = "PMIC_REALPIN"
            ' DefaultValue and DefaultValueIPCAT are the same number in every entry. Every default
            ' here also lies inside BitsUsedMask.
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            ' RegisterValue starts at 0 in every entry, even where DefaultValue is not 0
            ' (PERPH_TYPE has 41). A freshly built map therefore holds neither the reset value nor
            ' anything read from the chip.
            .RegisterValue = 0
            ' 255 marks all eight bits as used. Narrower masks further down leave unused bits out
            ' of ReadMask and WriteMask as well.
            .BitsUsedMask = 255
            ' ReadMask copies BitsUsedMask in every entry of this method, so an entry can read
            ' exactly its used bits. Only WriteMask varies between entries. It is 0 for read-only
            ' entries and equal to BitsUsedMask for read-write ones. The three write-only entries
            ' are the exception: the two INT_LATCHED_CLR entries and CAL_REQUEST carry a nonzero
            ' WriteMask over an empty BitsUsedMask.
            .ReadMask = 255
            .WriteMask = 0
            ' FullAddress is the block base plus the register's offset in the low byte. The config
            ' block starts at 58880 (0xE600) and the monitoring block at 59136 (0xE700), so
            ' STATUS1 is 58880 + 8 here and 59136 + 8 there. Config offsets run up to 254 (59134),
            ' and an offset of 256 or more would land on monitoring block addresses.
            .FullAddress = 58880
            ' ReadWriteAttribute agrees with the masks in every entry. 0 goes with WriteMask 0. 1
            ' goes with ReadMask and WriteMask both equal to BitsUsedMask. 2 goes with
            ' BitsUsedMask and ReadMask both 0 (INT_LATCHED_CLR, CAL_REQUEST). Changing one of
            ' these without the others makes an entry contradict itself.
            .ReadWriteAttribute = 0
            ' RegisterType follows the offset range the same way in both blocks: 0 below 0x10, 1
            ' for 0x10–0x1F, 2 for 0x20–0x3F, 3 for 0x40–0x4F, 4 for 0x50–0xDF, 5 for 0xE0–0xEF
            ' and 6 for 0xF0–0xFF. A register added at a new offset should take the type of its
            ' range to keep that pattern.
            .RegisterType = 0
        End With
        ' The list keeps insertion order and nothing here sorts it or drops duplicates. A new
        ' register has to be inserted at its address position by hand to keep each block in
        ' ascending order.
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "REVISION2"
            ' REVISION2 is the only one of the four REVISION entries marked PMIC_CONSTANT instead
            ' of PMIC_REALPIN. This holds in both blocks.
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 58881
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "REVISION3"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 58882
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "REVISION4"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 58883
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "PERPH_TYPE"
            ' PMIC_CONSTANT appears on REVISION2, PERPH_TYPE, PERPH_SUBTYPE and the config block's
            ' TRIM_NUM, and all of them are read-only. The monitoring block's TRIM_NUM has the
            ' same masks and access as the config one but an empty Attributes string. A read-only
            ' entry therefore does not always carry PMIC_CONSTANT.
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = 41
            .DefaultValueIPCAT = 41
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 58884
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "PERPH_SUBTYPE"
            .Attributes = "PMIC_CONSTANT"
            ' PERPH_SUBTYPE is 7 here and 8 in the monitoring block, while PERPH_TYPE is 41 in
            ' both. The subtype is the only default that tells the two blocks apart.
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 58885
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "STATUS1"
            .Attributes = ""
            ' The monitoring STATUS1 has the same mask of 231 but a default of 0. With a default
            ' of 2, this entry is one of the shared-name registers whose reset value differs
            ' between the two blocks. PERPH_SUBTYPE and TRIM_NUM differ in the same way.
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            ' Mask 231 (binary 11100111) leaves bits 3 and 4 out. The default 2 sets only bit 1.
            .BitsUsedMask = 231
            .ReadMask = 231
            .WriteMask = 0
            ' No entries exist for 58886 and 58887, so the addresses have gaps and a lookup by
            ' address can find nothing.
            .FullAddress = 58888
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "STATUS2"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' STATUS2 uses bits 0–6 (mask 127). It matches the monitoring STATUS2 in both mask and
            ' default.
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 0
            .FullAddress = 58889
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "STATUS3"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' STATUS3 and STATUS4 both use all eight bits. The config block's status group
            ' therefore covers offsets 0x08–0x0C with no gaps. The monitoring block skips 0x0A.
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 58890
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "STATUS4"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 58891
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "STATUS5"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 0
            .FullAddress = 58892
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            ' Only bits 3 and 4 are used (mask 24), and both are set by default. The AHC_CTL and
            ' EPM_CFG scope expressions refer to this register by name.
            .No_Doc = True
            ' The scope strings elsewhere write this name followed by a double underscore and a
            ' field name, as in HW_STATUS__AHC_PRESENT_PS. This list holds registers only, not
            ' fields, so the text before the double underscore is the part that has to match a
            ' Name here.
            .Name = "HW_STATUS"
            .Attributes = ""
            .DefaultValue = 24
            .DefaultValueIPCAT = 24
            .RegisterValue = 0
            .BitsUsedMask = 24
            .ReadMask = 24
            ' HW_STATUS is read-only in both blocks, with WriteMask 0 and ReadWriteAttribute 0.
            ' Its value reaches the scope expressions only by being read.
            .WriteMask = 0
            .FullAddress = 58893
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "INT_RT_STS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Config block interrupt registers use bit 1 only (mask 2). INT_MID_SEL uses bits 0–1,
            ' and INT_PRIORITY and INT_SELF_CLEARING use bit 0. The monitoring block's interrupt
            ' registers use bits 0–6 instead.
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 0
            .FullAddress = 58896
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "INT_SET_TYPE"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            ' From INT_SET_TYPE on, the interrupt configuration entries are read-write on the same
            ' bit 1 they read. INT_RT_STS, INT_LATCHED_STS and INT_PENDING_STS are the read-only
            ' ones in this group, and INT_LATCHED_CLR is the write-only one.
            .WriteMask = 2
            .FullAddress = 58897
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            ' INT_POLARITY_HIGH and INT_POLARITY_LOW are separate entries at consecutive addresses
            ' with identical masks. Nothing in their Attributes ties them together the way
            ' PMIC_CLR_MASK ties INT_EN_CLR to INT_EN_SET.
            .Name = "INT_POLARITY_HIGH"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 2
            .FullAddress = 58898
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "INT_POLARITY_LOW"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 2
            .FullAddress = 58899
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "INT_LATCHED_CLR"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Write-only. Nothing is readable (BitsUsedMask and ReadMask are 0), and only bit 1,
            ' the same bit as the other interrupt registers here, can be written.
            .BitsUsedMask = 0
            .ReadMask = 0
            .WriteMask = 2
            .FullAddress = 58900
            .ReadWriteAttribute = 2
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "INT_EN_SET"
            ' In both blocks INT_EN_SET sits directly before INT_EN_CLR, at offsets 0x15 and 0x16.
            ' Only the CLR entry names its partner. A search for entries that point at INT_EN_SET
            ' finds INT_EN_CLR, but INT_EN_SET's own attribute names no other register.
            .Attributes = "PMIC_SET_MASK"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 2
            .FullAddress = 58901
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            ' PMIC_CLR_MASK names INT_EN_SET, the entry just before it, which carries
            ' PMIC_SET_MASK. Both use the same mask. Renaming INT_EN_SET would leave this
            ' attribute naming a register that no longer exists in the block.
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 2
            .FullAddress = 58902
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "INT_LATCHED_STS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 0
            ' Offset 0x17 (58903 here, 59159 in the monitoring block) has no entry in either
            ' block. INT_LATCHED_STS therefore follows INT_EN_CLR after a one-address gap.
            .FullAddress = 58904
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "INT_PENDING_STS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 0
            .FullAddress = 58905
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "INT_MID_SEL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' INT_MID_SEL (mask 3, bits 0–1) and INT_PRIORITY (mask 1, bit 0) have the same mask
            ' and default in both blocks. Only the registers that hold one bit per interrupt
            ' change width between the blocks, from 2 here to 127 there.
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 58906
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "INT_PRIORITY"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 0x1C (58908) has no entry. The config block's interrupt group therefore ends
            ' at 0x1D with INT_SELF_CLEARING after a one-address gap, while the monitoring block's
            ' group ends at this offset, 0x1B.
            .FullAddress = 58907
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "INT_SELF_CLEARING"
            .Attributes = ""
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 0
            ' Read-only, with a default of 1, at offset 0x1D. The monitoring block has no entry at
            ' its matching address.
            .FullAddress = 58909
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "AHC_CTL0"
            ' The PMIC_SCOPE expression begins with the name of this block's HW_STATUS register,
            ' so renaming HW_STATUS would leave all nine AHC_CTL scopes naming nothing. Attributes
            ' in these strings are separated by ", ", and each is either a bare key or key=value.
            .Attributes = "PMIC_SCOPE=(HW_STATUS__AHC_PRESENT_PS>0), PMIC_ARRAY"
            ' The first four AHC_CTL entries have nonzero defaults (164, 167, 37 and 66), and
            ' AHC_CTL4 to AHC_CTL8 default to 0. In binary 164 is 10100100 and 167 is 10100111, so
            ' AHC_CTL0 and AHC_CTL1 differ only in bits 0 and 1.
            .DefaultValue = 164
            .DefaultValueIPCAT = 164
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            ' All nine AHC_CTL entries are read-write over eight bits, and none carries
            ' PMIC_LOCKEDBYBIT. EPM_CFG shares their PMIC_ARRAY and PMIC_SCOPE keys but is also
            ' locked by LOCKBIT_D1. Sharing the array keys therefore does not mean sharing the
            ' lock.
            .WriteMask = 255
            ' AHC_CTL0 to AHC_CTL8 fill the consecutive addresses 58912–58920 (offsets 0x20–0x28),
            ' and all nine carry the same attribute string.
            .FullAddress = 58912
            .ReadWriteAttribute = 1
            ' First RegisterType 2 entry, at offset 0x20.
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "AHC_CTL1"
            .Attributes = "PMIC_SCOPE=(HW_STATUS__AHC_PRESENT_PS>0), PMIC_ARRAY"
            .DefaultValue = 167
            .DefaultValueIPCAT = 167
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 58913
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "AHC_CTL2"
            .Attributes = "PMIC_SCOPE=(HW_STATUS__AHC_PRESENT_PS>0), PMIC_ARRAY"
            .DefaultValue = 37
            .DefaultValueIPCAT = 37
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 58914
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "AHC_CTL3"
            .Attributes = "PMIC_SCOPE=(HW_STATUS__AHC_PRESENT_PS>0), PMIC_ARRAY"
            .DefaultValue = 66
            .DefaultValueIPCAT = 66
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 58915
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "AHC_CTL4"
            .Attributes = "PMIC_SCOPE=(HW_STATUS__AHC_PRESENT_PS>0), PMIC_ARRAY"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 58916
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "AHC_CTL5"
            .Attributes = "PMIC_SCOPE=(HW_STATUS__AHC_PRESENT_PS>0), PMIC_ARRAY"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 58917
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "AHC_CTL6"
            .Attributes = "PMIC_SCOPE=(HW_STATUS__AHC_PRESENT_PS>0), PMIC_ARRAY"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 58918
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "AHC_CTL7"
            .Attributes = "PMIC_SCOPE=(HW_STATUS__AHC_PRESENT_PS>0), PMIC_ARRAY"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 58919
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "AHC_CTL8"
            .Attributes = "PMIC_SCOPE=(HW_STATUS__AHC_PRESENT_PS>0), PMIC_ARRAY"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 58920
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            ' Last entry of the AHC run. The next address used is 58928, so 58922–58927 have no
            ' entries.
            .Name = "PBUS_WRITE_SYNC_CTL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            ' Offset 0x29 is 58880 + 41. This entry keeps RegisterType 2 like the AHC run before
            ' it but carries neither PMIC_SCOPE nor PMIC_ARRAY. It uses bits 0–2 (mask 7),
            ' read-write, with a default of 0.
            .FullAddress = 58921
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "VREG_FORCE_EN"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' The *_FORCE_EN group at 0x30–0x33 uses only bit 7 (mask 128), except
            ' EXT_CTRL2_FORCE_EN, which uses bits 6 and 7 (mask 192). All four default to 0.
            ' VREG_FORCE_EN is the only one of the four with No_Doc True.
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 128
            .FullAddress = 58928
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "EXT_CTRL1_FORCE_EN"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 128
            .FullAddress = 58929
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "EXT_CTRL2_FORCE_EN"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 192
            .ReadMask = 192
            .WriteMask = 192
            .FullAddress = 58930
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "FLASH_ON_FORCE_EN"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 128
            .FullAddress = 58931
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "FLASH_OVHD_CTL"
            .Attributes = ""
            ' 13 is 1101, inside mask 15 (bits 0–3). Offset 0x35 (58933) after this entry has no
            ' entry, so EXT_CTRL_FOLLOW sits at 58934.
            .DefaultValue = 13
            .DefaultValueIPCAT = 13
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 58932
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "EXT_CTRL_FOLLOW"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            .FullAddress = 58934
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VPH_CLIENT_EN"
            .Attributes = ""
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            ' Mask 195 (11000011) covers bits 0, 1, 6 and 7. The default 1 sets bit 0 only.
            .BitsUsedMask = 195
            .ReadMask = 195
            .WriteMask = 195
            .FullAddress = 58935
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VPH_CLIENT_LB"
            ' PMIC_LATCHED_WRITE names the partner register at the next address (VPH_CLIENT_UB at
            ' 58937). Every such pair in this file puts the attribute only on the lower address,
            ' and the partner carries no PMIC_LATCHED_WRITE of its own.
            .Attributes = "PMIC_LATCHED_WRITE=VPH_CLIENT_UB"
            ' Each LB/UB pair spans thirteen used bits, eight in the LB and five in the UB. The
            ' defaults, LB then UB, are: VPH_CLIENT 224/12, VOUT 192/11, VOUT_EXT_CTRL1 32/14,
            ' VOUT_EXT_CTRL2 224/12 and VOUT_FLASH_INIT 192/13. VPH_CLIENT and VOUT_EXT_CTRL2
            ' share the same pair of defaults.
            .DefaultValue = 224
            .DefaultValueIPCAT = 224
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 58936
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VPH_CLIENT_UB"
            .Attributes = ""
            ' 12 is 01100, inside the five used bits. Nothing in this entry points back to
            ' VPH_CLIENT_LB. Finding the LB for a given UB means searching the block for an entry
            ' whose PMIC_LATCHED_WRITE value equals this Name.
            .DefaultValue = 12
            .DefaultValueIPCAT = 12
            .RegisterValue = 0
            ' Upper halves of LB/UB pairs use only the low five bits (mask 31), while their lower
            ' partners use all eight.
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            .FullAddress = 58937
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VPH_CLIENT_MODE_CTRL"
            .Attributes = ""
            ' The *_MODE_CTRL entries use mask 7, except ASM_MODE_CTRL, which uses mask 3 with a
            ' default of 2. VPH_CLIENT_MODE_CTRL, VOUT_MODE_CTRL, EXT_CTRL1_MODE_CTRL and
            ' EXT_CTRL2_MODE_CTRL default to 6 (110), and FLASH_MODE_CTRL defaults to 7 (111).
            .DefaultValue = 6
            .DefaultValueIPCAT = 6
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            ' Offsets 0x3B–0x3F (58939–58943) have no entries. The RegisterType 2 range ends here,
            ' and VOUT_LB opens type 3 at 0x40.
            .FullAddress = 58938
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VOUT_LB"
            ' Same pairing as VPH_CLIENT: VOUT_LB at 58944 names VOUT_UB at 58945.
            .Attributes = "PMIC_LATCHED_WRITE=VOUT_UB"
            .DefaultValue = 192
            .DefaultValueIPCAT = 192
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 58944
            .ReadWriteAttribute = 1
            ' First RegisterType 3 entry, at offset 0x40.
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VOUT_UB"
            .Attributes = ""
            .DefaultValue = 11
            .DefaultValueIPCAT = 11
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            .FullAddress = 58945
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            ' VSET_VALID_LB/UB have the same mask shape as the LB/UB pairs (255 and 31), but they
            ' are read-only and carry no PMIC_LATCHED_WRITE.
            .Name = "VSET_VALID_LB"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 58946
            .ReadWriteAttribute = 0
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VSET_VALID_UB"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 0
            .FullAddress = 58947
            .ReadWriteAttribute = 0
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VOUT_MODE_CTRL"
            .Attributes = ""
            .DefaultValue = 6
            .DefaultValueIPCAT = 6
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            ' Offset 0x44 (58948) is skipped between VSET_VALID_UB and VOUT_MODE_CTRL. 0x47 and
            ' 0x49 are skipped further on, so the 16 offsets 0x40–0x4F hold thirteen entries.
            .FullAddress = 58949
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VREG_EN"
            ' VREG_EN and PD_CTL each use only bit 7. VREG_FORCE_EN at 0x30 and PD_CTL_FORCE_EN at
            ' 0x84 use the same single bit, mask 128.
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 128
            .FullAddress = 58950
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "PD_CTL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 128
            .FullAddress = 58952
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VOUT_EXT_CTRL1_LB"
            .Attributes = "PMIC_LATCHED_WRITE=VOUT_EXT_CTRL1_UB"
            ' 32 is 00100000. Among the LB entries this is the only default with bits 6 and 7 both
            ' clear; the other LB defaults are 224 or 192.
            .DefaultValue = 32
            .DefaultValueIPCAT = 32
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 58954
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VOUT_EXT_CTRL1_UB"
            .Attributes = ""
            .DefaultValue = 14
            .DefaultValueIPCAT = 14
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            .FullAddress = 58955
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VOUT_EXT_CTRL2_LB"
            .Attributes = "PMIC_LATCHED_WRITE=VOUT_EXT_CTRL2_UB"
            .DefaultValue = 224
            .DefaultValueIPCAT = 224
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 58956
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VOUT_EXT_CTRL2_UB"
            .Attributes = ""
            .DefaultValue = 12
            .DefaultValueIPCAT = 12
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            .FullAddress = 58957
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VOUT_FLASH_INIT_LB"
            .Attributes = "PMIC_LATCHED_WRITE=VOUT_FLASH_INIT_UB"
            .DefaultValue = 192
            .DefaultValueIPCAT = 192
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 58958
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VOUT_FLASH_INIT_UB"
            .Attributes = ""
            .DefaultValue = 13
            .DefaultValueIPCAT = 13
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            .FullAddress = 58959
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "FLASH_MODE_CTRL"
            .Attributes = ""
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 58960
            .ReadWriteAttribute = 1
            ' RegisterType 4 runs from this entry at offset 0x50 up to PERPH_RESET_CTL4 at 0xDB.
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "EXT_CTRL1_MODE_CTRL"
            .Attributes = ""
            .DefaultValue = 6
            .DefaultValueIPCAT = 6
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 58961
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "EXT_CTRL2_MODE_CTRL"
            .Attributes = ""
            .DefaultValue = 6
            .DefaultValueIPCAT = 6
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 58962
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "EXT_CTRL2_OVHD_CTRL"
            .Attributes = ""
            .DefaultValue = 178
            .DefaultValueIPCAT = 178
            .RegisterValue = 0
            ' Mask 254 leaves bit 0 out. The default 178 (10110010) keeps bit 0 clear.
            .BitsUsedMask = 254
            .ReadMask = 254
            .WriteMask = 254
            .FullAddress = 58963
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "FLASH_HDRM_FORCE_CTRL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' The three *_HDRM_FORCE_CTRL entries at 0x54–0x56 are identical apart from Name and
            ' FullAddress: bits 0–1, read-write, default 0, no attributes.
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 58964
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "RGB_HDRM_FORCE_CTRL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 58965
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "HR_HDRM_FORCE_CTRL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 58966
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "WARMUP_DLY_SEL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 128
            .FullAddress = 58967
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "VOUT_AUTO_DERATE_EN"
            ' PMIC_LOCKEDBYBIT names its lock register as plain text, here LOCKBIT_D1 at 59089
            ' further down this block. The text must match that entry's Name exactly.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' This is the lowest address that carries PMIC_LOCKEDBYBIT. LOCKBIT_D1 comes 121
            ' addresses later and also later in list order. Code that resolves the lock by Name
            ' while walking the list front to back will reach this reference before the lock
            ' register itself.
            .FullAddress = 58968
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VOTE_PRIORITY"
            .Attributes = ""
            .DefaultValue = 3
            .DefaultValueIPCAT = 3
            .RegisterValue = 0
            ' Bits 0–4 are used (mask 31). The default 3 sets bits 0 and 1.
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            .FullAddress = 58969
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ZCX_OFFSET_SEL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            .FullAddress = 58970
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "CFG_TEMP_SEL"
            .Attributes = ""
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' Offsets 0x5C–0x5E (58972–58974) have no entries, so STEPPER_EXT_CTRL2_VOUT_CTL
            ' follows at 58975.
            .FullAddress = 58971
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "STEPPER_EXT_CTRL2_VOUT_CTL"
            .Attributes = ""
            .DefaultValue = 5
            .DefaultValueIPCAT = 5
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 58975
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "STEPPER_SS_CTL"
            .Attributes = ""
            .DefaultValue = 129
            .DefaultValueIPCAT = 129
            .RegisterValue = 0
            ' Mask 135 (10000111) covers bits 0–2 and 7. The default 129 sets bits 0 and 7.
            .BitsUsedMask = 135
            .ReadMask = 135
            .WriteMask = 135
            .FullAddress = 58976
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "STEPPER_VOUT_CTL"
            .Attributes = ""
            ' This entry has the same mask 135 and default 129 as STEPPER_SS_CTL just before it.
            ' STEPPER_FLASH_CTL after it drops to bits 0–2 (mask 7) with a default of 2.
            .DefaultValue = 129
            .DefaultValueIPCAT = 129
            .RegisterValue = 0
            .BitsUsedMask = 135
            .ReadMask = 135
            .WriteMask = 135
            .FullAddress = 58977
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "STEPPER_FLASH_CTL"
            .Attributes = ""
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 58978
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VOUT_MIN0"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            ' VOUT_MIN0 and VOUT_MIN1 are read-only full bytes at 0x64 and 0x65. Offset 0x63
            ' before them and 0x66 after them have no entries.
            .WriteMask = 0
            .FullAddress = 58980
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "VOUT_MIN1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 58981
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "FAULT_CFG"
            .Attributes = ""
            .DefaultValue = 6
            .DefaultValueIPCAT = 6
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 58983
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ULS_VSET_LSB"
            ' Holds two attributes. The entry is locked by LOCKBIT_D1 and is also the lower half
            ' of a latched pair with ULS_VSET_MSB at the next address.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1, PMIC_LATCHED_WRITE=ULS_VSET_MSB"
            .DefaultValue = 160
            .DefaultValueIPCAT = 160
            .RegisterValue = 0
            ' Only bits 5–7 are used (mask 224). The default 160 sets bits 5 and 7, and
            ' LLS_VSET_LSB's default 192 sets bits 6 and 7.
            .BitsUsedMask = 224
            .ReadMask = 224
            .WriteMask = 224
            .FullAddress = 58984
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            ' ULS_VSET_MSB carries only PMIC_LOCKEDBYBIT; the PMIC_LATCHED_WRITE link sits on
            ' ULS_VSET_LSB alone. The pair spans eight used bits, three in the LSB (bits 5–7) and
            ' five here (bits 0–4), against thirteen for the LB/UB pairs.
            .Name = "ULS_VSET_MSB"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 15
            .DefaultValueIPCAT = 15
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            .FullAddress = 58985
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "LLS_VSET_LSB"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1, PMIC_LATCHED_WRITE=LLS_VSET_MSB"
            .DefaultValue = 192
            .DefaultValueIPCAT = 192
            .RegisterValue = 0
            .BitsUsedMask = 224
            .ReadMask = 224
            .WriteMask = 224
            .FullAddress = 58986
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "LLS_VSET_MSB"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' This pair has the same masks as the ULS pair, 224 and 31, but different defaults:
            ' 192/11 here against 160/15 for ULS.
            .DefaultValue = 11
            .DefaultValueIPCAT = 11
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            .FullAddress = 58987
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "PSTG_SEL_BCK"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 34
            .DefaultValueIPCAT = 34
            .RegisterValue = 0
            ' Mask 251 leaves out only bit 2. The default 34 (00100010) stays inside it.
            .BitsUsedMask = 251
            .ReadMask = 251
            .WriteMask = 251
            .FullAddress = 58988
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "PSTG_SEL_BCK2"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 173
            .DefaultValueIPCAT = 173
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 58989
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "RGB_HR_VOUT_MAX"
            .Attributes = ""
            .DefaultValue = 110
            .DefaultValueIPCAT = 110
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 0x6E. The next offset, 0x6F (58991), has no entry. Unlike its locked
            ' neighbours PSTG_SEL_BCK and PSTG_SEL_BCK2, this full-byte read-write entry carries
            ' no PMIC_LOCKEDBYBIT and has No_Doc False.
            .FullAddress = 58990
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "STATUS_DEB_CTL"
            .Attributes = ""
            .DefaultValue = 17
            .DefaultValueIPCAT = 17
            .RegisterValue = 0
            ' Mask 51 (00110011) covers bits 0, 1, 4 and 5. The default 17 sets bits 0 and 4.
            .BitsUsedMask = 51
            .ReadMask = 51
            .WriteMask = 51
            .FullAddress = 58992
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "CAL_STATUS1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Read-only. Mask 241 covers bit 0 and bits 4–7.
            .BitsUsedMask = 241
            .ReadMask = 241
            .WriteMask = 0
            .FullAddress = 58993
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "CAL_STATUS2"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 248 (11111000) covers bits 3–7. CAL_CTL2 at 59006 uses the same mask.
            .BitsUsedMask = 248
            .ReadMask = 248
            .WriteMask = 0
            .FullAddress = 58994
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            ' The *_CAL_VALUE entries at 58995–59003 are all read-only, with WriteMask 0.
            .Name = "VEA1_GM_TRIM_CAL_VALUE"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Each *_CAL_VALUE mask matches the mask of its trim in the 0xF0 range. The mask is 15
            ' for VEA1_GM_TRIM, ISNS_TRIM_BCK, ISNS_TRIM_BST, ZCX_TRIM, RAMP_TRIM and
            ' SEL_REF_RAMP, and 7 for the three *_OFFSET_TRIM entries. The trim's name is this
            ' name without _CAL_VALUE, except that SEL_REF_RAMP_CAL_VALUE pairs with
            ' SEL_REF_RAMP_TRIM. Changing a trim's width without changing its *_CAL_VALUE breaks
            ' this match.
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            .FullAddress = 58995
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ISNS_TRIM_BCK_CAL_VALUE"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            .FullAddress = 58996
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ISNS_TRIM_BST_CAL_VALUE"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            .FullAddress = 58997
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ZCX_TRIM_CAL_VALUE"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            .FullAddress = 58998
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "RAMP_TRIM_CAL_VALUE"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            .FullAddress = 58999
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "SEL_REF_RAMP_CAL_VALUE"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            .FullAddress = 59000
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "VHIGH_OFFSET_TRIM_CAL_VALUE"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' VHIGH comes before VLOW here, while in the trim range VLOW_OFFSET_TRIM (59129) comes
            ' before VHIGH_OFFSET_TRIM (59130). SEL_VREF_TRIM also sits among the trims with no
            ' *_CAL_VALUE of its own. Pairing the two groups by list position or by a fixed
            ' address distance therefore gives the wrong partners, while pairing by name works
            ' apart from the SEL_REF_RAMP case.
            .FullAddress = 59001
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "VLOW_OFFSET_TRIM_CAL_VALUE"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            .FullAddress = 59002
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "VEXIT_OFFSET_TRIM_CAL_VALUE"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            .FullAddress = 59003
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "CAL_TIMER_CTL"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 18
            .DefaultValueIPCAT = 18
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 59004
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "CAL_CTL1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 243 (11110011) leaves bits 2 and 3 out. The default 0 sets nothing.
            .BitsUsedMask = 243
            .ReadMask = 243
            .WriteMask = 243
            .FullAddress = 59005
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "CAL_CTL2"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 248
            .ReadMask = 248
            .WriteMask = 248
            .FullAddress = 59006
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            ' Write-only like INT_LATCHED_CLR, with ReadMask 0. Only bit 7 can be written, and the
            ' entry is still locked by LOCKBIT_D1.
            .Name = "CAL_REQUEST"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 0
            .ReadMask = 0
            .WriteMask = 128
            .FullAddress = 59007
            .ReadWriteAttribute = 2
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "OL_SS_CONFIG"
            .Attributes = ""
            .DefaultValue = 18
            .DefaultValueIPCAT = 18
            .RegisterValue = 0
            ' Mask 159 (10011111) covers bits 0–4 and bit 7. The default 18 (00010010) sets bits 1
            ' and 4. OL_SS_CONFIG has no PMIC_LOCKEDBYBIT, while OL_SS_REF_CTL after it is locked
            ' by LOCKBIT_D1.
            .BitsUsedMask = 159
            .ReadMask = 159
            .WriteMask = 159
            .FullAddress = 59008
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "OL_SS_REF_CTL"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 47
            .DefaultValueIPCAT = 47
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 59009
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "PWM_OVERWRITE_CTL"
            ' The only entry in this file locked by LOCKBIT_D2.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D2"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 63
            .ReadMask = 63
            .WriteMask = 63
            .FullAddress = 59010
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "PD_CTL_FORCE_EN"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 128
            ' Offset 0x83 (59011) has no entry. PD_CTL_FORCE_EN and FAULT_INT_CFG after it carry
            ' no lock attribute, unlike PWM_OVERWRITE_CTL before them.
            .FullAddress = 59012
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "FAULT_INT_CFG"
            .Attributes = ""
            ' 14 is 1110, setting bits 1–3 of the four used. FAULT_CFG at 58983 has the same mask
            ' 15 with a default of 6 (0110).
            .DefaultValue = 14
            .DefaultValueIPCAT = 14
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' Offsets 0x86–0x8A (59014–59018) have no entries, so BROADCAST_CFG follows at 0x8B.
            .FullAddress = 59013
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = False
            .Name = "BROADCAST_CFG"
            .Attributes = ""
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            ' Mask 217 (11011001) covers bits 0, 3, 4, 6 and 7.
            .BitsUsedMask = 217
            .ReadMask = 217
            .WriteMask = 217
            .FullAddress = 59019
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "PWM_CONFIG"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 4 uses bit 2 alone, so the only nonzero value this entry can hold within its
            ' mask is 4.
            .BitsUsedMask = 4
            .ReadMask = 4
            .WriteMask = 4
            .FullAddress = 59020
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "PFM_CONFIG3"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' PFM_CONFIG3 sits at 0x8D, before PFM_CONFIG at 0x8E and PFM_CONFIG2 at 0x8F. The
            ' list follows address order, not the number in the name.
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 59021
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "PFM_CONFIG"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 73
            .DefaultValueIPCAT = 73
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 59022
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "PFM_CONFIG2"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 24
            .DefaultValueIPCAT = 24
            .RegisterValue = 0
            ' Mask 252 (11111100) leaves bits 0 and 1 out. The default 24 (00011000) sets bits 3
            ' and 4.
            .BitsUsedMask = 252
            .ReadMask = 252
            .WriteMask = 252
            .FullAddress = 59023
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "TON_CONFIG"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' Mask 63 covers bits 0–5, the same width as MODULATOR_CONFIG and PWM_OVERWRITE_CTL.
            ' The default 21 (010101) sets bits 0, 2 and 4.
            .DefaultValue = 21
            .DefaultValueIPCAT = 21
            .RegisterValue = 0
            .BitsUsedMask = 63
            .ReadMask = 63
            .WriteMask = 63
            .FullAddress = 59024
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "BLANK_CONFIG"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 73
            .DefaultValueIPCAT = 73
            .RegisterValue = 0
            ' Mask 207 (11001111) leaves bits 4 and 5 out. The default 73 (01001001) sets bits 0,
            ' 3 and 6. PFM_CONFIG, three entries earlier, has the same default over all eight
            ' bits.
            .BitsUsedMask = 207
            .ReadMask = 207
            .WriteMask = 207
            .FullAddress = 59025
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "MODULATOR_CONFIG"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 63
            .ReadMask = 63
            .WriteMask = 63
            .FullAddress = 59026
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "DISABLE_PASS_MODE"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' The default 128 sets the single used bit 7. DISABLE_PASS_MODE is the only mask-128
            ' entry in this file with a nonzero default.
            .DefaultValue = 128
            .DefaultValueIPCAT = 128
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 128
            .FullAddress = 59027
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "EPM_CFG"
            ' The key order differs from the AHC entries: PMIC_ARRAY comes first here and
            ' PMIC_LOCKEDBYBIT last. Code reading these strings cannot rely on key order.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(HW_STATUS__EPM_PRESENT_PS>0), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' Offsets 0x94–0x96 (59028–59030) before EPM_CFG and 0x98–0x9F (59032–59039) after it
            ' have no entries. ASM_MODE_CTRL resumes at 0xA0.
            .FullAddress = 59031
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ASM_MODE_CTRL"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 59040
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ASM_MODE_OVERRIDE_EN"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 128
            ' Offsets 0xA2–0xAF (59042–59055) have no entries. Within the config block's type 4
            ' range, only the gap 0xC1–0xD0 is longer.
            .FullAddress = 59041
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "DTEST_STS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            ' DTEST_STS is read-only over bits 0–3 and carries no lock attribute. PBS_GP_TRIGGER
            ' next to it is read-write and locked by LOCKBIT_D1.
            .WriteMask = 0
            .FullAddress = 59056
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "PBS_GP_TRIGGER"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            ' Offsets 0xB2–0xB7 (59058–59063) have no entries, so COMP_CONFIG1 follows at 0xB8.
            .FullAddress = 59057
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "COMP_CONFIG1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' COMP_CONFIG1 and COMP_CONFIG2 use five bits (mask 31) and COMP_CONFIG3 uses four
            ' (mask 15). Their defaults are 21, 11 and 5, and all three are locked by LOCKBIT_D1.
            .DefaultValue = 21
            .DefaultValueIPCAT = 21
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            .FullAddress = 59064
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "COMP_CONFIG2"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 11
            .DefaultValueIPCAT = 11
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            .FullAddress = 59065
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "COMP_CONFIG3"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 5
            .DefaultValueIPCAT = 5
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 59066
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "GEN_LVL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' Offset 0xBB (59067) has no entry. GEN_LVL and VREG_PD carry no lock attribute, while
            ' COMP_CONFIG1–3 before them and RGB_HR_DEB and CHICKEN_BITS after them are locked by
            ' LOCKBIT_D1.
            .FullAddress = 59068
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "VREG_PD"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 59069
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "RGB_HR_DEB"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 10
            .DefaultValueIPCAT = 10
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 59070
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "CHICKEN_BITS"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' This entry uses the single bit 0 with a default of 1. Like INT_SELF_CLEARING and the
            ' monitoring ILIM_S1_S2_EN, it starts with its only used bit set.
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            .FullAddress = 59071
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "DISABLE_BOB"
            ' The only entry in this file locked by LOCKBIT_D3.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D3"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 128
            ' Offsets 0xC1–0xD0 (59073–59088) have no entries, so the lock registers start 17
            ' addresses after DISABLE_BOB.
            .FullAddress = 59072
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            ' LOCKBIT_D1, D2 and D3 sit at offsets 0xD1–0xD3 and carry PMIC_WRITE_ONCE. Other
            ' entries refer to them by name through PMIC_LOCKEDBYBIT, so renaming one leaves those
            ' strings naming nothing in the block.
            .Name = "LOCKBIT_D1"
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Each LOCKBIT entry uses bits 0–1 (mask 3), is read-write in its masks and defaults
            ' to 0. PMIC_WRITE_ONCE appears only in Attributes; WriteMask and ReadWriteAttribute
            ' alone do not show it.
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 59089
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "LOCKBIT_D2"
            ' The monitoring block has no LOCKBIT_D2 or LOCKBIT_D3 of its own, so the D2 and D3
            ' names used by PWM_OVERWRITE_CTL and DISABLE_BOB resolve only within BOB2_CONFIG.
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 59090
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "LOCKBIT_D3"
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 59091
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ILLEGAL_WRITE_STATUS"
            ' ILLEGAL_WRITE_STATUS sits at offset 0xD4, right after the lock registers, in both
            ' blocks: 59092 here and 59348 in monitoring. Its width here, three bits, equals the
            ' number of LOCKBIT entries in this block. The monitoring entry's single bit matches
            ' that block's single LOCKBIT_D1.
            .Attributes = "PMIC_LOCKBIT_STATUS"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Three bits (mask 7), read-write. The monitoring block's ILLEGAL_WRITE_STATUS uses a
            ' single bit.
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 59092
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offsets 0xD5–0xD7 have no entries. There is also no PERPH_RESET_CTL2: 0xD9 (59097)
            ' is skipped between CTL1 and CTL3.
            .FullAddress = 59096
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL3"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 5
            .DefaultValueIPCAT = 5
            .RegisterValue = 0
            ' Mask 5 (101) uses bits 0 and 2, and the default 5 sets both.
            .BitsUsedMask = 5
            .ReadMask = 5
            .WriteMask = 5
            .FullAddress = 59098
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL4"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offsets 0xDC–0xDF (59100–59103) have no entries before INT_TEST1 at 0xE0.
            .FullAddress = 59099
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "INT_TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Bits 6 and 7 here, while the monitoring block's INT_TEST1 uses bit 7 only.
            .BitsUsedMask = 192
            .ReadMask = 192
            .WriteMask = 192
            .FullAddress = 59104
            .ReadWriteAttribute = 1
            ' First RegisterType 5 entry, at offset 0xE0. The range ends with TEST_MODE_BLOCK_EN2
            ' at 0xEF.
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "INT_TEST_VAL"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 3 covers bits 0–1, one bit wider than the config interrupt registers' bit 1.
            ' The monitoring INT_TEST_VAL uses 127, the same bits 0–6 as that block's interrupt
            ' registers.
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 59105
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ATEST_LV1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 59106
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ATEST_LV2"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 59107
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ATEST_MV"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 51 (00110011) covers bits 0, 1, 4 and 5, the same mask STATUS_DEB_CTL uses.
            .BitsUsedMask = 51
            .ReadMask = 51
            .WriteMask = 51
            .FullAddress = 59108
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ASM_TEST_MODE_SEL"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            .FullAddress = 59109
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "DTEST1_CONFIG"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 59110
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "DTEST2_CONFIG"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' DTEST1_CONFIG to DTEST4_CONFIG default to 0, 64, 128 and 192, rising by 64 each
            ' time. Only bits 6 and 7 differ between them, as 00, 01, 10 and 11.
            .DefaultValue = 64
            .DefaultValueIPCAT = 64
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 59111
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "DTEST3_CONFIG"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 128
            .DefaultValueIPCAT = 128
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 59112
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "DTEST4_CONFIG"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 192
            .DefaultValueIPCAT = 192
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 59113
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "TEST_MODE_CONTROL"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 249 (11111001) leaves bits 1 and 2 out.
            .BitsUsedMask = 249
            .ReadMask = 249
            .WriteMask = 249
            .FullAddress = 59114
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "TEST_MODE_COMPARATOR_OVERRIDE_EN"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' The _EN entry sits at the lower address (0xEB) and TEST_MODE_COMPARATOR_OVERRIDE at
            ' 0xEC, both full read-write bytes. Unlike the LB/UB pairs, neither names the other in
            ' Attributes.
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 59115
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "TEST_MODE_COMPARATOR_OVERRIDE"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 59116
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "TEST_DIG_CTRL"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 59117
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "TEST_MODE_BLOCK_EN1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 59118
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "TEST_MODE_BLOCK_EN2"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 59119
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "TRIM_NUM"
            .Attributes = "PMIC_CONSTANT"
            ' TRIM_NUM defaults to 14 (1110) here and to 4 (0100) in the monitoring block, with
            ' the same mask 15 and the same read-only access in both.
            .DefaultValue = 14
            .DefaultValueIPCAT = 14
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            .FullAddress = 59120
            .ReadWriteAttribute = 0
            ' RegisterType 6 runs from this entry at offset 0xF0 to PWM_TO_PFM_TH_TRIM at 0xFE,
            ' the last config address.
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "VEA1_GM_TRIM"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' The default 8 (1000) sets only the top bit of the four used. ISNS_TRIM_BCK,
            ' ISNS_TRIM_BST, ZCX_TRIM, RAMP_TRIM and SEL_REF_RAMP_TRIM share this mask and
            ' default, while their *_CAL_VALUE entries default to 0.
            .DefaultValue = 8
            .DefaultValueIPCAT = 8
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 59121
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ISNS_TRIM_BCK"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 8
            .DefaultValueIPCAT = 8
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 59122
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ISNS_TRIM_BST"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 8
            .DefaultValueIPCAT = 8
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 59123
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ZCX_TRIM"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 8
            .DefaultValueIPCAT = 8
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 59124
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "SEL_VREF_TRIM"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 18
            .DefaultValueIPCAT = 18
            .RegisterValue = 0
            ' SEL_VREF_TRIM is the only five-bit trim here, with mask 31 and a default of 18
            ' (10010). It has no *_CAL_VALUE entry at 0x73–0x7B.
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            .FullAddress = 59125
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "RAMP_TRIM"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 8
            .DefaultValueIPCAT = 8
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 59126
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ISNS_TRIM_IOS"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            ' ISNS_TRIM_IOS, like SEL_VREF_TRIM and the two *_GAIN_TRIM entries, has no
            ' *_CAL_VALUE entry. Its three used bits default to 4 (100).
            .FullAddress = 59127
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "SEL_REF_RAMP_TRIM"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 8
            .DefaultValueIPCAT = 8
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 59128
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "VLOW_OFFSET_TRIM"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 3
            .DefaultValueIPCAT = 3
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 59129
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "VHIGH_OFFSET_TRIM"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 3
            .DefaultValueIPCAT = 3
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 59130
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "VEXIT_OFFSET_TRIM"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 59131
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ISNS_BST_GAIN_TRIM"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' The two *_GAIN_TRIM entries share mask 7 but have different defaults: 2 (010) for
            ' BST and 4 (100) for BCK.
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 59132
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "ISNS_BCK_GAIN_TRIM"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 59133
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 63
            .ParentPeripheralName = "BOB2_CONFIG"
            .No_Doc = True
            .Name = "PWM_TO_PFM_TH_TRIM"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' 59134 is 0xE6FE. 0xE6FF (59135) has no entry, so the next address in the list,
            ' 59136, is the monitoring block's base.
            .FullAddress = 59134
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            ' Start of the monitoring block, at base 59136 (0xE700), the first address after the
            ' config block's 256-address window. Registers sharing a name with the config block
            ' sit at the same offset here (REVISION1 0x00, STATUS1 0x08, HW_STATUS 0x0D,
            ' INT_RT_STS 0x10, LOCKBIT_D1 0xD1, TRIM_NUM 0xF0).
            .IPCAT_Id = 64
            ' Every entry from here on has ParentPeripheralName BOB2_MONITORING, IPCAT_Id 64 and a
            ' FullAddress of 59136 or more. Any one of these three fields tells a monitoring entry
            ' from a config entry.
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "REVISION1"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 59136
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "REVISION2"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 59137
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "REVISION3"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 59138
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "REVISION4"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 59139
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "PERPH_TYPE"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = 41
            .DefaultValueIPCAT = 41
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 59140
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "PERPH_SUBTYPE"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = 8
            .DefaultValueIPCAT = 8
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 59141
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "STATUS1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 231
            .ReadMask = 231
            .WriteMask = 0
            .FullAddress = 59144
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "STATUS2"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 0
            .FullAddress = 59145
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            ' This block has no STATUS3, so 59146 (offset 0x0A) has no entry.
            .Name = "STATUS4"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 59147
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "STATUS5"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 15 here against 127 for the config block's STATUS5, so a shared name does not
            ' mean a shared mask.
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            .FullAddress = 59148
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = True
            .Name = "HW_STATUS"
            .Attributes = ""
            ' This entry has the same mask and default as the config block's HW_STATUS. Renaming
            ' it would leave the four EPM_* scope strings in this block naming nothing here, even
            ' though the config block would still have a HW_STATUS.
            .DefaultValue = 24
            .DefaultValueIPCAT = 24
            .RegisterValue = 0
            .BitsUsedMask = 24
            .ReadMask = 24
            .WriteMask = 0
            .FullAddress = 59149
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "INT_RT_STS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Interrupt registers in this block use bits 0–6 (mask 127), not bit 1 alone. The
            ' block has no INT_SELF_CLEARING.
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 0
            .FullAddress = 59152
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "INT_SET_TYPE"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' With seven bits per interrupt register here, the all-ones value within the mask is
            ' 127. In the config block the same register's only settable value is 2.
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 127
            .FullAddress = 59153
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "INT_POLARITY_HIGH"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 127
            .FullAddress = 59154
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "INT_POLARITY_LOW"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 127
            .FullAddress = 59155
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "INT_LATCHED_CLR"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 0
            .ReadMask = 0
            ' Write-only, like the config block's INT_LATCHED_CLR, but over bits 0–6.
            .WriteMask = 127
            .FullAddress = 59156
            .ReadWriteAttribute = 2
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "INT_EN_SET"
            .Attributes = "PMIC_SET_MASK"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 127
            .FullAddress = 59157
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            ' PMIC_CLR_MASK=INT_EN_SET here names the monitoring INT_EN_SET at 59157, not the
            ' config entry at 58901. Only the name is shared, so resolving it needs
            ' ParentPeripheralName as well.
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 127
            .FullAddress = 59158
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "INT_LATCHED_STS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 0
            .FullAddress = 59160
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "INT_PENDING_STS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 0
            .FullAddress = 59161
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "INT_MID_SEL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 59162
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "INT_PRIORITY"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            .FullAddress = 59163
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "LMH_LVL0_SOURCE"
            .Attributes = ""
            ' The six LMH_* entries at 0x40–0x45 all use bits 0–3 (mask 15), read-write and
            ' unlocked. The defaults are 0, 10 and 12 for LVL0–LVL2, and 0, 0 and 4 for the _FLASH
            ' set.
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' Offsets jump from 0x1B to 0x40, so this block has no RegisterType 2 entries.
            .FullAddress = 59200
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "LMH_LVL1_SOURCE"
            .Attributes = ""
            .DefaultValue = 10
            .DefaultValueIPCAT = 10
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 59201
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "LMH_LVL2_SOURCE"
            .Attributes = ""
            .DefaultValue = 12
            .DefaultValueIPCAT = 12
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 59202
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "LMH_LVL0_SOURCE_FLASH"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 59203
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "LMH_LVL1_SOURCE_FLASH"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 59204
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "LMH_LVL2_SOURCE_FLASH"
            .Attributes = ""
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 59205
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "ILIM_DENSITY_TH"
            .Attributes = ""
            .DefaultValue = 32
            .DefaultValueIPCAT = 32
            .RegisterValue = 0
            ' Mask 48 covers bits 4 and 5. The default 32 sets bit 5.
            .BitsUsedMask = 48
            .ReadMask = 48
            .WriteMask = 48
            .FullAddress = 59206
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "FLASH_INT_BLANK"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' Offsets 0x47–0x51 (59207–59217) have no entries. FLASH_INT_BLANK at 0x52 is the
            ' first RegisterType 4 entry in this block.
            .FullAddress = 59218
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = True
            .Name = "CURRENT_TOO_HIGH2_TH"
            ' This LOCKBIT_D1 is the monitoring block's own entry at 59345, not the config block's
            ' at 59089. Both blocks use the same name.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 59219
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "CURRENT_TOO_HIGH2_CNT"
            .Attributes = ""
            .DefaultValue = 102
            .DefaultValueIPCAT = 102
            .RegisterValue = 0
            ' Mask 119 (01110111) leaves bits 3 and 7 out. The default 102 (01100110) stays inside
            ' it.
            .BitsUsedMask = 119
            .ReadMask = 119
            .WriteMask = 119
            .FullAddress = 59220
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            ' CURRENT_TOO_HIGH2_TH, CURRENT_TOO_HIGH1_TH and CURRENT_HIGH_TH all use bits 0–2
            ' (mask 7), with defaults 7, 6 and 6. Only the TOO_HIGH2 threshold is locked and has
            ' No_Doc True. Offset 0x55 is skipped before this entry, and 0x57–0x58 after it.
            .Name = "CURRENT_TOO_HIGH1_TH"
            .Attributes = ""
            .DefaultValue = 6
            .DefaultValueIPCAT = 6
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 59222
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "CURRENT_HIGH_TH"
            .Attributes = ""
            .DefaultValue = 6
            .DefaultValueIPCAT = 6
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 59225
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = False
            .Name = "ILIM_S1_S2_EN"
            .Attributes = ""
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offsets 0x5A–0x5B are skipped before this entry, and 0x5D–0xD0 (59229–59344) after
            ' it.
            .FullAddress = 59228
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = True
            .Name = "LOCKBIT_D1"
            ' This is the monitoring block's only lock register. Every PMIC_LOCKEDBYBIT in this
            ' block names LOCKBIT_D1, so no monitoring entry refers to a D2 or D3.
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 59345
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = True
            .Name = "ILLEGAL_WRITE_STATUS"
            .Attributes = "PMIC_LOCKBIT_STATUS"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' One bit here, against three in the config block's ILLEGAL_WRITE_STATUS.
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offsets 0xD2–0xD3 are skipped, so this entry keeps the same offset, 0xD4, as the
            ' config block's ILLEGAL_WRITE_STATUS.
            .FullAddress = 59348
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = True
            .Name = "INT_TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 128
            ' Offsets 0xD5–0xDF (59349–59359) have no entries.
            .FullAddress = 59360
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = True
            .Name = "INT_TEST_VAL"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 127
            .FullAddress = 59361
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = True
            .Name = "TRIM_NUM"
            .Attributes = ""
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            ' Offsets 0xE2–0xEF (59362–59375) have no entries, so RegisterType 5 in this block
            ' holds just INT_TEST1 and INT_TEST_VAL.
            .FullAddress = 59376
            .ReadWriteAttribute = 0
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = True
            .Name = "EPM_K_TRIM"
            ' The four EPM_* trims use the same scope expression as the config block's EPM_CFG.
            ' Here the expression refers to this block's own HW_STATUS at 59149.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1, PMIC_SCOPE=(HW_STATUS__EPM_PRESENT_PS>0), PMIC_ARRAY"
            ' All four EPM_* trims default to 128 (10000000), the top bit of eight. They are
            ' read-write, locked by this block's LOCKBIT_D1, and sit at consecutive offsets
            ' 0xF1–0xF4 right after TRIM_NUM.
            .DefaultValue = 128
            .DefaultValueIPCAT = 128
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 59377
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = True
            .Name = "EPM_OFFSET_TRIM"
            ' The key order here is PMIC_LOCKEDBYBIT, PMIC_SCOPE, PMIC_ARRAY. That is a third
            ' arrangement, after the AHC_CTL strings and EPM_CFG.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1, PMIC_SCOPE=(HW_STATUS__EPM_PRESENT_PS>0), PMIC_ARRAY"
            .DefaultValue = 128
            .DefaultValueIPCAT = 128
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 59378
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = True
            .Name = "EPM_TRIM_V"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1, PMIC_SCOPE=(HW_STATUS__EPM_PRESENT_PS>0), PMIC_ARRAY"
            .DefaultValue = 128
            .DefaultValueIPCAT = 128
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 59379
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        r = New BadgerRegister
        With r
            .IPCAT_Id = 64
            .ParentPeripheralName = "BOB2_MONITORING"
            .No_Doc = True
            .Name = "EPM_TRIM_I"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1, PMIC_SCOPE=(HW_STATUS__EPM_PRESENT_PS>0), PMIC_ARRAY"
            .DefaultValue = 128
            .DefaultValueIPCAT = 128
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' 59380 (0xE7F4) is the highest FullAddress in the list and belongs to the last entry
            ' added. Offsets 0xF5–0xFF of the monitoring block have no entries.
            .FullAddress = 59380
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lst.Add(r)

        ' The config entries come first, then the monitoring entries.
        Return lst
    End Function

End Class
