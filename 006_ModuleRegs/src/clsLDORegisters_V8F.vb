Imports System.Collections.Generic
Imports BadgerInterfaces.Interfaces

''' <summary>
''' Register map for three regulator peripherals: LDO01, LDO02 and LDO03. Each block holds the same
''' 69 registers in the same order and at the same offsets from its base, so the full list has 207
''' entries. The bases are 49408 (0xC100), 49664 (0xC200) and 49920 (0xC300), exactly 256 apart. For
''' example, VSET_LB sits at offset 64 in every block, giving 49472, 49728 and 49984.
''' </summary>
Public Class clsLDORegisters_V8F

    ''' <summary>
    ''' The one shared instance. GetRegs creates it on first use and returns the same object on
    ''' every later call, so all callers work on the same BadgerRegister objects and see each
    ''' other's RegisterValue changes.
    ''' </summary>
    Private Shared _Registers As clsLDORegisters_V8F
    ''' <summary>
    ''' Filled once by the constructor. Only the LDO01-style property setter below can replace it
    ''' afterwards.
    ''' </summary>
    Private _lstRegisters As List(Of IBadgerRegister)

    ''' <summary>
    ''' Builds the instance and its full list on the first call only. Later calls return that same
    ''' object, not a copy, so edits made to its registers stay until the list is replaced through
    ''' LDORegisters_V8.
    ''' </summary>
    Public Shared Function GetRegs() As clsLDORegisters_V8F
        If _Registers Is Nothing Then
            _Registers = New clsLDORegisters_V8F
        End If

        Return _Registers
    End Function

    ''' <summary>
    ''' Private, so GetRegs is the only way to obtain an instance, and callers share one list
    ''' instead of each building 207 new objects.
    ''' </summary>
    Private Sub New()
        ' The list is built here once per instance. Because GetRegs makes only one instance,
        ' GetRegisters runs once; changing its table affects only instances created after the
        ' change.
        _lstRegisters = GetRegisters()
    End Sub

    ''' <summary>
    ''' Hands out the live list itself. Adding, removing or reordering entries through it changes
    ''' what every other holder of the shared instance sees.
    ''' </summary>
    Public Property LDORegisters_V8() As List(Of IBadgerRegister)
        Get
            Return _lstRegisters
        End Get
        Set(ByVal value As List(Of IBadgerRegister))
            ' Replaces the list for every holder of the shared instance. The value is stored
            ' without any check, so assigning Nothing makes later reads of this property return
            ' Nothing.
            _lstRegisters = value
        End Set
    End Property

    ''' <summary>
    ''' Returns a new list of new BadgerRegister objects on each call. Every entry below keeps these
    ''' rules: ReadMask equals BitsUsedMask. WriteMask equals BitsUsedMask for AccessType.W and is 0
    ''' for AccessType.R. For AccessType.C, WriteMask is the only non-zero mask. DefaultValueIPCAT
    ''' equals DefaultValue. RegisterValue starts at 0, not at the default. No default has a bit set
    ''' outside its BitsUsedMask. A new entry should follow the same pattern.
    ''' </summary>
    Private Function GetRegisters() As List(Of IBadgerRegister)
        ' Entries are appended in ascending FullAddress order, one block after another. Register
        ' names repeat once per block, so a lookup by Name alone matches three entries;
        ' ParentPeripheralName or FullAddress is needed to pick one.
        Dim _lstRegs As New List(Of IBadgerRegister)
        Dim objRegister As New BadgerRegister
        ''Peripheral LDO01
        objRegister = New BadgerRegister()
        ' Each entry starts with a fresh New before its With block and ends with an Add. Reusing
        ' objRegister without the New would overwrite the object already in the list and add it a
        ' second time. Every field is set explicitly rather than left to BadgerRegister's own
        ' initial values.
        With objRegister
            ' IPCAT_Id follows the block, not the register: 51 for every LDO01 entry, 52 for LDO02
            ' and 53 for LDO03.
            .IPCAT_Id = 51
            ' Together with Name, this is what tells the three copies of a register apart.
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' REVISION1 to REVISION4 sit at offsets 0 to 3. All four are read-only with mask 7.
            ' Only their defaults (0, 4, 0 and 1) and their attribute strings differ.
            .Name = "REVISION1"
            ' REVISION1 and REVISION2 carry PMIC_CONSTANT, while REVISION3 and REVISION4 carry
            ' PMIC_REALPIN. The attribute string goes with the register, so keep it when copying
            ' an entry.
            .Attributes = "PMIC_CONSTANT"
            ' DefaultValue and DefaultValueIPCAT get the same literal in every entry. When one of
            ' them is changed, the other must be changed to match.
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 7 covers bits 0 to 2, so each revision field holds 0 to 7.
            .BitsUsedMask = 7
            .ReadMask = 7
            ' WriteMask 0 together with AccessType.R, the pattern used by every read-only entry
            ' here.
            .WriteMask = 0
            ' Offset 0 of the LDO01 block: 49408 = 0xC100.
            .FullAddress = 49408
            .ReadWriteAttribute = AccessType.R
            ' Category groups by offset within each block: Common_Registers 0–12, INT_Registers
            ' 16–29, VS_LDOSMPS_Registers 57–59, VSET_Reg_Category 64–76, BYPASS_Reg_Category
            ' 81–219, Test_Registers 224–239, Trim_Registers 240–246.
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        ' This object is now index 0 of the list. The New on the next line points objRegister at a
        ' fresh object, so later With blocks cannot reach this one.
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "REVISION2"
            ' The same PMIC_CONSTANT string as REVISION1. The two entries differ only in default
            ' and address.
            .Attributes = "PMIC_CONSTANT"
            ' Default 4 (binary 100) fits inside mask 7.
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' Offset 1: 49409 = 49408 + 1.
            .FullAddress = 49409
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "REVISION3"
            ' This is the first PMIC_REALPIN entry in the block. REVISION4, STATUS4 and EN_CTL
            ' carry the same item; EN_CTL pairs it with PMIC_GANGED.
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' Offset 2: 49410 = 49408 + 2. Its default of 0 matches REVISION1.
            .FullAddress = 49410
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "REVISION4"
            .Attributes = "PMIC_REALPIN"
            ' Default 1 sets bit 0 only, inside mask 7.
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' Offset 3, the last of the four consecutive revision addresses 49408 to 49411.
            .FullAddress = 49411
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' PERPH_TYPE and PERPH_SUBTYPE, at offsets 4 and 5, are the only Common_Registers
            ' entries with a full-byte mask. The other nine use narrower or scattered masks.
            .Name = "PERPH_TYPE"
            .Attributes = ""
            ' PERPH_TYPE 4 and PERPH_SUBTYPE 173 are the same in all three blocks. These values
            ' alone cannot show which regulator a read came from; only FullAddress or
            ' ParentPeripheralName can.
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            ' All eight bits count for the type bytes, so the whole value is compared, not a
            ' field.
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            ' Offset 4: 49412 = 49408 + 4.
            .FullAddress = 49412
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "PERPH_SUBTYPE"
            .Attributes = ""
            ' 173 = 128 + 32 + 8 + 4 + 1, which sets bits 0, 2, 3, 5 and 7. It fits inside the
            ' full-byte mask.
            .DefaultValue = 173
            .DefaultValueIPCAT = 173
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            ' Offset 5. The next entry, STATUS1, sits at offset 8.
            .FullAddress = 49413
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' STATUS1 to STATUS4 occupy the consecutive offsets 8 to 11 and are all read-only.
            ' Each defaults to 0 except STATUS3, which defaults to 7.
            .Name = "STATUS1"
            .Attributes = ""
            ' Masking with 231 shows the gap in the field: 255 And 231 = 231, while 24 (bits 3 and
            ' 4) And 231 = 0.
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 231 is 0xE7, which uses bits 0 to 2 and 5 to 7. Bits 3 and 4 are outside the
            ' mask.
            .BitsUsedMask = 231
            .ReadMask = 231
            .WriteMask = 0
            ' Offset 8. Offsets 6 and 7 have no entry, so an address lookup for 49414 or 49415
            ' finds nothing in this list.
            .FullAddress = 49416
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STATUS2"
            .Attributes = ""
            ' Default 0, so all six used bits start clear.
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 63 covers bits 0 to 5.
            .BitsUsedMask = 63
            .ReadMask = 63
            .WriteMask = 0
            ' Offset 9: 49417 = 49408 + 9.
            .FullAddress = 49417
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STATUS3"
            .Attributes = ""
            ' STATUS3 is the register named in the PMIC_SCOPE conditions of RETENTION_CTL1,
            ' RETENTION_CTL2, AHC_CTL1, LLC_CTL1 and TRIM_CTRL4 to TRIM_CTRL6 in this block.
            ' Renaming it means editing all those strings. Default 7 with mask 15 leaves bit 3
            ' clear.
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            ' Offset 10 (0x0A): 49418 = 49408 + 10. The other two blocks keep their STATUS3 at the
            ' same offset, 49674 and 49930.
            .FullAddress = 49418
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STATUS4"
            ' The PMIC_REALPIN item here matches REVISION3 and REVISION4.
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 154 is 0x9A, which uses bits 1, 3, 4 and 7. It is not one contiguous field.
            .BitsUsedMask = 154
            .ReadMask = 154
            .WriteMask = 0
            ' Offset 11 (0x0B). Because the mask is scattered, a raw 101 (bits 0, 2, 5 and 6) And
            ' 154 gives 0, since none of those bits is used.
            .FullAddress = 49419
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            ' No_Doc varies from register to register but is the same for a given register in all
            ' three blocks.
            .No_Doc = True
            ' TRIM_CAL_STATUS is the only Common_Registers entry with No_Doc True. The other ten
            ' entries in that group have False.
            .Name = "TRIM_CAL_STATUS"
            .Attributes = ""
            ' Default 0, so bit 7 starts clear.
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Only bit 7 (128) is used. TRIM_CAL_CLR, later in this block, writes that same bit
            ' through its WriteMask 128.
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 0
            .FullAddress = 49420
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' INT_RT_STS through INT_SELF_CLEARING are the ten INT_Registers entries, at offsets
            ' 16 to 29. All ten have No_Doc False.
            .Name = "INT_RT_STS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' INT_RT_STS through INT_EN_CLR all use bit 1 only (mask 2), and INT_LATCHED_CLR
            ' writes that same bit. INT_MID_SEL, INT_PRIORITY and INT_SELF_CLEARING use low bits
            ' instead.
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 0
            ' Offset 16 (0x10). Offsets 13 to 15 have no entry.
            .FullAddress = 49424
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_SET_TYPE"
            .Attributes = ""
            ' The default of 2 equals the whole mask, so bit 1 is set by default. This register
            ' and INT_POLARITY_HIGH are read-only here.
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 0
            ' Offset 17: 49425 = 49408 + 17.
            .FullAddress = 49425
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_POLARITY_HIGH"
            .Attributes = ""
            ' Default 2 fills the one-bit mask, the same as INT_SET_TYPE.
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 0
            ' Offset 18: 49426 = 49408 + 18.
            .FullAddress = 49426
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_POLARITY_LOW"
            .Attributes = ""
            ' Default 0, the opposite of INT_POLARITY_HIGH's 2 in the same bit.
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            ' Unlike INT_POLARITY_HIGH just above, INT_POLARITY_LOW is AccessType.W with WriteMask
            ' 2.
            .WriteMask = 2
            ' Offset 19: 49427 = 49408 + 19.
            .FullAddress = 49427
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' Among the ten INT_Registers entries, this is the only AccessType.C one. Four are
            ' read-only (INT_RT_STS, INT_SET_TYPE, INT_POLARITY_HIGH and INT_SELF_CLEARING) and
            ' the other five are AccessType.W.
            .Name = "INT_LATCHED_CLR"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' BitsUsedMask and ReadMask are both 0, so masking any value read from this address
            ' gives 0. Its DefaultValue of 0 carries no state.
            .BitsUsedMask = 0
            .ReadMask = 0
            .WriteMask = 2
            ' Offset 20 (0x14): 49428 = 49408 + 20.
            .FullAddress = 49428
            ' One of two AccessType.C entries per block, the other being TRIM_CAL_CLR. Both have
            ' only a write mask.
            .ReadWriteAttribute = AccessType.C
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_EN_SET"
            ' INT_EN_SET carries PMIC_SET_MASK, and INT_EN_CLR points back to it through
            ' PMIC_CLR_MASK=INT_EN_SET. Both use mask 2.
            .Attributes = "PMIC_SET_MASK"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 2
            ' Offset 21: 49429. INT_EN_CLR follows at offset 22, so the set and clear entries sit
            ' at adjacent addresses.
            .FullAddress = 49429
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            ' The text after the equals sign is the Name of another entry. It names no peripheral,
            ' and three entries are called INT_EN_SET, one per block. Renaming INT_EN_SET without
            ' editing this string leaves it naming no register.
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 2
            ' Offset 22: 49430. Both this entry and INT_EN_SET have every mask equal to 2, which
            ' is bit 1 only.
            .FullAddress = 49430
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_MID_SEL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 3 covers bits 0 and 1, a field that holds 0 to 3. The default is 0.
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' Offset 26 (0x1A). Offsets 23 to 25 have no entry.
            .FullAddress = 49434
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_PRIORITY"
            ' This attribute string has no PMIC_ prefix and separates its items with a space
            ' rather than ", ". It is repeated verbatim in all three blocks.
            .Attributes = "SR=0 A=1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' A single bit 0 with default 0. WriteMask 1 lets that one bit be written.
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 27 (0x1B): 49435 = 49408 + 27, directly after INT_MID_SEL.
            .FullAddress = 49435
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_SELF_CLEARING"
            .Attributes = ""
            ' Default 1 fills the one-bit mask. This is one of four INT_Registers entries with a
            ' non-zero default, alongside INT_SET_TYPE, INT_POLARITY_HIGH and none of the others
            ' except this one.
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 0
            ' Offset 29. Offset 28 has no entry.
            .FullAddress = 49437
            ' The fourth and last read-only entry of the INT_Registers group.
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' ULS_VSET_LB, ULS_VSET_UB and STEPPER_CTL are the three VS_LDOSMPS_Registers entries,
            ' at offsets 57 to 59. All three carry PMIC_GANGED.
            .Name = "ULS_VSET_LB"
            ' PMIC_LATCHED_WRITE names ULS_VSET_UB, the entry at the next address. VSET_LB uses
            ' the same pairing with VSET_UB. Items within an attribute string are separated by ",
            ' ".
            .Attributes = "PMIC_LATCHED_WRITE=ULS_VSET_UB, PMIC_GANGED"
            ' 208 = 128 + 64 + 16, which sets bits 4, 6 and 7 and leaves bit 3 of the mask clear.
            .DefaultValue = 208
            .DefaultValueIPCAT = 208
            .RegisterValue = 0
            ' Mask 248 (0xF8) covers bits 3 to 7 and leaves bits 0 to 2 out. The default 208
            ' (0xD0) has those low bits clear.
            .BitsUsedMask = 248
            .ReadMask = 248
            .WriteMask = 248
            ' Offset 57 (0x39). Offsets 30 to 56 have no entry.
            .FullAddress = 49465
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VS_LDOSMPS_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "ULS_VSET_UB"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            ' The upper register of the pair uses bits 0 to 3 (mask 15). Its default is 7.
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' Offset 58: 49466, one past ULS_VSET_LB. ULS_VSET_LB's PMIC_LATCHED_WRITE item names
            ' this register.
            .FullAddress = 49466
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VS_LDOSMPS_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STEPPER_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 129
            .DefaultValueIPCAT = 129
            .RegisterValue = 0
            ' Mask 131 is 0x83, which uses bits 0, 1 and 7. The default 129 (0x81) sets bits 0 and
            ' 7.
            .BitsUsedMask = 131
            .ReadMask = 131
            .WriteMask = 131
            ' Offset 59 (0x3B): 49467 = 49408 + 59.
            .FullAddress = 49467
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VS_LDOSMPS_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' ULS_VSET_LB and VSET_LB share mask 248 and the latched-write pairing with their UB
            ' partner. Only their defaults differ: 208 against 240.
            .Name = "VSET_LB"
            ' Paired with VSET_UB at the next address, in the same way ULS_VSET_LB is paired with
            ' ULS_VSET_UB.
            .Attributes = "PMIC_LATCHED_WRITE=VSET_UB, PMIC_GANGED"
            ' Default 240 (0xF0) sits inside mask 248 (0xF8); bit 3 is clear by default.
            .DefaultValue = 240
            .DefaultValueIPCAT = 240
            .RegisterValue = 0
            .BitsUsedMask = 248
            .ReadMask = 248
            .WriteMask = 248
            ' Offset 64 (0x40), the first address of the VSET_Reg_Category group. Offsets 60 to 63
            ' have no entry.
            .FullAddress = 49472
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "VSET_UB"
            .Attributes = "PMIC_GANGED"
            ' Default 2 sets bit 1 only, while ULS_VSET_UB defaults to 7 under the same mask 15.
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' Offset 65: 49473 = 49408 + 65. VSET_LB's attribute names this register.
            .FullAddress = 49473
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' VSET_VALID_LB and VSET_VALID_UB, at offsets 66 and 67, are the only read-only
            ' entries in VSET_Reg_Category. Both default to 0.
            .Name = "VSET_VALID_LB"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' The read-only VSET_VALID_LB uses a full-byte mask of 255, while the writable VSET_LB
            ' uses 248. The two masks differ in bits 0 to 2.
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 49474
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "VSET_VALID_UB"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 15, the same width as VSET_UB.
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            ' Offset 67: 49475 = 49408 + 67.
            .FullAddress = 49475
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' MODE_CTL2 at offset 68 comes before MODE_CTL1 at offset 69. List order follows
            ' address, not the digit in the name.
            .Name = "MODE_CTL2"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            ' Mask 7 covers bits 0 to 2, and the default 7 sets all of them. MODE_CTL1 has the
            ' same mask and default.
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            .FullAddress = 49476
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "MODE_CTL1"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            ' Offset 69: 49477, one above MODE_CTL2.
            .FullAddress = 49477
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "EN_CTL"
            ' Combines the PMIC_REALPIN item seen on the revision and STATUS4 entries with the
            ' PMIC_GANGED item used across this group.
            .Attributes = "PMIC_REALPIN, PMIC_GANGED"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Only bit 7 (128) is used, and it defaults to 0.
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 128
            ' Offset 70 (0x46): 49478 = 49408 + 70.
            .FullAddress = 49478
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "FOLLOW_HWEN"
            .Attributes = "PMIC_GANGED"
            ' Default 0 across all eight used bits.
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Uses all eight bits.
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 71 (0x47): 49479 = 49408 + 71.
            .FullAddress = 49479
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "PBS_VOTE_CTL"
            .Attributes = "PMIC_GANGED"
            ' Default 0, so bits 6 and 7 both start clear.
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 192 (0xC0) covers bits 6 and 7.
            .BitsUsedMask = 192
            .ReadMask = 192
            .WriteMask = 192
            ' Offset 73. Offset 72 has no entry.
            .FullAddress = 49481
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "RETENTION_CTL1"
            ' PMIC_SCOPE holds a condition. The part before the double underscore is STATUS3 of
            ' this block. RETENTION_CTL1, RETENTION_CTL2 and TRIM_CTRL4 carry this same condition.
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            ' 144 = 128 + 16, which sets bits 4 and 7 inside the full-byte mask.
            .DefaultValue = 144
            .DefaultValueIPCAT = 144
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 75. Offset 74 has no entry.
            .FullAddress = 49483
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "RETENTION_CTL2"
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            ' Mask 3 covers bits 0 and 1, and the default 1 sets bit 0.
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' Offset 76 (0x4C): 49484, the last VSET_Reg_Category address.
            .FullAddress = 49484
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            ' No_Doc is back to False after the two RETENTION entries. ESL_CTL, OCP_CTL1 and
            ' PD_CTL are the only BYPASS_Reg_Category entries with False; the other fifteen have
            ' True.
            .No_Doc = False
            .Name = "ESL_CTL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 3 covers bits 0 and 1, and the default is 0.
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 49489
            .ReadWriteAttribute = AccessType.W
            ' Offset 81 (0x51), the start of the BYPASS_Reg_Category group. Offsets 77 to 80 have
            ' no entry.
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "BYPASS_CTL1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' A single bit 0 with default 0.
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 83 (0x53): 49491 = 49408 + 83. Offset 82 has no entry.
            .FullAddress = 49491
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "AHC_CTL1"
            ' Carries the same kinds of items as RETENTION_CTL1, but with PMIC_GANGED last and the
            ' AHC condition on STATUS3. The order of items differs between entries.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_GANGED"
            ' Default 5 = 4 + 1, which sets bits 0 and 2 inside the full-byte mask.
            .DefaultValue = 5
            .DefaultValueIPCAT = 5
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 96 (0x60). Offsets 84 to 95 have no entry.
            .FullAddress = 49504
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "LLC_CTL1"
            ' Has the array and scope items but, unlike AHC_CTL1, no PMIC_GANGED.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1)"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 98 (0x62): 49506. Offset 97 has no entry.
            .FullAddress = 49506
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "LLC_CTL2"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 143 is 0x8F, which uses bits 0 to 3 and bit 7.
            .BitsUsedMask = 143
            .ReadMask = 143
            .WriteMask = 143
            ' Offset 99 (0x63): 49507, directly after LLC_CTL1. The default 0 leaves all five used
            ' bits clear.
            .FullAddress = 49507
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "FT_CTL1"
            .Attributes = ""
            ' Default 29 inside a full-byte mask.
            .DefaultValue = 29
            ' 29 = 16 + 8 + 4 + 1, which sets bits 0, 2, 3 and 4.
            .DefaultValueIPCAT = 29
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 100 (0x64): 49508 = 49408 + 100.
            .FullAddress = 49508
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "MISC1"
            .Attributes = ""
            ' Default 0 across all eight used bits.
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 134 (0x86). Offsets 101 to 133 have no entry.
            .FullAddress = 49542
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "OCP_CTL1"
            .Attributes = ""
            ' 210 = 128 + 64 + 16 + 2, which sets bits 1, 4, 6 and 7.
            .DefaultValue = 210
            .DefaultValueIPCAT = 210
            .RegisterValue = 0
            ' Mask 251 (0xFB) covers every bit except bit 2. The default 210 (0xD2) has bit 2
            ' clear.
            .BitsUsedMask = 251
            .ReadMask = 251
            .WriteMask = 251
            ' Offset 136 (0x88): 49544. Offset 135 has no entry.
            .FullAddress = 49544
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "OCP_CTL2"
            .Attributes = ""
            .DefaultValue = 196
            .DefaultValueIPCAT = 196
            .RegisterValue = 0
            ' Mask 204 (0xCC) covers bits 2, 3, 6 and 7. The default 196 (0xC4) sets bits 2, 6 and
            ' 7.
            .BitsUsedMask = 204
            .ReadMask = 204
            .WriteMask = 204
            ' Offset 137 (0x89): 49545. Of the four used bits, bit 3 is the only one its default
            ' 196 leaves clear.
            .FullAddress = 49545
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "BROADCAST_CFG"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            ' Mask 217 (0xD9) covers bits 0, 3, 4, 6 and 7. The default 1 sets bit 0 only.
            .BitsUsedMask = 217
            .ReadMask = 217
            .WriteMask = 217
            ' Offset 139 (0x8B): 49547. Offset 138 has no entry.
            .FullAddress = 49547
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "STATUS_DEB_CTL"
            .Attributes = ""
            ' Default 0 leaves all six used bits clear.
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 243 (0xF3) covers bits 0, 1 and 4 to 7.
            .BitsUsedMask = 243
            .ReadMask = 243
            .WriteMask = 243
            ' Offset 144 (0x90): 49552. Offsets 140 to 143 have no entry.
            .FullAddress = 49552
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' Offsets 145 to 159, between STATUS_DEB_CTL and PD_CTL, have no entry.
            .Name = "PD_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 128
            .DefaultValueIPCAT = 128
            .RegisterValue = 0
            ' Mask 200 (0xC8) covers bits 3, 6 and 7. The default 128 sets bit 7 only.
            .BitsUsedMask = 200
            .ReadMask = 200
            .WriteMask = 200
            ' Offset 160 (0xA0).
            .FullAddress = 49568
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "LOCKBIT_D1"
            ' Every PMIC_LOCKEDBYBIT attribute in this block names this register. The eleven
            ' entries that do are PERPH_RESET_CTL1, PERPH_RESET_CTL3, PERPH_RESET_CTL4, INT_TEST1,
            ' TEST1, TEST2, TEST6, TRIM_CTRL1, TRIM_CTRL4, TRIM_CTRL5 and TRIM_CTRL6.
            ' INT_TEST_VAL, TEST4, TEST5, TRIM_CAL_SEL, TRIM_CTRL2 and TRIM_CTRL3 do not name it.
            ' Renaming LOCKBIT_D1 means editing all eleven strings in each block.
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 3 covers bits 0 and 1, both writable, and the default is 0.
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' Offset 209 (0xD1). Offsets 161 to 208 have no entry.
            .FullAddress = 49617
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "ILLEGAL_WRITE_STATUS"
            ' Carries PMIC_LOCKBIT_STATUS and is writable with mask 1. It sits at offset 212,
            ' three past LOCKBIT_D1.
            .Attributes = "PMIC_LOCKBIT_STATUS"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 212 (0xD4): 49620. Offsets 210 and 211 have no entry.
            .FullAddress = 49620
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "PMIC_COST_SAVING"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            ' A read-only, single-bit entry placed among writable ones in this group.
            .WriteMask = 0
            ' Offset 213 (0xD5): 49621, directly after ILLEGAL_WRITE_STATUS.
            .FullAddress = 49621
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            ' Offsets 214 and 215, between PMIC_COST_SAVING and this entry, have no entry.
            .Name = "PERPH_RESET_CTL1"
            ' The value after the equals sign is a bare register Name with no peripheral, in the
            ' same form as the PMIC_CLR_MASK value on INT_EN_CLR.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 216 (0xD8). Offset 217 has no entry, so this register and the next are not
            ' adjacent.
            .FullAddress = 49624
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL3"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            ' Mask 5 covers bits 0 and 2. The default 1 sets bit 0.
            .BitsUsedMask = 5
            .ReadMask = 5
            .WriteMask = 5
            ' Offset 218 (0xDA): 49626. No entry in this list is named PERPH_RESET_CTL2.
            .FullAddress = 49626
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL4"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' A single bit 0 with default 0, the same as PERPH_RESET_CTL1.
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 219 (0xDB): 49627, the last BYPASS_Reg_Category address.
            .FullAddress = 49627
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "INT_TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' Default 0 leaves bits 6 and 7 clear. TEST6, later in this group, uses the same mask
            ' 192.
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 192 (0xC0) covers bits 6 and 7.
            .BitsUsedMask = 192
            .ReadMask = 192
            .WriteMask = 192
            ' Offset 224 (0xE0), the start of the Test_Registers group. Offsets 220 to 223 have no
            ' entry.
            .FullAddress = 49632
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "INT_TEST_VAL"
            ' Unlike INT_TEST1 just before it, this entry has no PMIC_LOCKEDBYBIT item.
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 3 covers bits 0 and 1, and the default is 0.
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' Offset 225 (0xE1): 49633.
            .FullAddress = 49633
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 226 (0xE2): 49634. TEST1 and TEST2 are both full-byte, default 0 and locked
            ' by LOCKBIT_D1.
            .FullAddress = 49634
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TEST2"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 227 (0xE3): 49635. No entry in this list is named TEST3.
            .FullAddress = 49635
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TEST4"
            .Attributes = ""
            ' Default 88 inside a full-byte mask. TEST4 and TEST5 have no lock item, unlike TEST1,
            ' TEST2 and TEST6.
            .DefaultValue = 88
            ' 88 = 64 + 16 + 8, which sets bits 3, 4 and 6.
            .DefaultValueIPCAT = 88
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 229. Offset 228 has no entry.
            .FullAddress = 49637
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TEST5"
            .Attributes = ""
            ' Default 4 sets bit 2 only.
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 230 (0xE6): 49638.
            .FullAddress = 49638
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            ' TEST6 is the last Test_Registers entry that names LOCKBIT_D1. The three after it do
            ' not.
            .Name = "TEST6"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 192
            .ReadMask = 192
            .WriteMask = 192
            ' Offset 233. Offsets 231 and 232 have no entry.
            .FullAddress = 49641
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CAL_SEL"
            .Attributes = ""
            .DefaultValue = 64
            .DefaultValueIPCAT = 64
            .RegisterValue = 0
            ' Mask 127 covers bits 0 to 6. The default 64 sets bit 6 only.
            .BitsUsedMask = 127
            ' Bit 7 lies outside this register, so 128 And 127 = 0 and 255 And 127 = 127.
            .ReadMask = 127
            .WriteMask = 127
            ' Offset 238 (0xEE). Offsets 234 to 237 have no entry.
            .FullAddress = 49646
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CAL_CLR"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 0
            .ReadMask = 0
            ' Writes bit 7, the same bit TRIM_CAL_STATUS reports. Both read masks here are 0.
            .WriteMask = 128
            ' Offset 239 (0xEF): 49647, next to TRIM_CAL_SEL and the last Test_Registers address.
            .FullAddress = 49647
            .ReadWriteAttribute = AccessType.C
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_NUM"
            .Attributes = ""
            ' Read-only. Default 6 inside mask 15.
            .DefaultValue = 6
            ' 6 = 4 + 2, which sets bits 1 and 2.
            .DefaultValueIPCAT = 6
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            ' Offset 240 (0xF0), the start of the Trim_Registers group, which runs to offset 246
            ' at the end of the block.
            .FullAddress = 49648
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' 16 sets bit 4, the top bit of the five-bit field under mask 31 (bits 0 to 4).
            .DefaultValue = 16
            .DefaultValueIPCAT = 16
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            ' Offset 241 (0xF1): 49649.
            .FullAddress = 49649
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL2"
            .Attributes = ""
            ' 3 sets bits 0 and 1 inside mask 15 (bits 0 to 3). TRIM_CTRL3 has the same mask and
            ' default.
            .DefaultValue = 3
            .DefaultValueIPCAT = 3
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 49650
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL3"
            .Attributes = ""
            .DefaultValue = 3
            .DefaultValueIPCAT = 3
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' Offset 243 (0xF3): 49651.
            .FullAddress = 49651
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL4"
            ' TRIM_CTRL4, TRIM_CTRL5 and TRIM_CTRL6 each combine the lock with one STATUS3
            ' condition: the RETENTION condition here, then AHC, then LLC.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' The same mask 31 and default 16 as TRIM_CTRL1, with the array and scope items added.
            .DefaultValue = 16
            .DefaultValueIPCAT = 16
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            ' Offset 244 (0xF4): 49652.
            .FullAddress = 49652
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL5"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' Default 51 inside a full-byte mask.
            .DefaultValue = 51
            ' 51 = 32 + 16 + 2 + 1, which sets bits 0, 1, 4 and 5.
            .DefaultValueIPCAT = 51
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 245 (0xF5): 49653.
            .FullAddress = 49653
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL6"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' Mask 3 with default 1, the same pair as RETENTION_CTL2.
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' The last LDO01 entry, at offset 246. The next block starts at offset 256 from this
            ' block's base.
            .FullAddress = 49654
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        ' This is the 69th Add, so this entry is index 68. The LDO02 entries that follow start at
        ' index 69.
        _lstRegs.Add(objRegister)
        ''Peripheral LDO02
        objRegister = New BadgerRegister()
        ' The LDO02 block has the same 69 registers, masks, defaults, attributes and No_Doc flags
        ' as LDO01. Only IPCAT_Id, ParentPeripheralName and FullAddress differ, and every address
        ' is exactly 256 higher. An edit to one register in one block is not carried into the
        ' others.
        With objRegister
            ' Every entry of this block uses IPCAT_Id 52 and ParentPeripheralName LDO02.
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "REVISION1"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' 49664 = 0xC200 = 49408 + 256, the base of LDO02.
            .FullAddress = 49664
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        ' The first LDO02 entry, at list index 69, directly after LDO01's TRIM_CTRL6.
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "REVISION2"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' Offset 1: 49665 = 49664 + 1, which is 256 above LDO01's REVISION2 at 49409.
            .FullAddress = 49665
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "REVISION3"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' Offset 2: 49666 = 49410 + 256. Like its LDO01 copy it carries PMIC_REALPIN with
            ' default 0.
            .FullAddress = 49666
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "REVISION4"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' Offset 3: 49667 = 49411 + 256, with default 1 as in LDO01.
            .FullAddress = 49667
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "PERPH_TYPE"
            .Attributes = ""
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            ' Offset 4: 49668 = 49412 + 256. It is read-only with a full-byte mask and default 4,
            ' as in each block.
            .FullAddress = 49668
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "PERPH_SUBTYPE"
            .Attributes = ""
            .DefaultValue = 173
            .DefaultValueIPCAT = 173
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            ' Offset 5: 49669 = 49413 + 256, with the same default 173 as the other blocks.
            .FullAddress = 49669
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "STATUS1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 231
            .ReadMask = 231
            .WriteMask = 0
            ' Offset 8: 49672 = 49664 + 8. Addresses 49670 and 49671 have no entry.
            .FullAddress = 49672
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "STATUS2"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 63
            .ReadMask = 63
            .WriteMask = 0
            ' Offset 9: 49673 = 49417 + 256, with mask 63 as in LDO01.
            .FullAddress = 49673
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "STATUS3"
            .Attributes = ""
            ' STATUS3 of LDO02, at 49674. The PMIC_SCOPE conditions in this block name it.
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            ' 7 And 15 = 7, so this default is unchanged by its own mask.
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            .FullAddress = 49674
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "STATUS4"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 154
            .ReadMask = 154
            .WriteMask = 0
            ' Offset 11: 49675 = 49419 + 256. The scattered mask 154 is repeated unchanged.
            .FullAddress = 49675
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CAL_STATUS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 0
            ' Offset 12: 49676, the last Common_Registers address of LDO02.
            .FullAddress = 49676
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_RT_STS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 0
            ' Offset 16 (0x10): 49680. Addresses 49677 to 49679 have no entry.
            .FullAddress = 49680
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_SET_TYPE"
            .Attributes = ""
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 0
            ' Offset 17: 49681 = 49425 + 256.
            .FullAddress = 49681
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_POLARITY_HIGH"
            .Attributes = ""
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 0
            ' Offset 18: 49682 = 49426 + 256.
            .FullAddress = 49682
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_POLARITY_LOW"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 2
            ' Offset 19: 49683. It is writable, unlike INT_POLARITY_HIGH at 49682.
            .FullAddress = 49683
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_LATCHED_CLR"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 0
            .ReadMask = 0
            .WriteMask = 2
            ' Offset 20 from this block's base. Like the LDO01 copy, it has only a write mask.
            .FullAddress = 49684
            .ReadWriteAttribute = AccessType.C
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_EN_SET"
            .Attributes = "PMIC_SET_MASK"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 2
            ' Offset 21: 49685 = 49429 + 256.
            .FullAddress = 49685
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            ' One of the three entries named INT_EN_CLR whose attribute names INT_EN_SET. This
            ' block's INT_EN_SET is the entry at 49685.
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 2
            ' Offset 22: 49686 = 49430 + 256.
            .FullAddress = 49686
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_MID_SEL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' Offset 26: 49690. Addresses 49687 to 49689 have no entry.
            .FullAddress = 49690
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_PRIORITY"
            .Attributes = "SR=0 A=1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 27: 49691 = 49435 + 256. The attribute string SR=0 A=1 is repeated unchanged.
            .FullAddress = 49691
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_SELF_CLEARING"
            .Attributes = ""
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 0
            ' Offset 29: 49693. Address 49692 has no entry.
            .FullAddress = 49693
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "ULS_VSET_LB"
            ' This block's ULS_VSET_UB is the entry at 49722, the next address.
            .Attributes = "PMIC_LATCHED_WRITE=ULS_VSET_UB, PMIC_GANGED"
            .DefaultValue = 208
            .DefaultValueIPCAT = 208
            .RegisterValue = 0
            .BitsUsedMask = 248
            .ReadMask = 248
            .WriteMask = 248
            ' Offset 57: 49721. Addresses 49694 to 49720 have no entry, the largest gap before
            ' offset 81.
            .FullAddress = 49721
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VS_LDOSMPS_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "ULS_VSET_UB"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            ' Mask 15 and default 7, as in LDO01's ULS_VSET_UB at 49466.
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 49722
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VS_LDOSMPS_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "STEPPER_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 129
            .DefaultValueIPCAT = 129
            .RegisterValue = 0
            .BitsUsedMask = 131
            .ReadMask = 131
            .WriteMask = 131
            ' Offset 59: 49723 = 49467 + 256, the last VS_LDOSMPS_Registers address of this block.
            .FullAddress = 49723
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VS_LDOSMPS_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "VSET_LB"
            ' This block's VSET_UB is the entry at 49729, the next address.
            .Attributes = "PMIC_LATCHED_WRITE=VSET_UB, PMIC_GANGED"
            .DefaultValue = 240
            .DefaultValueIPCAT = 240
            .RegisterValue = 0
            ' Mask 248 again. 240 And 248 = 240, so the default passes its mask unchanged.
            .BitsUsedMask = 248
            .ReadMask = 248
            .WriteMask = 248
            ' 49728 = 49664 + 64, the same offset as VSET_LB in the other blocks.
            .FullAddress = 49728
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "VSET_UB"
            .Attributes = "PMIC_GANGED"
            ' Default 2, as in LDO01, and 2 And 15 = 2.
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 49729
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "VSET_VALID_LB"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            ' Offset 66: 49730 = 49474 + 256, read-only as in LDO01.
            .FullAddress = 49730
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "VSET_VALID_UB"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            ' Offset 67: 49731 = 49475 + 256.
            .FullAddress = 49731
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "MODE_CTL2"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            ' Offset 68: 49732. MODE_CTL2 still comes before MODE_CTL1 in this block.
            .FullAddress = 49732
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "MODE_CTL1"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            ' Offset 69: 49733 = 49477 + 256.
            .FullAddress = 49733
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "EN_CTL"
            .Attributes = "PMIC_REALPIN, PMIC_GANGED"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 128
            ' Offset 70: 49734 = 49478 + 256.
            .FullAddress = 49734
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "FOLLOW_HWEN"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 71: 49735 = 49479 + 256.
            .FullAddress = 49735
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "PBS_VOTE_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 192
            .ReadMask = 192
            .WriteMask = 192
            ' Offset 73: 49737. Address 49736 has no entry.
            .FullAddress = 49737
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "RETENTION_CTL1"
            ' The condition names STATUS3, which in this block is the entry at 49674.
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            .DefaultValue = 144
            .DefaultValueIPCAT = 144
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 75: 49739. Address 49738 has no entry.
            .FullAddress = 49739
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "RETENTION_CTL2"
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' Offset 76: 49740, the last VSET_Reg_Category address of LDO02.
            .FullAddress = 49740
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "ESL_CTL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' Offset 81: 49745. Addresses 49741 to 49744 have no entry.
            .FullAddress = 49745
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "BYPASS_CTL1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 83: 49747. Address 49746 has no entry.
            .FullAddress = 49747
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "AHC_CTL1"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_GANGED"
            .DefaultValue = 5
            .DefaultValueIPCAT = 5
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 96: 49760. Addresses 49748 to 49759 have no entry.
            .FullAddress = 49760
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "LLC_CTL1"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1)"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 98: 49762. Address 49761 has no entry.
            .FullAddress = 49762
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "LLC_CTL2"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 143
            .ReadMask = 143
            .WriteMask = 143
            ' Offset 99: 49763 = 49507 + 256, with mask 143 as in LDO01.
            .FullAddress = 49763
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "FT_CTL1"
            .Attributes = ""
            .DefaultValue = 29
            .DefaultValueIPCAT = 29
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 100: 49764 = 49508 + 256.
            .FullAddress = 49764
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "MISC1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 134: 49798. Addresses 49765 to 49797 have no entry.
            .FullAddress = 49798
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "OCP_CTL1"
            .Attributes = ""
            .DefaultValue = 210
            .DefaultValueIPCAT = 210
            .RegisterValue = 0
            .BitsUsedMask = 251
            .ReadMask = 251
            .WriteMask = 251
            ' Offset 136: 49800 = 49544 + 256. Address 49799 has no entry.
            .FullAddress = 49800
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "OCP_CTL2"
            .Attributes = ""
            .DefaultValue = 196
            .DefaultValueIPCAT = 196
            .RegisterValue = 0
            .BitsUsedMask = 204
            .ReadMask = 204
            .WriteMask = 204
            ' Offset 137: 49801 = 49545 + 256.
            .FullAddress = 49801
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "BROADCAST_CFG"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 217
            .ReadMask = 217
            .WriteMask = 217
            ' Offset 139: 49803. Address 49802 has no entry.
            .FullAddress = 49803
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "STATUS_DEB_CTL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 243
            .ReadMask = 243
            .WriteMask = 243
            ' Offset 144: 49808. Addresses 49804 to 49807 have no entry.
            .FullAddress = 49808
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "PD_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 128
            .DefaultValueIPCAT = 128
            .RegisterValue = 0
            .BitsUsedMask = 200
            .ReadMask = 200
            .WriteMask = 200
            ' Offset 160 (0xA0): 49824. Addresses 49809 to 49823 have no entry.
            .FullAddress = 49824
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "LOCKBIT_D1"
            ' LOCKBIT_D1 of LDO02, at 49873 = 49664 + 209. The PMIC_LOCKEDBYBIT strings in this
            ' block name it.
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 3 and default 0, as in LDO01's LOCKBIT_D1 at 49617.
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 49873
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "ILLEGAL_WRITE_STATUS"
            .Attributes = "PMIC_LOCKBIT_STATUS"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 212: 49876. Addresses 49874 and 49875 have no entry.
            .FullAddress = 49876
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "PMIC_COST_SAVING"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 0
            ' Offset 213: 49877 = 49621 + 256.
            .FullAddress = 49877
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 216: 49880. Addresses 49878 and 49879 have no entry.
            .FullAddress = 49880
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL3"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 5
            .ReadMask = 5
            .WriteMask = 5
            ' Offset 218: 49882. Address 49881 has no entry.
            .FullAddress = 49882
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL4"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 219: 49883, the last BYPASS_Reg_Category address of LDO02.
            .FullAddress = 49883
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "INT_TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 192
            .ReadMask = 192
            .WriteMask = 192
            ' Offset 224: 49888. Addresses 49884 to 49887 have no entry.
            .FullAddress = 49888
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "INT_TEST_VAL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' Offset 225: 49889 = 49633 + 256.
            .FullAddress = 49889
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 226: 49890 = 49634 + 256.
            .FullAddress = 49890
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TEST2"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 227: 49891 = 49635 + 256.
            .FullAddress = 49891
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TEST4"
            .Attributes = ""
            .DefaultValue = 88
            .DefaultValueIPCAT = 88
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 229: 49893. Address 49892 has no entry.
            .FullAddress = 49893
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TEST5"
            .Attributes = ""
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 230: 49894 = 49638 + 256.
            .FullAddress = 49894
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TEST6"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 192
            .ReadMask = 192
            .WriteMask = 192
            ' Offset 233: 49897. Addresses 49895 and 49896 have no entry.
            .FullAddress = 49897
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CAL_SEL"
            .Attributes = ""
            .DefaultValue = 64
            .DefaultValueIPCAT = 64
            .RegisterValue = 0
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 127
            ' Offset 238: 49902. Addresses 49898 to 49901 have no entry.
            .FullAddress = 49902
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CAL_CLR"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 0
            .ReadMask = 0
            .WriteMask = 128
            ' Offset 239: 49903 = 49647 + 256.
            .FullAddress = 49903
            ' The AccessType.C entry of this block that writes bit 7, the bit TRIM_CAL_STATUS
            ' reports at 49676.
            .ReadWriteAttribute = AccessType.C
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_NUM"
            .Attributes = ""
            .DefaultValue = 6
            .DefaultValueIPCAT = 6
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            ' Offset 240: 49904, the first Trim_Registers address of LDO02.
            .FullAddress = 49904
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CTRL1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 16
            .DefaultValueIPCAT = 16
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            ' Offset 241: 49905 = 49649 + 256.
            .FullAddress = 49905
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CTRL2"
            .Attributes = ""
            .DefaultValue = 3
            .DefaultValueIPCAT = 3
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' Offset 242: 49906 = 49650 + 256.
            .FullAddress = 49906
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CTRL3"
            .Attributes = ""
            .DefaultValue = 3
            .DefaultValueIPCAT = 3
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' Offset 243: 49907 = 49651 + 256.
            .FullAddress = 49907
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CTRL4"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 16
            .DefaultValueIPCAT = 16
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            ' Offset 244: 49908 = 49652 + 256.
            .FullAddress = 49908
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CTRL5"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 51
            .DefaultValueIPCAT = 51
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 245: 49909 = 49653 + 256.
            .FullAddress = 49909
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "TRIM_CTRL6"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' The last LDO02 entry: 49910 = 49664 + 246.
            .FullAddress = 49910
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        ' This entry is list index 137 (2 × 69 − 1). LDO03 starts at index 138.
        _lstRegs.Add(objRegister)
        ''Peripheral LDO03
        objRegister = New BadgerRegister()
        ' The LDO03 block repeats LDO01 again, with IPCAT_Id 53 and every address 512 above LDO01
        ' and 256 above LDO02.
        With objRegister
            ' Every entry of this block uses IPCAT_Id 53 and ParentPeripheralName LDO03.
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "REVISION1"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' 49920 = 0xC300 = 49664 + 256, the base of LDO03.
            .FullAddress = 49920
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        ' The first LDO03 entry, at list index 138.
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "REVISION2"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' Offset 1: 49921 = 49409 + 512.
            .FullAddress = 49921
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "REVISION3"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' Offset 2: 49922 = 49410 + 512.
            .FullAddress = 49922
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "REVISION4"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' Offset 3: 49923 = 49411 + 512.
            .FullAddress = 49923
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "PERPH_TYPE"
            .Attributes = ""
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            ' Offset 4: 49924 = 49412 + 512.
            .FullAddress = 49924
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "PERPH_SUBTYPE"
            .Attributes = ""
            .DefaultValue = 173
            .DefaultValueIPCAT = 173
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            ' Offset 5: 49925 = 49413 + 512.
            .FullAddress = 49925
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "STATUS1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 231
            .ReadMask = 231
            .WriteMask = 0
            ' Offset 8: 49928. Addresses 49926 and 49927 have no entry.
            .FullAddress = 49928
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "STATUS2"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 63
            .ReadMask = 63
            .WriteMask = 0
            ' Offset 9: 49929 = 49417 + 512.
            .FullAddress = 49929
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "STATUS3"
            .Attributes = ""
            ' STATUS3 of LDO03, at 49930. The PMIC_SCOPE conditions in this block name it.
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            ' 49930 = 49418 + 512, the third copy of the STATUS3 offset.
            .FullAddress = 49930
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "STATUS4"
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 154
            .ReadMask = 154
            .WriteMask = 0
            ' Offset 11: 49931 = 49419 + 512.
            .FullAddress = 49931
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CAL_STATUS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 0
            ' Offset 12: 49932 = 49420 + 512, the last Common_Registers address of LDO03.
            .FullAddress = 49932
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Common_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_RT_STS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 0
            ' Offset 16: 49936. Addresses 49933 to 49935 have no entry.
            .FullAddress = 49936
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_SET_TYPE"
            .Attributes = ""
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 0
            ' Offset 17: 49937 = 49425 + 512.
            .FullAddress = 49937
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_POLARITY_HIGH"
            .Attributes = ""
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 0
            ' Offset 18: 49938 = 49426 + 512.
            .FullAddress = 49938
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_POLARITY_LOW"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 2
            ' Offset 19: 49939 = 49427 + 512.
            .FullAddress = 49939
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_LATCHED_CLR"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 0
            .ReadMask = 0
            .WriteMask = 2
            ' Offset 20: 49940 = 49428 + 512. Like its copies in the other blocks, it has only a
            ' write mask.
            .FullAddress = 49940
            .ReadWriteAttribute = AccessType.C
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_EN_SET"
            .Attributes = "PMIC_SET_MASK"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 2
            ' Offset 21: 49941 = 49429 + 512.
            .FullAddress = 49941
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            ' This block's INT_EN_SET is the entry at 49941.
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 2
            ' Offset 22: 49942 = 49430 + 512.
            .FullAddress = 49942
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_MID_SEL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' Offset 26: 49946. Addresses 49943 to 49945 have no entry.
            .FullAddress = 49946
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_PRIORITY"
            .Attributes = "SR=0 A=1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 27: 49947 = 49435 + 512.
            .FullAddress = 49947
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_SELF_CLEARING"
            .Attributes = ""
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 0
            ' Offset 29: 49949. Address 49948 has no entry.
            .FullAddress = 49949
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.INT_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "ULS_VSET_LB"
            ' This block's ULS_VSET_UB is the entry at 49978.
            .Attributes = "PMIC_LATCHED_WRITE=ULS_VSET_UB, PMIC_GANGED"
            .DefaultValue = 208
            .DefaultValueIPCAT = 208
            .RegisterValue = 0
            .BitsUsedMask = 248
            .ReadMask = 248
            .WriteMask = 248
            ' Offset 57: 49977. Addresses 49950 to 49976 have no entry.
            .FullAddress = 49977
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VS_LDOSMPS_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "ULS_VSET_UB"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            ' Mask 15 and default 7, as in the UB copies at 49466 and 49722.
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 49978
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VS_LDOSMPS_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "STEPPER_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 129
            .DefaultValueIPCAT = 129
            .RegisterValue = 0
            .BitsUsedMask = 131
            .ReadMask = 131
            .WriteMask = 131
            ' Offset 59: 49979 = 49467 + 512.
            .FullAddress = 49979
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VS_LDOSMPS_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "VSET_LB"
            ' This block's VSET_UB is the entry at 49985.
            .Attributes = "PMIC_LATCHED_WRITE=VSET_UB, PMIC_GANGED"
            .DefaultValue = 240
            .DefaultValueIPCAT = 240
            .RegisterValue = 0
            .BitsUsedMask = 248
            .ReadMask = 248
            .WriteMask = 248
            ' Offset 64: 49984 = 49472 + 512.
            .FullAddress = 49984
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "VSET_UB"
            .Attributes = "PMIC_GANGED"
            ' Default 2, as in the other blocks.
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 49985
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "VSET_VALID_LB"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            ' Offset 66: 49986 = 49474 + 512.
            .FullAddress = 49986
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "VSET_VALID_UB"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            ' Offset 67: 49987 = 49475 + 512.
            .FullAddress = 49987
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "MODE_CTL2"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            ' Offset 68: 49988 = 49476 + 512.
            .FullAddress = 49988
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "MODE_CTL1"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            ' Offset 69: 49989 = 49477 + 512.
            .FullAddress = 49989
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "EN_CTL"
            .Attributes = "PMIC_REALPIN, PMIC_GANGED"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 128
            ' Offset 70: 49990 = 49478 + 512.
            .FullAddress = 49990
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "FOLLOW_HWEN"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 71: 49991 = 49479 + 512.
            .FullAddress = 49991
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "PBS_VOTE_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 192
            .ReadMask = 192
            .WriteMask = 192
            ' Offset 73: 49993. Address 49992 has no entry.
            .FullAddress = 49993
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "RETENTION_CTL1"
            ' The condition names STATUS3, which in this block is the entry at 49930.
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            .DefaultValue = 144
            .DefaultValueIPCAT = 144
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 75: 49995. Address 49994 has no entry.
            .FullAddress = 49995
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "RETENTION_CTL2"
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' Offset 76: 49996, the last VSET_Reg_Category address of LDO03.
            .FullAddress = 49996
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.VSET_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "ESL_CTL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' Offset 81: 50001. Addresses 49997 to 50000 have no entry.
            .FullAddress = 50001
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "BYPASS_CTL1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 83: 50003. Address 50002 has no entry.
            .FullAddress = 50003
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "AHC_CTL1"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_GANGED"
            .DefaultValue = 5
            .DefaultValueIPCAT = 5
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 96: 50016. Addresses 50004 to 50015 have no entry.
            .FullAddress = 50016
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "LLC_CTL1"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1)"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 98: 50018. Address 50017 has no entry.
            .FullAddress = 50018
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "LLC_CTL2"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 143
            .ReadMask = 143
            .WriteMask = 143
            ' Offset 99: 50019 = 49507 + 512.
            .FullAddress = 50019
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "FT_CTL1"
            .Attributes = ""
            .DefaultValue = 29
            .DefaultValueIPCAT = 29
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 100: 50020 = 49508 + 512.
            .FullAddress = 50020
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "MISC1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 134: 50054. Addresses 50021 to 50053 have no entry.
            .FullAddress = 50054
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "OCP_CTL1"
            .Attributes = ""
            .DefaultValue = 210
            .DefaultValueIPCAT = 210
            .RegisterValue = 0
            .BitsUsedMask = 251
            .ReadMask = 251
            .WriteMask = 251
            ' Offset 136: 50056. Address 50055 has no entry.
            .FullAddress = 50056
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "OCP_CTL2"
            .Attributes = ""
            .DefaultValue = 196
            .DefaultValueIPCAT = 196
            .RegisterValue = 0
            .BitsUsedMask = 204
            .ReadMask = 204
            .WriteMask = 204
            ' Offset 137: 50057 = 49545 + 512.
            .FullAddress = 50057
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "BROADCAST_CFG"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 217
            .ReadMask = 217
            .WriteMask = 217
            ' Offset 139: 50059. Address 50058 has no entry.
            .FullAddress = 50059
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "STATUS_DEB_CTL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 243
            .ReadMask = 243
            .WriteMask = 243
            ' Offset 144: 50064. Addresses 50060 to 50063 have no entry.
            .FullAddress = 50064
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "PD_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 128
            .DefaultValueIPCAT = 128
            .RegisterValue = 0
            .BitsUsedMask = 200
            .ReadMask = 200
            .WriteMask = 200
            ' Offset 160: 50080. Addresses 50065 to 50079 have no entry.
            .FullAddress = 50080
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "LOCKBIT_D1"
            ' LOCKBIT_D1 of LDO03, at 50129 = 49920 + 209. The PMIC_LOCKEDBYBIT strings in this
            ' block name it.
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 3 and default 0, as in the LOCKBIT_D1 copies at 49617 and 49873.
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 50129
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "ILLEGAL_WRITE_STATUS"
            .Attributes = "PMIC_LOCKBIT_STATUS"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 212: 50132. Addresses 50130 and 50131 have no entry.
            .FullAddress = 50132
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "PMIC_COST_SAVING"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 0
            ' Offset 213: 50133 = 49621 + 512.
            .FullAddress = 50133
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 216: 50136. Addresses 50134 and 50135 have no entry.
            .FullAddress = 50136
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL3"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 5
            .ReadMask = 5
            .WriteMask = 5
            ' Offset 218: 50138. Address 50137 has no entry.
            .FullAddress = 50138
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL4"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 219: 50139, the last BYPASS_Reg_Category address of LDO03.
            .FullAddress = 50139
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.BYPASS_Reg_Category
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "INT_TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 192
            .ReadMask = 192
            .WriteMask = 192
            ' Offset 224: 50144. Addresses 50140 to 50143 have no entry.
            .FullAddress = 50144
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "INT_TEST_VAL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' Offset 225: 50145 = 49633 + 512.
            .FullAddress = 50145
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 226: 50146 = 49634 + 512.
            .FullAddress = 50146
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TEST2"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 227: 50147 = 49635 + 512.
            .FullAddress = 50147
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TEST4"
            .Attributes = ""
            .DefaultValue = 88
            .DefaultValueIPCAT = 88
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 229: 50149. Address 50148 has no entry.
            .FullAddress = 50149
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TEST5"
            .Attributes = ""
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 230: 50150 = 49638 + 512.
            .FullAddress = 50150
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TEST6"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 192
            .ReadMask = 192
            .WriteMask = 192
            ' Offset 233: 50153. Addresses 50151 and 50152 have no entry.
            .FullAddress = 50153
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CAL_SEL"
            .Attributes = ""
            .DefaultValue = 64
            .DefaultValueIPCAT = 64
            .RegisterValue = 0
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 127
            ' Offset 238: 50158. Addresses 50154 to 50157 have no entry.
            .FullAddress = 50158
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CAL_CLR"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 0
            .ReadMask = 0
            .WriteMask = 128
            ' Offset 239: 50159 = 49647 + 512.
            .FullAddress = 50159
            ' The AccessType.C entry of this block that writes bit 7, the bit TRIM_CAL_STATUS
            ' reports at 49932.
            .ReadWriteAttribute = AccessType.C
            .RegisterType = BadgerRegisterTypes.Test_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_NUM"
            .Attributes = ""
            .DefaultValue = 6
            .DefaultValueIPCAT = 6
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            ' Offset 240: 50160, the first Trim_Registers address of LDO03.
            .FullAddress = 50160
            .ReadWriteAttribute = AccessType.R
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CTRL1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 16
            .DefaultValueIPCAT = 16
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            ' Offset 241: 50161 = 49649 + 512.
            .FullAddress = 50161
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CTRL2"
            .Attributes = ""
            .DefaultValue = 3
            .DefaultValueIPCAT = 3
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' Offset 242: 50162 = 49650 + 512.
            .FullAddress = 50162
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CTRL3"
            .Attributes = ""
            .DefaultValue = 3
            .DefaultValueIPCAT = 3
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' Offset 243: 50163 = 49651 + 512.
            .FullAddress = 50163
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CTRL4"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 16
            .DefaultValueIPCAT = 16
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            ' Offset 244: 50164 = 49652 + 512.
            .FullAddress = 50164
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CTRL5"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 51
            .DefaultValueIPCAT = 51
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 245: 50165 = 49653 + 512.
            .FullAddress = 50165
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        _lstRegs.Add(objRegister)
        objRegister = New BadgerRegister()
        With objRegister
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "TRIM_CTRL6"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' The last entry overall: 50166 = 49920 + 246.
            .FullAddress = 50166
            .ReadWriteAttribute = AccessType.W
            .RegisterType = BadgerRegisterTypes.Trim_Registers
        End With
        ' After this Add the list holds 207 entries, 69 per block, all in ascending address order.
        _lstRegs.Add(objRegister)
        ' The local list goes back to the constructor, which stores it in _lstRegisters. After
        ' this return, nothing else holds _lstRegs.
        Return _lstRegs
    End Function

End Class
