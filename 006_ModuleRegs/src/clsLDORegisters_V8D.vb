Imports BadgerInterfaces.Interfaces

''' <summary>
''' Register map for the three LDO peripherals LDO01, LDO02 and LDO03, built once and shared through
''' GetRegs. Each peripheral gives 69 entries in ascending address order, 207 in all. The three
''' blocks match field for field except IPCAT_Id, ParentPeripheralName and FullAddress, which moves
''' by 256 per peripheral.
''' </summary>
Public Class clsLDORegisters_V8D

#Region "Singleton"
    ''' <summary>
    ''' Stays Nothing until the first GetRegs call, so the 207 entries are not built until a caller
    ''' asks for them.
    ''' </summary>
    Private Shared _Registers As clsLDORegisters_V8D

    ''' <summary>
    ''' Returns the shared instance and builds it, with its register list, on the first call only.
    ''' Every caller gets the same object, so a RegisterValue one caller stores is the value the
    ''' next caller reads.
    ''' </summary>
    Public Shared Function GetRegs() As clsLDORegisters_V8D
        ' Only the first call finds Nothing here. Every later call skips straight to the return,
        ' so the 207 entries are built once and then reused for as long as the shared field holds
        ' them.
        If _Registers Is Nothing Then
            ' The reference is stored only after New returns, and New has already filled
            ' _lstRegisters through GetRegisters. By this point the instance carries its complete
            ' list of 207 entries.
            _Registers = New clsLDORegisters_V8D
        End If

        ' Returns the stored reference, not a copy. Two calls give objects that compare True with
        ' Is, so any change made through one is seen through the other.
        Return _Registers
    End Function

    ''' <summary>
    ''' Private, so GetRegs is the only way to an instance and the process holds a single list. The
    ''' list is built here once; only the property setter replaces it later.
    ''' </summary>
    Private Sub New()
        ' GetRegisters makes a new list on each call. It runs only here, in the private
        ' constructor, and the constructor runs only from GetRegs while the shared field is
        ' Nothing, so one list exists unless the property setter swaps it.
        _lstRegisters = GetRegisters()
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Backing field for LDORegisters_V8. The constructor fills it, so it holds Nothing only if a
    ''' caller sets it so.
    ''' </summary>
    Private _lstRegisters As List(Of IBadgerRegister)
    ''' <summary>
    ''' Hands out the live list itself, not a copy. Adding, removing or editing entries through it
    ''' changes what every GetRegs caller sees. The setter replaces the list for all callers at once
    ''' and stores Nothing as given, after which the getter returns Nothing.
    ''' </summary>
    Public Property LDORegisters_V8 As List(Of IBadgerRegister)
        Get
            ' Callers get the same reference the class holds. Sorting or filtering it in place
            ' changes the order every other caller sees, including fixed positions such as LDO02's
            ' first entry at index 69 and LDO03's at index 138.
            Return _lstRegisters
        End Get
        Set(value As List(Of IBadgerRegister))
            ' No copy is made and no check runs on the incoming list. It becomes the shared one,
            ' so later edits the caller makes through its own reference show up for every GetRegs
            ' caller too.
            _lstRegisters = value
        End Set
    End Property


#End Region

    ''' <summary>
    ''' Builds every entry in a fixed order. LDO01 comes first (IPCAT_Id 51, base 49408 = 0xC100),
    ''' then LDO02 (52, base 49664 = 0xC200), then LDO03 (53, base 49920 = 0xC300), each in
    ''' ascending FullAddress. Within a block the offset from the base runs from 0x00 to 0xF6, so
    ''' each peripheral stays inside its own 256-address window.
    ''' </summary>
    Private Function GetRegisters() As List(Of IBadgerRegister)
        ' Starts empty; each block below appends one entry. An entry's index is its position in
        ' this method, so moving a block moves its index.
        Dim retList As New List(Of IBadgerRegister)
        ' Reused for every entry and reassigned with New at the top of each block.
        Dim R As BadgerRegister


        ' Each block starts with New so no value carries over from the previous entry. Name
        ' repeats in all three peripherals: only Name together with ParentPeripheralName, or
        ' FullAddress alone, picks out a single entry.
        R = New BadgerRegister
        ' This With block assigns fourteen members of the new entry: identity, peripheral, No_Doc,
        ' name, tags, two defaults, the stored value, three masks, address, access kind and group.
        ' The blocks that follow assign the same fourteen in the same order.
        With R
            ' IPCAT_Id is 51 on all 69 LDO01 entries, 52 on LDO02's and 53 on LDO03's. It moves
            ' together with ParentPeripheralName, so filtering on either picks out the same 69
            ' entries.
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            ' No_Doc is False here. In each block it is True on TRIM_CAL_STATUS, on RETENTION_CTL1
            ' and RETENTION_CTL2, and on every entry from BYPASS_CTL1 to the end except OCP_CTL1
            ' and PD_CTL. That gives 34 True and 35 False per peripheral.
            .No_Doc = False
            ' Within one block all 69 Name values differ, so Name alone is a key inside a
            ' peripheral. Across the list each name occurs exactly three times, once per block.
            .Name = "REVISION1"
            ' Entries without tags use the empty string rather than Nothing. Every Attributes
            ' value assigned in this method is therefore a String, and a reader can split or
            ' search it without a Nothing check.
            .Attributes = "PMIC_CONSTANT"
            ' DefaultValue and DefaultValueIPCAT are equal in every entry. Each default has no bit
            ' set outside BitsUsedMask, except in the write-only entries, where both are 0.
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            ' RegisterValue starts at 0 in every entry, not at the default. Until a read value is
            ' stored it does not match DefaultValue wherever the default is nonzero.
            .RegisterValue = 0
            ' ReadMask equals BitsUsedMask in every entry of this list. ReadWriteAttribute 0
            ' always comes with WriteMask 0, and 1 with WriteMask equal to ReadMask. 2 comes with
            ' ReadMask 0 and a nonzero WriteMask.
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' 49408 = 0xC100 is the LDO01 base; every other LDO01 address is this plus an offset
            ' below 0x100.
            .FullAddress = 49408
            ' Within each block, 19 entries have ReadWriteAttribute 0, 48 have 1 and 2 have 2. The
            ' 2s are INT_LATCHED_CLR and TRIM_CAL_CLR.
            .ReadWriteAttribute = 0
            ' RegisterType runs from 0 to 6 and never falls as the address rises within a
            ' peripheral. It is 0 for offsets 0x00-0x0C, 1 for 0x10-0x1D, 2 for 0x39-0x3B, 3 for
            ' 0x40-0x4C, 4 for 0x51-0xDB, 5 for 0xE0-0xEF and 6 for 0xF0-0xF6. A new entry keeps
            ' the groups contiguous only if it takes the group of its neighbours.
            .RegisterType = 0
        End With
        ' Add stores the reference held in R. The next New gives R a fresh object, so the
        ' assignments in the following block do not touch this entry.
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "REVISION2"
            ' PMIC_CONSTANT marks only REVISION1 and REVISION2. REVISION3 and REVISION4 carry
            ' PMIC_REALPIN instead, so filtering on one tag does not catch all four revision
            ' registers.
            .Attributes = "PMIC_CONSTANT"
            ' Default 4 is binary 100, which sets bit 2, the top bit of mask 7. The four revision
            ' entries default to 0, 4, 0 and 1 in that order.
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' 49409 = 0xC101, base plus 1. The four revision entries fill offsets 0x00 to 0x03
            ' without a gap.
            .FullAddress = 49409
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "REVISION3"
            ' The first PMIC_REALPIN tag in the block. The same tag returns on REVISION4, STATUS4
            ' and EN_CTL, and on nothing else.
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            .FullAddress = 49410
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "REVISION4"
            .Attributes = "PMIC_REALPIN"
            ' Default 1 sets bit 0 within mask 7. Like the other revision entries, it has
            ' WriteMask 0 and ReadWriteAttribute 0.
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' 49411 = 0xC103, offset 0x03, the last of the four revision addresses.
            .FullAddress = 49411
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        ' PERPH_TYPE (4) and PERPH_SUBTYPE (173) have the same defaults in all three peripherals.
        ' Only FullAddress and ParentPeripheralName tell the blocks apart.
        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "PERPH_TYPE"
            ' An empty tag string, unlike the REVISION entries just above. PERPH_TYPE and
            ' PERPH_SUBTYPE carry no tag in any block.
            .Attributes = ""
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            ' Mask 255 uses all eight bits, so the defaults 4 and 173 both fit with no bit outside
            ' the mask.
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            ' 49412 = 0xC104, offset 0x04.
            .FullAddress = 49412
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "PERPH_SUBTYPE"
            .Attributes = ""
            ' 173 = 0xAD = binary 10101101, which sets bits 7, 5, 3, 2 and 0, all inside mask 255.
            .DefaultValue = 173
            .DefaultValueIPCAT = 173
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 49413
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        ' Mask 231 = 0xE7 covers bits 7, 6, 5, 2, 1 and 0; bits 4 and 3 are not used.
        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STATUS1"
            .Attributes = ""
            ' Default 0 within mask 231. STATUS1, STATUS2 and STATUS4 start at 0, while STATUS3
            ' starts at 7.
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 231
            .ReadMask = 231
            .WriteMask = 0
            ' STATUS1 sits at offset 0x08; offsets 0x06 and 0x07 have no entry.
            .FullAddress = 49416
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STATUS2"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 63 = 0x3F covers bits 5 to 0 and leaves bits 7 and 6 unused.
            .BitsUsedMask = 63
            .ReadMask = 63
            .WriteMask = 0
            ' 49417 = 0xC109, offset 0x09.
            .FullAddress = 49417
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        ' Default 7 within mask 15. The PMIC_SCOPE texts on RETENTION_CTL1/2, AHC_CTL1, LLC_CTL1
        ' and TRIM_CTRL4-6 name fields of this register as STATUS3__..., so a rename leaves those
        ' texts naming a register not in this list.
        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STATUS3"
            .Attributes = ""
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            ' 49418 = 0xC10A, offset 0x0A. The matching LDO02 and LDO03 entries sit 256 and 512
            ' higher, at 49674 and 49930.
            .FullAddress = 49418
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        ' Mask 154 = 0x9A covers bits 7, 4, 3 and 1.
        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STATUS4"
            ' STATUS4 is the only STATUS entry with a tag. STATUS1 to STATUS3 have empty
            ' Attributes.
            .Attributes = "PMIC_REALPIN"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 154
            .ReadMask = 154
            .WriteMask = 0
            ' 49419 = 0xC10B, offset 0x0B.
            .FullAddress = 49419
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        ' Only bit 7 is used (mask 128). TRIM_CAL_CLR at offset 0xEF writes the same single bit
        ' position (WriteMask 128).
        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            ' The first entry in the block with No_Doc True. Every entry before it has False.
            .No_Doc = True
            .Name = "TRIM_CAL_STATUS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 0
            ' 49420 = 0xC10C, offset 0x0C, the last RegisterType 0 entry. It is list index 10, the
            ' eleventh entry added.
            .FullAddress = 49420
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        ' The interrupt group starts at offset 0x10. Most of its entries use only bit 1 (mask 2);
        ' INT_MID_SEL uses bits 1-0 and INT_PRIORITY and INT_SELF_CLEARING use bit 0.
        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_RT_STS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 0
            .FullAddress = 49424
            .ReadWriteAttribute = 0
            ' RegisterType rises from 0 to 1 here, the first step up in the block.
            .RegisterType = 1
        End With
        retList.Add(R)


        ' Default 2 sets bit 1, the only bit in the mask; WriteMask 0 makes the entry read-only.
        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_SET_TYPE"
            .Attributes = ""
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 0
            ' 49425 = 0xC111, offset 0x11.
            .FullAddress = 49425
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_POLARITY_HIGH"
            .Attributes = ""
            ' Default 2 sets bit 1, as on INT_SET_TYPE. INT_POLARITY_LOW at the next address
            ' defaults to 0, so the two polarity entries start with opposite values of bit 1.
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            ' WriteMask 0 with ReadWriteAttribute 0 here, while INT_POLARITY_LOW at the next
            ' address has WriteMask 2 and ReadWriteAttribute 1.
            .WriteMask = 0
            .FullAddress = 49426
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_POLARITY_LOW"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            ' The first nonzero WriteMask in the block. Every entry from REVISION1 to
            ' INT_POLARITY_HIGH has WriteMask 0.
            .WriteMask = 2
            .FullAddress = 49427
            ' The first ReadWriteAttribute 1 in the block. It comes with WriteMask 2 equal to
            ' ReadMask 2, the pairing that holds for every 1 in the list.
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        retList.Add(R)


        ' Write-only: BitsUsedMask and ReadMask are 0, so reading it back yields no bits. Any
        ' compare of written against read value has to go by WriteMask 2 alone.
        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_LATCHED_CLR"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 0
            .ReadMask = 0
            .WriteMask = 2
            ' 49428 = 0xC114, offset 0x14.
            .FullAddress = 49428
            ' ReadWriteAttribute 2 occurs only here and on TRIM_CAL_CLR in each block, six entries
            ' across the whole list.
            .ReadWriteAttribute = 2
            .RegisterType = 1
        End With
        retList.Add(R)


        ' PMIC_SET_MASK pairs with the PMIC_CLR_MASK tag on INT_EN_CLR at the next address; both
        ' use bit 1.
        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_EN_SET"
            .Attributes = "PMIC_SET_MASK"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 2
            ' 49429 = 0xC115, offset 0x15.
            .FullAddress = 49429
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            ' Names INT_EN_SET by its Name; a rename of either entry must be made in this text as
            ' well.
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 2
            ' Offset 0x16, directly after INT_EN_SET at 0x15. The tag on this entry links the two
            ' by name, not by address.
            .FullAddress = 49430
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        retList.Add(R)


        ' Offset 0x1A; offsets 0x17 to 0x19 have no entry.
        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_MID_SEL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 3 covers bits 1 and 0, and ReadMask and WriteMask both use the same two bits.
            ' It is the widest mask in the interrupt group.
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 49434
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_PRIORITY"
            ' This text has no PMIC_ prefix and separates its two parts with a single space, not
            ' the comma and space the tag lists elsewhere use. A reader splitting on comma and
            ' space gets it back as one item.
            .Attributes = "SR=0 A=1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Only bit 0 is used, readable and writable; default 0.
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' 49435 = 0xC11B, offset 0x1B.
            .FullAddress = 49435
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        retList.Add(R)


        ' Offset 0x1D; 0x1C has no entry. Default 1 with WriteMask 0 makes this a read-only bit
        ' that starts set.
        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "INT_SELF_CLEARING"
            .Attributes = ""
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 0
            .FullAddress = 49437
            .ReadWriteAttribute = 0
            ' The last RegisterType 1 entry in the block. The next entry, ULS_VSET_LB, jumps to
            ' type 2 at offset 0x39.
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "ULS_VSET_LB"
            ' Names ULS_VSET_UB, the next entry, by its Name; the two must keep these names
            ' together.
            .Attributes = "PMIC_LATCHED_WRITE=ULS_VSET_UB, PMIC_GANGED"
            ' 208 = binary 11010000, which sets bits 7, 6 and 4 of the used bits 7 to 3.
            .DefaultValue = 208
            .DefaultValueIPCAT = 208
            .RegisterValue = 0
            ' Mask 248 = 0xF8 covers bits 7-3. Default 208 = 0xD0 lies inside it (208 AND 248 =
            ' 208), leaving bits 2-0 unused.
            .BitsUsedMask = 248
            .ReadMask = 248
            .WriteMask = 248
            ' 49465 - 49408 = 57, offset 0x39; offsets 0x1E to 0x38 have no entry.
            .FullAddress = 49465
            .ReadWriteAttribute = 1
            ' RegisterType 2 holds three entries per block: ULS_VSET_LB, ULS_VSET_UB and
            ' STEPPER_CTL, at offsets 0x39 to 0x3B.
            .RegisterType = 2
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "ULS_VSET_UB"
            ' Tagged only PMIC_GANGED. The PMIC_LATCHED_WRITE tag that names this entry sits on
            ' ULS_VSET_LB, and nothing here names it back.
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            ' Mask 15 covers bits 3-0; default 7 sets bits 2-0.
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' 49466 = 0xC13A, offset 0x3A.
            .FullAddress = 49466
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "STEPPER_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 129
            .DefaultValueIPCAT = 129
            .RegisterValue = 0
            ' Mask 131 = 0x83 covers bits 7, 1 and 0; default 129 = 0x81 sets bits 7 and 0.
            .BitsUsedMask = 131
            .ReadMask = 131
            .WriteMask = 131
            ' 49467 = 0xC13B, offset 0x3B, the last RegisterType 2 entry. Offsets 0x3C to 0x3F
            ' have no entry.
            .FullAddress = 49467
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "VSET_LB"
            ' Names VSET_UB, the next entry, by its Name, in the same way ULS_VSET_LB names
            ' ULS_VSET_UB.
            .Attributes = "PMIC_LATCHED_WRITE=VSET_UB, PMIC_GANGED"
            ' 240 = 0xF0 AND mask 248 = 240, so the default leaves bit 3 clear and bits 2-0
            ' unused.
            .DefaultValue = 240
            .DefaultValueIPCAT = 240
            .RegisterValue = 0
            ' The same mask 248 = 0xF8 as ULS_VSET_LB, so bits 7 to 3 are used and readable and
            ' writable alike.
            .BitsUsedMask = 248
            .ReadMask = 248
            .WriteMask = 248
            ' Offset 0x40, the first RegisterType 3 entry.
            .FullAddress = 49472
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "VSET_UB"
            .Attributes = "PMIC_GANGED"
            ' Default 2 sets bit 1 within mask 15. ULS_VSET_UB, with the same mask, defaults to 7
            ' instead.
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' 49473 = 0xC141, offset 0x41.
            .FullAddress = 49473
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "VSET_VALID_LB"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Read-only: WriteMask 0, default 0. Its mask (255) is wider than VSET_LB's (248).
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            ' 49474 = 0xC142, offset 0x42.
            .FullAddress = 49474
            .ReadWriteAttribute = 0
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "VSET_VALID_UB"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' The mask matches VSET_UB's 15, and the VALID pair sits at 0x42 and 0x43 right after
            ' VSET_LB and VSET_UB. Here, though, WriteMask is 0.
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            .FullAddress = 49475
            .ReadWriteAttribute = 0
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            ' The list follows address, not name, so MODE_CTL2 (0x44) comes before MODE_CTL1
            ' (0x45).
            .Name = "MODE_CTL2"
            .Attributes = "PMIC_GANGED"
            ' Default 7 fills mask 7, so every used bit starts set. MODE_CTL1 at the next address
            ' has the same default and mask.
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 7
            ' 49476 = 0xC144, offset 0x44.
            .FullAddress = 49476
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49477 = 0xC145, offset 0x45, one above MODE_CTL2.
            .FullAddress = 49477
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "EN_CTL"
            ' Tags are separated by a comma and a space, and their order varies (AHC_CTL1 puts
            ' PMIC_GANGED last), so a reader of this text cannot rely on tag order. Only bit 7 is
            ' used here (mask 128).
            .Attributes = "PMIC_REALPIN, PMIC_GANGED"
            ' Default 0 with bit 7 as the only used bit, so the entry starts with its single bit
            ' clear.
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 128
            ' 49478 = 0xC146, offset 0x46.
            .FullAddress = 49478
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "FOLLOW_HWEN"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' All eight bits are used, readable and writable, with default 0.
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' 49479 = 0xC147, offset 0x47.
            .FullAddress = 49479
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "PBS_VOTE_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 192 = 0xC0 covers bits 7 and 6; offset 0x49, with 0x48 absent.
            .BitsUsedMask = 192
            .ReadMask = 192
            .WriteMask = 192
            .FullAddress = 49481
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "RETENTION_CTL1"
            ' The scope text ties this entry to a STATUS3 field; TRIM_CTRL4 carries the same
            ' condition. Default 144 = 0x90.
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            .DefaultValue = 144
            .DefaultValueIPCAT = 144
            .RegisterValue = 0
            ' 144 = 0x90 = binary 10010000, which sets bits 7 and 4 inside the full mask 255.
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' 49483 - 49408 = 75, offset 0x4B. Offset 0x4A has no entry.
            .FullAddress = 49483
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "RETENTION_CTL2"
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            ' Default 1 sets bit 0 within mask 3, the same default and mask as TRIM_CTRL6, which
            ' carries a different scope text.
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' 49484 = 0xC14C, offset 0x4C, the last RegisterType 3 entry in the block.
            .FullAddress = 49484
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "ESL_CTL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 3 covers bits 1 and 0, with default 0.
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' Offset 0x51, the first RegisterType 4 entry; 0x4D to 0x50 have no entry.
            .FullAddress = 49489
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            ' From here to the end of the block No_Doc is True, except on OCP_CTL1 and PD_CTL.
            .No_Doc = True
            .Name = "BYPASS_CTL1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' 49491 - 49408 = 83, offset 0x53. Offset 0x52 has no entry.
            .FullAddress = 49491
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "AHC_CTL1"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_GANGED"
            ' Default 5 = binary 101 sets bits 2 and 0 inside the full mask 255.
            .DefaultValue = 5
            .DefaultValueIPCAT = 5
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 0x60; 0x54 to 0x5F have no entry. Same scope field as TRIM_CTRL5.
            .FullAddress = 49504
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "LLC_CTL1"
            ' Same scope field as TRIM_CTRL6; LLC_CTL2 at the next address carries no scope.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1)"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' 49506 - 49408 = 98, offset 0x62. Offset 0x61 has no entry.
            .FullAddress = 49506
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "LLC_CTL2"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 143 = 0x8F covers bit 7 and bits 3-0.
            .BitsUsedMask = 143
            .ReadMask = 143
            .WriteMask = 143
            ' 49507 = 0xC163, offset 0x63.
            .FullAddress = 49507
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "FT_CTL1"
            .Attributes = ""
            ' 29 = 0x1D = binary 00011101, which sets bits 4, 3, 2 and 0 inside the full mask.
            .DefaultValue = 29
            .DefaultValueIPCAT = 29
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' 49508 = 0xC164, offset 0x64. The next entry, MISC1, is at 0x86, so offsets 0x65 to
            ' 0x85 have no entry.
            .FullAddress = 49508
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "MISC1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' 49542 - 49408 = 134, offset 0x86.
            .FullAddress = 49542
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "OCP_CTL1"
            .Attributes = ""
            .DefaultValue = 210
            .DefaultValueIPCAT = 210
            .RegisterValue = 0
            ' Mask 251 = 0xFB covers all bits but bit 2. Default 210 = 0xD2 has bit 2 clear, so it
            ' fits.
            .BitsUsedMask = 251
            .ReadMask = 251
            .WriteMask = 251
            ' 49544 - 49408 = 136, offset 0x88. Offset 0x87 has no entry.
            .FullAddress = 49544
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "OCP_CTL2"
            .Attributes = ""
            .DefaultValue = 196
            .DefaultValueIPCAT = 196
            .RegisterValue = 0
            ' Mask 204 = 0xCC covers bits 7, 6, 3 and 2; default 196 = 0xC4 sets bits 7, 6 and 2.
            .BitsUsedMask = 204
            .ReadMask = 204
            .WriteMask = 204
            ' 49545 = 0xC189, offset 0x89.
            .FullAddress = 49545
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "BROADCAST_CFG"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            ' Mask 217 = 0xD9 covers bits 7, 6, 4, 3 and 0; default 1 sets bit 0.
            .BitsUsedMask = 217
            .ReadMask = 217
            .WriteMask = 217
            ' 49547 - 49408 = 139, offset 0x8B. Offset 0x8A has no entry.
            .FullAddress = 49547
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "STATUS_DEB_CTL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 243 = 0xF3 covers bits 7-4 and 1-0. This entry is read/write despite the STATUS
            ' in its name.
            .BitsUsedMask = 243
            .ReadMask = 243
            .WriteMask = 243
            ' 49552 - 49408 = 144, offset 0x90. Offsets 0x8C to 0x8F have no entry.
            .FullAddress = 49552
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = False
            .Name = "PD_CTL"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 128
            .DefaultValueIPCAT = 128
            .RegisterValue = 0
            ' Mask 200 = 0xC8 covers bits 7, 6 and 3; default 128 sets bit 7.
            .BitsUsedMask = 200
            .ReadMask = 200
            .WriteMask = 200
            ' 49568 - 49408 = 160, offset 0xA0. Offsets 0x91 to 0x9F before it, and 0xA1 to 0xD0
            ' after it, have no entry.
            .FullAddress = 49568
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "LOCKBIT_D1"
            ' Every PMIC_LOCKEDBYBIT tag in this block names this entry by Name. Those are
            ' PERPH_RESET_CTL1/3/4, INT_TEST1, TEST1, TEST2, TEST6, TRIM_CTRL1 and TRIM_CTRL4-6,
            ' so a rename must follow in all of them.
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 3 covers bits 1 and 0, both readable and writable, with default 0.
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' 49617 - 49408 = 209, offset 0xD1.
            .FullAddress = 49617
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "ILLEGAL_WRITE_STATUS"
            ' Tagged PMIC_LOCKBIT_STATUS, alongside LOCKBIT_D1's PMIC_LOCKBIT; offset 0xD4,
            ' read/write on bit 0.
            .Attributes = "PMIC_LOCKBIT_STATUS"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Only bit 0 is used. Unlike PMIC_COST_SAVING at the next address, it is writable.
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            .FullAddress = 49620
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            ' PMIC_COST_SAVING is a register name, not a tag, even though it shares the PMIC_
            ' prefix with the Attributes values.
            .Name = "PMIC_COST_SAVING"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            ' WriteMask 0 with ReadWriteAttribute 0: bit 0 can be read but no bit is marked
            ' writable.
            .WriteMask = 0
            ' 49621 = 0xC1D5, offset 0xD5.
            .FullAddress = 49621
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL1"
            ' The tag gives only a Name, and LOCKBIT_D1 occurs once per peripheral. Telling which
            ' one is meant therefore takes this entry's ParentPeripheralName as well.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' Offset 0xD8. There is no PERPH_RESET_CTL2; CTL3 follows at 0xDA.
            .FullAddress = 49624
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL3"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            ' Mask 5 covers bits 2 and 0; default 1 sets bit 0.
            .BitsUsedMask = 5
            .ReadMask = 5
            .WriteMask = 5
            ' 49626 - 49408 = 218, offset 0xDA.
            .FullAddress = 49626
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL4"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' 49627 = 0xC1DB, offset 0xDB, the last RegisterType 4 entry.
            .FullAddress = 49627
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "INT_TEST1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Mask 192 = 0xC0 covers bits 7 and 6, the same bits as TEST6 and PBS_VOTE_CTL.
            .BitsUsedMask = 192
            .ReadMask = 192
            .WriteMask = 192
            ' Offset 0xE0, the first RegisterType 5 entry; 0xDC to 0xDF have no entry.
            .FullAddress = 49632
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "INT_TEST_VAL"
            ' No lock tag, unlike INT_TEST1 just before it and TEST1 just after it.
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' 49633 = 0xC1E1, offset 0xE1.
            .FullAddress = 49633
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49634 = 0xC1E2, offset 0xE2. TEST1 and TEST2 both use all eight bits and default to
            ' 0.
            .FullAddress = 49634
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49635 = 0xC1E3, offset 0xE3.
            .FullAddress = 49635
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TEST4"
            .Attributes = ""
            ' 88 = 0x58 = binary 01011000, which sets bits 6, 4 and 3 inside the full mask.
            .DefaultValue = 88
            .DefaultValueIPCAT = 88
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' Offset 0xE5; there is no TEST3, and 0xE4 has no entry.
            .FullAddress = 49637
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TEST5"
            .Attributes = ""
            ' Default 4 sets bit 2. Like TEST4, this entry carries no lock tag, while TEST1, TEST2
            ' and TEST6 do.
            .DefaultValue = 4
            .DefaultValueIPCAT = 4
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' 49638 = 0xC1E6, offset 0xE6.
            .FullAddress = 49638
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TEST6"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 192
            .ReadMask = 192
            .WriteMask = 192
            ' 49641 - 49408 = 233, offset 0xE9. Offsets 0xE7 and 0xE8 have no entry.
            .FullAddress = 49641
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CAL_SEL"
            .Attributes = ""
            .DefaultValue = 64
            .DefaultValueIPCAT = 64
            .RegisterValue = 0
            ' Mask 127 covers bits 6-0; default 64 = 0x40 sets bit 6.
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 127
            ' 49646 - 49408 = 238, offset 0xEE. Offsets 0xEA to 0xED have no entry.
            .FullAddress = 49646
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CAL_CLR"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Write-only on bit 7: BitsUsedMask and ReadMask are 0, so a read of this entry shows
            ' nothing of what was written.
            .BitsUsedMask = 0
            .ReadMask = 0
            .WriteMask = 128
            ' 49647 = 0xC1EF, offset 0xEF, the last RegisterType 5 entry in the block.
            .FullAddress = 49647
            .ReadWriteAttribute = 2
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_NUM"
            .Attributes = ""
            .DefaultValue = 6
            .DefaultValueIPCAT = 6
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            ' Offset 0xF0, the first RegisterType 6 entry; read-only, default 6 within mask 15.
            .FullAddress = 49648
            .ReadWriteAttribute = 0
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL1"
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 16
            .DefaultValueIPCAT = 16
            .RegisterValue = 0
            ' Mask 31 covers bits 4-0; default 16 sets bit 4.
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            ' 49649 = 0xC1F1, offset 0xF1.
            .FullAddress = 49649
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL2"
            .Attributes = ""
            ' Default 3 sets bits 1 and 0 within mask 15. TRIM_CTRL3 at the next address has the
            ' same default and mask.
            .DefaultValue = 3
            .DefaultValueIPCAT = 3
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' 49650 = 0xC1F2, offset 0xF2.
            .FullAddress = 49650
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49651 = 0xC1F3, offset 0xF3.
            .FullAddress = 49651
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL4"
            ' Same scope field as RETENTION_CTL1/2, and locked by LOCKBIT_D1 as well.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' Default 16 and mask 31 match TRIM_CTRL1, with bit 4 set inside bits 4 to 0.
            .DefaultValue = 16
            .DefaultValueIPCAT = 16
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            ' 49652 = 0xC1F4, offset 0xF4.
            .FullAddress = 49652
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL5"
            ' The tag order here is PMIC_ARRAY, scope, then lock. AHC_CTL1 shares this scope text
            ' but ends with PMIC_GANGED instead of a lock tag.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' Default 51 = 0x33.
            .DefaultValue = 51
            .DefaultValueIPCAT = 51
            .RegisterValue = 0
            ' 51 = binary 00110011, which sets bits 5, 4, 1 and 0 inside the full mask 255.
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 49653
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 51
            .ParentPeripheralName = "LDO01"
            .No_Doc = True
            .Name = "TRIM_CTRL6"
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' Default 1 sets bit 0 within mask 3.
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' 49654 - 49408 = 246, offset 0xF6, the last LDO01 entry.
            .FullAddress = 49654
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        ' After this Add the list holds 69 entries, indices 0 to 68, all LDO01.
        retList.Add(R)


        ' LDO02 block: IPCAT_Id 52, base 49664 = 0xC200 = LDO01 base + 256. Each entry matches the
        ' LDO01 entry at the same offset except for IPCAT_Id, ParentPeripheralName and
        ' FullAddress; a change made to one block and not the others makes them differ.
        R = New BadgerRegister
        With R
            ' IPCAT_Id 52 on every LDO02 entry, one more than LDO01's 51.
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            ' This entry is list index 69, because LDO01 added indices 0 to 68 first. Any LDO02
            ' entry sits 69 positions after its LDO01 twin.
            .Name = "REVISION1"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' 49664 - 49408 = 256.
            .FullAddress = 49664
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49665 = 0xC201, LDO02 base plus 1.
            .FullAddress = 49665
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49666 = 49664 + 2, offset 0x02.
            .FullAddress = 49666
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "REVISION4"
            .Attributes = "PMIC_REALPIN"
            ' Default 1, as on LDO01's REVISION4, with WriteMask 0.
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' 49667 = 0xC203, offset 0x03.
            .FullAddress = 49667
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49668 = 0xC204. The default 4 matches LDO01's PERPH_TYPE, so the address is what
            ' separates the two.
            .FullAddress = 49668
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49669 = 0xC205, with the same default 173 as the other two blocks.
            .FullAddress = 49669
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49672 = 49664 + 8, offset 0x08. Offsets 0x06 and 0x07 have no entry here either.
            .FullAddress = 49672
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49673 = 0xC209, offset 0x09.
            .FullAddress = 49673
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            ' LDO02's STATUS3, at 49674 = 49664 + 10. The scope texts in this block use the same
            ' STATUS3__ names as LDO01's.
            .Name = "STATUS3"
            .Attributes = ""
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            .FullAddress = 49674
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49675 = 0xC20B, offset 0x0B.
            .FullAddress = 49675
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49676 = 49664 + 12, the last LDO02 RegisterType 0 entry, at list index 79.
            .FullAddress = 49676
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49680 = 49664 + 16, offset 0x10, list index 80, where LDO02's interrupt group
            ' begins.
            .FullAddress = 49680
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49681 = 0xC211, offset 0x11.
            .FullAddress = 49681
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49682 = 0xC212, offset 0x12.
            .FullAddress = 49682
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49683 = 0xC213. As in LDO01, this is the first writable entry of the block.
            .FullAddress = 49683
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' Write-only, as in LDO01: 49684 = 49664 + 20.
            .FullAddress = 49684
            .ReadWriteAttribute = 2
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49685 = 0xC215, offset 0x15.
            .FullAddress = 49685
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            ' Names INT_EN_SET by Name; that name also appears in the other two blocks, and only
            ' ParentPeripheralName separates them.
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 2
            .FullAddress = 49686
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49690 = 49664 + 26, offset 0x1A. Offsets 0x17 to 0x19 have no entry.
            .FullAddress = 49690
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "INT_PRIORITY"
            ' The same space-separated text as in LDO01, with no PMIC_ prefix.
            .Attributes = "SR=0 A=1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            .FullAddress = 49691
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49693 = 49664 + 29, offset 0x1D, the last RegisterType 1 entry in LDO02.
            .FullAddress = 49693
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "ULS_VSET_LB"
            ' PMIC_LATCHED_WRITE again names ULS_VSET_UB, a name that occurs once in each block.
            .Attributes = "PMIC_LATCHED_WRITE=ULS_VSET_UB, PMIC_GANGED"
            .DefaultValue = 208
            .DefaultValueIPCAT = 208
            .RegisterValue = 0
            .BitsUsedMask = 248
            .ReadMask = 248
            .WriteMask = 248
            ' 49721 = 49664 + 57, the same offset 0x39 as in LDO01.
            .FullAddress = 49721
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "ULS_VSET_UB"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' 49722 = 49664 + 58, offset 0x3A.
            .FullAddress = 49722
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49723 = 49664 + 59, offset 0x3B.
            .FullAddress = 49723
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "VSET_LB"
            .Attributes = "PMIC_LATCHED_WRITE=VSET_UB, PMIC_GANGED"
            .DefaultValue = 240
            .DefaultValueIPCAT = 240
            .RegisterValue = 0
            .BitsUsedMask = 248
            .ReadMask = 248
            .WriteMask = 248
            ' 49728 = 0xC240, offset 0x40 as in LDO01.
            .FullAddress = 49728
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = False
            .Name = "VSET_UB"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' 49729 = 0xC241, offset 0x41.
            .FullAddress = 49729
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49730 = 0xC242, offset 0x42.
            .FullAddress = 49730
            .ReadWriteAttribute = 0
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49731 = 0xC243, offset 0x43.
            .FullAddress = 49731
            .ReadWriteAttribute = 0
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49732 = 49664 + 68, offset 0x44, still one below MODE_CTL1 at 49733.
            .FullAddress = 49732
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            .FullAddress = 49733
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49734 = 0xC246, offset 0x46.
            .FullAddress = 49734
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49735 = 0xC247, offset 0x47.
            .FullAddress = 49735
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49737 = 49664 + 73, offset 0x49. Offset 0x48 has no entry.
            .FullAddress = 49737
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "RETENTION_CTL1"
            ' The scope text names STATUS3__RETENTION_PRESENT_PS with no peripheral in it, so the
            ' text is the same in all three blocks.
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            .DefaultValue = 144
            .DefaultValueIPCAT = 144
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' 49739 = 49664 + 75, offset 0x4B.
            .FullAddress = 49739
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49740 = 0xC24C, offset 0x4C.
            .FullAddress = 49740
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49745 = 49664 + 81, offset 0x51, LDO02's first RegisterType 4 entry.
            .FullAddress = 49745
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49747 = 49664 + 83, offset 0x53.
            .FullAddress = 49747
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49760 = 49664 + 96, offset 0x60.
            .FullAddress = 49760
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49762 = 49664 + 98, offset 0x62.
            .FullAddress = 49762
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49763 = 0xC263, offset 0x63.
            .FullAddress = 49763
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49764 = 49664 + 100, offset 0x64.
            .FullAddress = 49764
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49798 = 49664 + 134, offset 0x86.
            .FullAddress = 49798
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49800 = 49664 + 136, offset 0x88.
            .FullAddress = 49800
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49801 = 0xC289, offset 0x89.
            .FullAddress = 49801
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49803 = 49664 + 139, offset 0x8B.
            .FullAddress = 49803
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49808 = 49664 + 144, offset 0x90.
            .FullAddress = 49808
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49824 = 49664 + 160, offset 0xA0.
            .FullAddress = 49824
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "LOCKBIT_D1"
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' LOCKBIT_D1 occurs in all three blocks. Only ParentPeripheralName separates this one
            ' (49873) from LDO01's (49617) and LDO03's (50129).
            .FullAddress = 49873
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49876 = 49664 + 212, offset 0xD4.
            .FullAddress = 49876
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49877 = 49664 + 213, offset 0xD5.
            .FullAddress = 49877
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 52
            .ParentPeripheralName = "LDO02"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL1"
            ' The LDO02 LOCKBIT_D1 is at 49873, seven addresses below this entry's 49880.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' 49880 = 49664 + 216, offset 0xD8.
            .FullAddress = 49880
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49882 = 49664 + 218, offset 0xDA.
            .FullAddress = 49882
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49883 = 49664 + 219, offset 0xDB, the last RegisterType 4 entry in LDO02.
            .FullAddress = 49883
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49888 = 49664 + 224, offset 0xE0.
            .FullAddress = 49888
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49889 = 0xC2E1, offset 0xE1.
            .FullAddress = 49889
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49890 = 0xC2E2, offset 0xE2.
            .FullAddress = 49890
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49891 = 0xC2E3, offset 0xE3.
            .FullAddress = 49891
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49893 = 49664 + 229, offset 0xE5.
            .FullAddress = 49893
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49894 = 0xC2E6, offset 0xE6.
            .FullAddress = 49894
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49897 = 49664 + 233, offset 0xE9.
            .FullAddress = 49897
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49902 = 49664 + 238, offset 0xEE.
            .FullAddress = 49902
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' Write-only bit 7 at 49903 = 49664 + 239.
            .FullAddress = 49903
            .ReadWriteAttribute = 2
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49904 = 49664 + 240, offset 0xF0, LDO02's first RegisterType 6 entry.
            .FullAddress = 49904
            .ReadWriteAttribute = 0
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49905 = 0xC2F1, offset 0xF1.
            .FullAddress = 49905
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49906 = 0xC2F2, offset 0xF2.
            .FullAddress = 49906
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49907 = 0xC2F3, offset 0xF3.
            .FullAddress = 49907
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49908 = 0xC2F4, offset 0xF4.
            .FullAddress = 49908
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49909 = 0xC2F5, offset 0xF5.
            .FullAddress = 49909
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49910 = 49664 + 246, the last LDO02 entry.
            .FullAddress = 49910
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        ' After this Add the list holds 138 entries, with LDO01 and LDO02 complete.
        retList.Add(R)


        ' LDO03 block: IPCAT_Id 53, base 49920 = 0xC300 = LDO01 base + 512, laid out the same way
        ' as the other two.
        R = New BadgerRegister
        With R
            ' IPCAT_Id 53 on every LDO03 entry.
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            ' This entry is list index 138, after 69 entries each from LDO01 and LDO02.
            .Name = "REVISION1"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 7
            .ReadMask = 7
            .WriteMask = 0
            ' 49920 - 49408 = 512.
            .FullAddress = 49920
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49921 = 0xC301, LDO03 base plus 1.
            .FullAddress = 49921
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49922 = 49920 + 2, offset 0x02.
            .FullAddress = 49922
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49923 = 0xC303, offset 0x03.
            .FullAddress = 49923
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49924 = 0xC304, offset 0x04.
            .FullAddress = 49924
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49925 = 0xC305, offset 0x05.
            .FullAddress = 49925
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49928 = 49920 + 8, offset 0x08.
            .FullAddress = 49928
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49929 = 0xC309, offset 0x09.
            .FullAddress = 49929
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "STATUS3"
            .Attributes = ""
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 0
            ' 49930 = 49920 + 10, offset 0x0A. It carries the same default 7 and mask 15 as the
            ' STATUS3 entries of the other blocks.
            .FullAddress = 49930
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49931 = 0xC30B, offset 0x0B.
            .FullAddress = 49931
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49932 = 49920 + 12, the last LDO03 RegisterType 0 entry, at list index 148.
            .FullAddress = 49932
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49936 = 49920 + 16, offset 0x10, list index 149.
            .FullAddress = 49936
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49937 = 0xC311, offset 0x11.
            .FullAddress = 49937
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49938 = 0xC312, offset 0x12.
            .FullAddress = 49938
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49939 = 0xC313, offset 0x13.
            .FullAddress = 49939
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' Write-only, as in the other blocks: 49940 = 49920 + 20.
            .FullAddress = 49940
            .ReadWriteAttribute = 2
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49941 = 0xC315, offset 0x15.
            .FullAddress = 49941
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 2
            .ReadMask = 2
            .WriteMask = 2
            ' 49942 = 0xC316, offset 0x16.
            .FullAddress = 49942
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49946 = 49920 + 26, offset 0x1A.
            .FullAddress = 49946
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49947 = 0xC31B, offset 0x1B.
            .FullAddress = 49947
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49949 = 49920 + 29, offset 0x1D.
            .FullAddress = 49949
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "ULS_VSET_LB"
            .Attributes = "PMIC_LATCHED_WRITE=ULS_VSET_UB, PMIC_GANGED"
            .DefaultValue = 208
            .DefaultValueIPCAT = 208
            .RegisterValue = 0
            .BitsUsedMask = 248
            .ReadMask = 248
            .WriteMask = 248
            ' 49977 = 49920 + 57, offset 0x39.
            .FullAddress = 49977
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "ULS_VSET_UB"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' 49978 = 49920 + 58, offset 0x3A.
            .FullAddress = 49978
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49979 = 49920 + 59, offset 0x3B.
            .FullAddress = 49979
            .ReadWriteAttribute = 1
            .RegisterType = 2
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "VSET_LB"
            .Attributes = "PMIC_LATCHED_WRITE=VSET_UB, PMIC_GANGED"
            .DefaultValue = 240
            .DefaultValueIPCAT = 240
            .RegisterValue = 0
            .BitsUsedMask = 248
            .ReadMask = 248
            .WriteMask = 248
            ' 49984 = 0xC340, offset 0x40.
            .FullAddress = 49984
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = False
            .Name = "VSET_UB"
            .Attributes = "PMIC_GANGED"
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' 49985 = 0xC341, offset 0x41.
            .FullAddress = 49985
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49986 = 0xC342, offset 0x42.
            .FullAddress = 49986
            .ReadWriteAttribute = 0
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49987 = 0xC343, offset 0x43.
            .FullAddress = 49987
            .ReadWriteAttribute = 0
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49988 = 49920 + 68, offset 0x44.
            .FullAddress = 49988
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49989 = 0xC345, offset 0x45.
            .FullAddress = 49989
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49990 = 0xC346, offset 0x46.
            .FullAddress = 49990
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49991 = 0xC347, offset 0x47.
            .FullAddress = 49991
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49993 = 49920 + 73, offset 0x49.
            .FullAddress = 49993
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "RETENTION_CTL1"
            .Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
            .DefaultValue = 144
            .DefaultValueIPCAT = 144
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' 49995 = 49920 + 75, offset 0x4B.
            .FullAddress = 49995
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 49996 = 0xC34C, offset 0x4C.
            .FullAddress = 49996
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50001 = 49920 + 81, offset 0x51.
            .FullAddress = 50001
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50003 = 49920 + 83, offset 0x53.
            .FullAddress = 50003
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50016 = 49920 + 96, offset 0x60.
            .FullAddress = 50016
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50018 = 49920 + 98, offset 0x62.
            .FullAddress = 50018
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50019 = 0xC363, offset 0x63.
            .FullAddress = 50019
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50020 = 49920 + 100, offset 0x64.
            .FullAddress = 50020
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50054 = 49920 + 134, offset 0x86.
            .FullAddress = 50054
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50056 = 49920 + 136, offset 0x88.
            .FullAddress = 50056
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50057 = 0xC389, offset 0x89.
            .FullAddress = 50057
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50059 = 49920 + 139, offset 0x8B.
            .FullAddress = 50059
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50064 = 49920 + 144, offset 0x90.
            .FullAddress = 50064
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50080 = 49920 + 160, offset 0xA0.
            .FullAddress = 50080
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "LOCKBIT_D1"
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            ' 50129 = 49920 + 209, offset 0xD1 as in the other blocks.
            .FullAddress = 50129
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50132 = 49920 + 212, offset 0xD4.
            .FullAddress = 50132
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50133 = 49920 + 213, offset 0xD5.
            .FullAddress = 50133
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
            .IPCAT_Id = 53
            .ParentPeripheralName = "LDO03"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL1"
            ' Names LOCKBIT_D1, which for LDO03 is the entry at 50129, seven addresses below this
            ' one.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            ' 50136 = 49920 + 216, offset 0xD8.
            .FullAddress = 50136
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50138 = 49920 + 218, offset 0xDA.
            .FullAddress = 50138
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50139 = 49920 + 219, offset 0xDB.
            .FullAddress = 50139
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50144 = 49920 + 224, offset 0xE0.
            .FullAddress = 50144
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50145 = 0xC3E1, offset 0xE1.
            .FullAddress = 50145
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50146 = 0xC3E2, offset 0xE2.
            .FullAddress = 50146
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50147 = 0xC3E3, offset 0xE3.
            .FullAddress = 50147
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50149 = 49920 + 229, offset 0xE5.
            .FullAddress = 50149
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50150 = 0xC3E6, offset 0xE6.
            .FullAddress = 50150
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50153 = 49920 + 233, offset 0xE9.
            .FullAddress = 50153
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50158 = 49920 + 238, offset 0xEE.
            .FullAddress = 50158
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' Write-only bit 7 at 50159 = 49920 + 239.
            .FullAddress = 50159
            .ReadWriteAttribute = 2
            .RegisterType = 5
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50160 = 49920 + 240, offset 0xF0.
            .FullAddress = 50160
            .ReadWriteAttribute = 0
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50161 = 0xC3F1, offset 0xF1.
            .FullAddress = 50161
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50162 = 0xC3F2, offset 0xF2.
            .FullAddress = 50162
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50163 = 0xC3F3, offset 0xF3.
            .FullAddress = 50163
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50164 = 0xC3F4, offset 0xF4.
            .FullAddress = 50164
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        retList.Add(R)


        R = New BadgerRegister
        With R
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
            ' 50165 = 0xC3F5, offset 0xF5.
            .FullAddress = 50165
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        retList.Add(R)


        ' Last entry in the list, at 50166 = 0xC3F6 = 49920 + 246.
        R = New BadgerRegister
        With R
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
            .FullAddress = 50166
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        ' This Add brings the count to 207, and this entry takes list index 206.
        retList.Add(R)



        ' No check for repeated FullAddress values is made, so a copied block left with its old
        ' address would give two entries for one register.
        Return retList
    End Function

End Class
