''' <summary>
''' This class holds the fixed register catalogue for the BOB1_CONFIG and BOB1_MONITORING blocks.
''' The data is built once on first use and shared through GetRegs. The entries are mutable objects
''' held by every caller at once.
''' </summary>
Public Class clsBoBRegisters
    ''' <summary>
    ''' This field holds the one shared instance. It stays Nothing until the first GetRegs call.
    ''' </summary>
    Private Shared _BoBRegisters As clsBoBRegisters
    ''' <summary>
    ''' This field is filled by the constructor and can later be replaced through the BoBRegisters
    ''' setter.
    ''' </summary>
    Private _lstBoBRegisters As List(Of BadgerInterfaces.Interfaces.IBadgerRegister)
    ''' <summary>
    ''' The first call builds the whole list; every later call returns the same object. A
    ''' RegisterValue set through one caller is therefore what every other caller sees, and so is a
    ''' list swapped in through BoBRegisters.
    ''' </summary>
    Public Shared Function GetRegs() As clsBoBRegisters
        ' The Nothing test is the only thing deciding whether to build, so construction happens on
        ' first use rather than when the class loads.
        If _BoBRegisters Is Nothing Then
            ' Construction runs GetRegisters to completion before this assignment happens, so the
            ' shared field only gets a value once the whole list exists. If the constructor
            ' throws, the field stays Nothing, and the next GetRegisters call tries the full build
            ' again instead of returning a half-built catalogue.
            _BoBRegisters = New clsBoBRegisters
        End If
        ' The same instance is returned on every call after the first.
        Return _BoBRegisters
    End Function
    ''' <summary>
    ''' The constructor is private, so GetRegs is the only way to obtain an instance, and the list
    ''' is built once for the life of the shared field.
    ''' </summary>
    Private Sub New()
        ' The list from GetRegisters is stored as it is, so its order is the order of the Add
        ' calls: every BOB1_CONFIG entry first, then every BOB1_MONITORING entry, each block in
        ' ascending FullAddress. Reordering those Add calls changes the order seen by every holder
        ' of the shared instance.
        _lstBoBRegisters = GetRegisters()
    End Sub
    ''' <summary>
    ''' This returns the live list, not a copy. Adding, removing or editing entries through it
    ''' changes the catalogue for every holder of the shared instance. The setter replaces the whole
    ''' list for all of them.
    ''' </summary>
    Public Property BoBRegisters As List(Of BadgerInterfaces.Interfaces.IBadgerRegister)
        Get
            ' The getter returns whatever the field holds at that moment. After the setter stores
            ' Nothing, it returns Nothing. After the setter swaps in another list, it returns that
            ' list, not the one the constructor built.
            Return _lstBoBRegisters
        End Get
        Set(ByVal value As List(Of BadgerInterfaces.Interfaces.IBadgerRegister))
            ' The value is stored as given, with no check, so Nothing or a list with a different
            ' order or content is accepted.
            _lstBoBRegisters = value
        End Set
    End Property
    ''' <summary>
    ''' This builds the catalogue by creating one BadgerRegister per register and appending it, so
    ''' list position follows the Add order. Across the whole list, FullAddress rises strictly from
    ''' 58368 to 58868 and no address is used twice, but Names repeat between the two blocks, so a
    ''' Name only identifies an entry together with ParentPeripheralName. In every entry,
    ''' DefaultValueIPCAT repeats DefaultValue and RegisterValue starts at 0, even where the default
    ''' is not 0. Offsets quoted in these comments are FullAddress minus the block base: 58368 for
    ''' config and 58624 for monitoring.
    ''' </summary>
    Private Function GetRegisters() As List(Of BadgerInterfaces.Interfaces.IBadgerRegister)
        ' A fresh list is built on each call. Within this class, it is only called from the
        ' private constructor.
        Dim lstRegisters As New List(Of BadgerInterfaces.Interfaces.IBadgerRegister)
        ' One variable is reused for every entry. Each New creates a separate object before Add,
        ' so no two list slots share an instance.
        Dim aRegister As BadgerInterfaces.Interfaces.IBadgerRegister

        'Creating registers for BOB1_CONFIG
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "REVISION1", .Attributes = "PMIC_REALPIN", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58368, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        ' REVISION1 to REVISION4 take offsets 0 to 3 of the block. Each is a full byte (mask 255)
        ' and read-only. REVISION2 carries PMIC_CONSTANT; the other three carry PMIC_REALPIN. The
        ' monitoring block repeats the same pattern.
        lstRegisters.Add(aRegister)

        ' REVISION2 is at offset 1 (58369 - 58368). Like the other revision bytes it pairs
        ' ReadOnly with WriteMask 0, so none of its bits is marked writable.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "REVISION2", .Attributes = "PMIC_CONSTANT", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58369, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        ' Each Add appends at the end, so REVISION2 lands at index 1, straight after REVISION1 at
        ' index 0.
        lstRegisters.Add(aRegister)

        ' REVISION3 at 58370 is offset 2. It carries PMIC_REALPIN like REVISION1 and REVISION4,
        ' while REVISION2 before it carries PMIC_CONSTANT, so the attribute cannot be assumed from
        ' the position in the run.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "REVISION3", .Attributes = "PMIC_REALPIN", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58370, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        lstRegisters.Add(aRegister)

        ' REVISION4 at 58371 ends the four-byte revision run at offset 3. The identification bytes
        ' continue at offset 4 with no gap.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "REVISION4", .Attributes = "PMIC_REALPIN", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58371, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        lstRegisters.Add(aRegister)

        ' PERPH_TYPE at offset 4 defaults to 41, which is 0x29 (32 + 8 + 1, so bits 0, 3 and 5).
        ' RegisterValue still starts at 0, so the stored value and the default differ until
        ' something writes RegisterValue.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "PERPH_TYPE", .Attributes = "PMIC_CONSTANT", .DefaultValue = 41, .DefaultValueIPCAT = 41, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58372, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        ' PERPH_TYPE and PERPH_SUBTYPE sit at the adjacent addresses 58372 and 58373, so the two
        ' identification defaults occupy consecutive bytes.
        lstRegisters.Add(aRegister)

        ' PERPH_TYPE defaults to 41 in both blocks. PERPH_SUBTYPE is 7 here and 8 in the
        ' monitoring block, the only identification default that differs between the two.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "PERPH_SUBTYPE", .Attributes = "PMIC_CONSTANT", .DefaultValue = 7, .DefaultValueIPCAT = 7, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58373, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        ' Offsets 6 and 7 (58374 and 58375) have no entry, so the next entry jumps from 58373 to
        ' 58376.
        lstRegisters.Add(aRegister)

        ' STATUS1 is at offset 8. Mask 231 (0xE7) covers bits 0, 1, 2, 5, 6 and 7. The default of
        ' 2 sets bit 1, inside the mask. The monitoring STATUS1 uses the same mask with default 0.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "STATUS1", .Attributes = "", .DefaultValue = 2, .DefaultValueIPCAT = 2, .RegisterValue = 0, _
         .BitsUsedMask = 231, .ReadMask = 231, .WriteMask = 0, .FullAddress = 58376, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        ' STATUS1 keeps WriteMask 0 even though its default of 2 is not zero. The default and the
        ' writable bits are independent fields, so a non-zero default does not imply the register
        ' can be written.
        lstRegisters.Add(aRegister)

        ' STATUS2 mask 127 covers bits 0 to 6. STATUS2 to STATUS5 follow at offsets 9 to 12, so
        ' status reads here run over five consecutive addresses.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "STATUS2", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 127, .ReadMask = 127, .WriteMask = 0, .FullAddress = 58377, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        ' STATUS2 follows at the next address, 58377 (offset 9). Bit 7 lies outside its mask 127,
        ' so only values 0 to 127 are in range.
        lstRegisters.Add(aRegister)

        ' STATUS3 at offset 10 (58378) is a full byte, mask 255, unlike STATUS2 before it. The
        ' monitoring block has no STATUS3 entry, so offset 10 is empty there.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "STATUS3", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58378, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        lstRegisters.Add(aRegister)

        ' STATUS4 at 58379 (offset 11) is also a full read-only byte with default 0.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "STATUS4", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58379, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        lstRegisters.Add(aRegister)

        ' STATUS5 at 58380 (offset 12) uses mask 127, like STATUS2. The monitoring STATUS5 at the
        ' same offset uses 15, so masks cannot be copied between the blocks by Name alone.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "STATUS5", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 127, .ReadMask = 127, .WriteMask = 0, .FullAddress = 58380, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        ' HW_STATUS follows directly at 58381, so the Common status run from offset 8 to offset 13
        ' has no holes.
        lstRegisters.Add(aRegister)

        ' This register is cited by name in the PMIC_SCOPE attributes of EPM_CFG and of the
        ' monitoring EPM trim registers, so renaming it breaks those expressions. Mask 24 covers
        ' bits 3 and 4. The default of 8 sets only bit 3.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "HW_STATUS", .Attributes = "", .DefaultValue = 8, .DefaultValueIPCAT = 8, .RegisterValue = 0, _
         .BitsUsedMask = 24, .ReadMask = 24, .WriteMask = 0, .FullAddress = 58381, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        ' Offsets 14 and 15 (58382 and 58383) are empty, so HW_STATUS at offset 13 is the last
        ' Common entry in this block. Renaming it would also require editing the PMIC_SCOPE text
        ' that cites it, because that text is a plain string.
        lstRegisters.Add(aRegister)

        ' The interrupt band starts at offset 16 (58384 = 58368 + 16). In this block, every
        ' interrupt register except INT_MID_SEL, INT_PRIORITY and INT_SELF_CLEARING uses mask 2
        ' (bit 1 only). If the interrupt bits change, every register in the band must change
        ' together.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "INT_RT_STS", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 2, .ReadMask = 2, .WriteMask = 0, .FullAddress = 58384, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        ' INT_RT_STS is ReadOnly with WriteMask 0. The six entries after it, up to INT_EN_CLR, all
        ' have WriteMask 2, so access changes inside the IntRt band rather than at a band edge.
        lstRegisters.Add(aRegister)

        ' INT_SET_TYPE at offset 17 is ReadWrite. Its ReadMask and WriteMask are both 2, so bit 1
        ' is the only bit that is readable or writable.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "INT_SET_TYPE", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 2, .ReadMask = 2, .WriteMask = 2, .FullAddress = 58385, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        lstRegisters.Add(aRegister)

        ' INT_POLARITY_HIGH (offset 18) and INT_POLARITY_LOW (offset 19) are separate entries with
        ' identical masks and defaults. Only Name and FullAddress tell them apart.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "INT_POLARITY_HIGH", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 2, .ReadMask = 2, .WriteMask = 2, .FullAddress = 58386, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        lstRegisters.Add(aRegister)

        ' INT_POLARITY_LOW at 58387 is offset 19, directly after INT_POLARITY_HIGH.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "INT_POLARITY_LOW", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 2, .ReadMask = 2, .WriteMask = 2, .FullAddress = 58387, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        lstRegisters.Add(aRegister)

        ' This is the write-only shape: BitsUsedMask and ReadMask are 0, and only WriteMask 2 is
        ' set.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "INT_LATCHED_CLR", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 0, .ReadMask = 0, .WriteMask = 2, .FullAddress = 58388, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.WriteOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        ' INT_LATCHED_CLR at offset 20 is the only WriteOnly entry in this block's interrupt band.
        ' Its default of 0 leaves every bit clear at the start.
        lstRegisters.Add(aRegister)

        ' INT_EN_SET carries PMIC_SET_MASK. The register at the next address (INT_EN_CLR) cites
        ' this one by Name.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "INT_EN_SET", .Attributes = "PMIC_SET_MASK", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 2, .ReadMask = 2, .WriteMask = 2, .FullAddress = 58389, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        ' INT_EN_SET at offset 21 and INT_EN_CLR at offset 22 are both ReadWrite with default 0.
        ' The PMIC_SET_MASK text on this entry is the only thing marking it as the set side of the
        ' pair.
        lstRegisters.Add(aRegister)

        ' The value after PMIC_CLR_MASK= is matched against Name within this block, and INT_EN_SET
        ' sits one address lower. Both registers use mask 2, so if the interrupt bits change,
        ' change both together.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "INT_EN_CLR", .Attributes = "PMIC_CLR_MASK=INT_EN_SET", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 2, .ReadMask = 2, .WriteMask = 2, .FullAddress = 58390, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        ' INT_EN_CLR at 58390 ends the writable run. The band resumes at 58392 after the empty
        ' 58391.
        lstRegisters.Add(aRegister)

        ' INT_LATCHED_STS is at offset 24 (58392). Address 58391 has no entry, so the addresses in
        ' this list are not contiguous.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "INT_LATCHED_STS", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 2, .ReadMask = 2, .WriteMask = 0, .FullAddress = 58392, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        ' INT_LATCHED_STS and INT_PENDING_STS both read bit 1 only and have WriteMask 0, matching
        ' INT_RT_STS at the start of the band.
        lstRegisters.Add(aRegister)

        ' INT_PENDING_STS at 58393 is offset 25, right after INT_LATCHED_STS.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "INT_PENDING_STS", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 2, .ReadMask = 2, .WriteMask = 0, .FullAddress = 58393, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        lstRegisters.Add(aRegister)

        ' INT_MID_SEL at offset 26 breaks the single-bit pattern. Mask 3 covers bits 0 and 1, so
        ' values 0 to 3 fit, and the default 0 is the lowest.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "INT_MID_SEL", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 3, .ReadMask = 3, .WriteMask = 3, .FullAddress = 58394, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        lstRegisters.Add(aRegister)

        ' INT_PRIORITY at offset 27 uses bit 0 only (mask 1), so 0 and 1 are the only values it
        ' can hold.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "INT_PRIORITY", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 1, .ReadMask = 1, .WriteMask = 1, .FullAddress = 58395, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        lstRegisters.Add(aRegister)

        ' INT_SELF_CLEARING is read-only with default 1, and address 58396 before it has no entry.
        ' Only the config block lists this register.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "INT_SELF_CLEARING", .Attributes = "", .DefaultValue = 1, .DefaultValueIPCAT = 1, .RegisterValue = 0, _
         .BitsUsedMask = 1, .ReadMask = 1, .WriteMask = 0, .FullAddress = 58397, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        ' INT_SELF_CLEARING at 58397 (offset 29) ends the IntRt band. Offsets 30 to 40 have no
        ' entries, and the next entry is at 58409.
        lstRegisters.Add(aRegister)

        ' The Periph_Rst band starts at offset 41 (58409). Register types occupy ascending address
        ' bands in this block: Common at 0 to 13, IntRt at 16 to 29, Periph_Rst at 41 to 57,
        ' Pmic_Array at 64 to 79, Pmic_Ctrl at 80 to 219, Pmic_Dbg_Ctrl at 224 to 239, and
        ' Pmic_Trim at 240 to 254.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "PBUS_WRITE_SYNC_CTL", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58409, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Periph_Rst}
        ' PBUS_WRITE_SYNC_CTL is a 3-bit field (mask 7, bits 0 to 2) with default 0. Offsets 42 to
        ' 47 after it have no entries.
        lstRegisters.Add(aRegister)

        ' VREG_FORCE_EN at 58416 is offset 48. It has No_Doc set to True, unlike the three
        ' FORCE_EN entries that follow, which have No_Doc False.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "VREG_FORCE_EN", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 128, .ReadMask = 128, .WriteMask = 128, .FullAddress = 58416, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Periph_Rst}
        lstRegisters.Add(aRegister)

        ' EXT_CTRL1_FORCE_EN at 58417 (offset 49) uses bit 7 only, so any lower bit falls outside
        ' its WriteMask of 128.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "EXT_CTRL1_FORCE_EN", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 128, .ReadMask = 128, .WriteMask = 128, .FullAddress = 58417, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Periph_Rst}
        lstRegisters.Add(aRegister)

        ' This entry uses mask 192 (bits 6 and 7), while the other FORCE_EN entries around it use
        ' 128 (bit 7 only).
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "EXT_CTRL2_FORCE_EN", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 192, .ReadMask = 192, .WriteMask = 192, .FullAddress = 58418, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Periph_Rst}
        lstRegisters.Add(aRegister)

        ' FLASH_ON_FORCE_EN at 58419 (offset 51) goes back to the bit-7-only mask 128 after the
        ' two-bit mask of EXT_CTRL2_FORCE_EN.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "FLASH_ON_FORCE_EN", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 128, .ReadMask = 128, .WriteMask = 128, .FullAddress = 58419, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Periph_Rst}
        lstRegisters.Add(aRegister)

        ' The default of 13 (0b1101) fits inside the 4-bit mask 15.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "FLASH_OVHD_CTL", .Attributes = "", .DefaultValue = 13, .DefaultValueIPCAT = 13, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58420, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Periph_Rst}
        ' FLASH_OVHD_CTL is at 58420, offset 52. Address 58421 after it has no entry.
        lstRegisters.Add(aRegister)

        ' EXT_CTRL_FOLLOW at 58422 (offset 54) is a single bit 0 with default 0.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "EXT_CTRL_FOLLOW", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 1, .ReadMask = 1, .WriteMask = 1, .FullAddress = 58422, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Periph_Rst}
        lstRegisters.Add(aRegister)

        ' Mask 195 (0xC3) covers bits 0, 1, 6 and 7. The default of 1 sets bit 0 only.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VPH_CLIENT_EN", .Attributes = "", .DefaultValue = 1, .DefaultValueIPCAT = 1, .RegisterValue = 0, _
         .BitsUsedMask = 195, .ReadMask = 195, .WriteMask = 195, .FullAddress = 58423, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Periph_Rst}
        ' VPH_CLIENT_EN at offset 55 is added just before the LB/UB pair at offsets 56 and 57, so
        ' the three VPH_CLIENT entries are contiguous.
        lstRegisters.Add(aRegister)

        ' This entry and its partner form a pair: the PMIC_LATCHED_WRITE value names
        ' VPH_CLIENT_UB, which sits at the very next address (58425). The name is matched as text,
        ' so renaming either register breaks the link. Here LB uses a full byte (mask 255) and UB
        ' uses five bits (mask 31), so the pair spans 8 + 5 = 13 bits. Every latched pair in this
        ' file follows this pattern: the LB register carries the attribute, and its partner is
        ' always the next address.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VPH_CLIENT_LB", .Attributes = "PMIC_LATCHED_WRITE=VPH_CLIENT_UB", .DefaultValue = 224, .DefaultValueIPCAT = 224, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58424, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Periph_Rst}
        ' The link is stored on the LB entry only. VPH_CLIENT_UB below has an empty Attributes
        ' string, so the pairing is recorded on one side of the pair.
        lstRegisters.Add(aRegister)

        ' This is the UB half of the pair started at 58424. Only the low five bits are used (mask
        ' 31). The default of 12 stays under 31.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VPH_CLIENT_UB", .Attributes = "", .DefaultValue = 12, .DefaultValueIPCAT = 12, .RegisterValue = 0, _
         .BitsUsedMask = 31, .ReadMask = 31, .WriteMask = 31, .FullAddress = 58425, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Periph_Rst}
        ' VPH_CLIENT_UB closes the pair. If the pair is read as one value with UB as the high
        ' byte, the defaults give 12 × 256 + 224 = 3296, and the largest value the masks allow is
        ' 31 × 256 + 255 = 8191.
        lstRegisters.Add(aRegister)

        ' VPH_CLIENT_MODE_CTRL uses the same mask (7) and default (6) as VOUT_MODE_CTRL and the
        ' EXT_CTRL mode registers.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VPH_CLIENT_MODE_CTRL", .Attributes = "", .DefaultValue = 6, .DefaultValueIPCAT = 6, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58426, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Periph_Rst}
        ' VPH_CLIENT_MODE_CTRL at 58426 is offset 58 and is still typed Periph_Rst. The next entry
        ' jumps to 58432. Its default of 6 is 0b110, which sets bits 1 and 2.
        lstRegisters.Add(aRegister)

        ' This pair starts the Pmic_Array band at offset 64 (58432). Its defaults, 224 for LB and
        ' 12 for UB, match those of the VPH_CLIENT and VOUT_EXT_CTRL2 pairs.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VOUT_LB", .Attributes = "PMIC_LATCHED_WRITE=VOUT_UB", .DefaultValue = 224, .DefaultValueIPCAT = 224, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58432, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        ' VOUT_LB at offset 64 and VOUT_UB at offset 65 keep the LB-then-UB address order of the
        ' VPH_CLIENT pair, with the attribute on the LB side.
        lstRegisters.Add(aRegister)

        ' VOUT_UB's default of 12 (0b01100) sets bits 2 and 3 inside mask 31.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VOUT_UB", .Attributes = "", .DefaultValue = 12, .DefaultValueIPCAT = 12, .RegisterValue = 0, _
         .BitsUsedMask = 31, .ReadMask = 31, .WriteMask = 31, .FullAddress = 58433, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        lstRegisters.Add(aRegister)

        ' VSET_VALID_LB and VSET_VALID_UB have the same 255/31 widths as the VOUT pair. They are
        ' read-only, with WriteMask 0, and carry no PMIC_LATCHED_WRITE attribute.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VSET_VALID_LB", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58434, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        ' VSET_VALID_LB at offset 66 starts a read-only pair. With WriteMask 0, neither half can
        ' be written, unlike the VOUT pair just before it.
        lstRegisters.Add(aRegister)

        ' VSET_VALID_UB at 58435 (offset 67) reads bits 0 to 4 only, mask 31.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VSET_VALID_UB", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 31, .ReadMask = 31, .WriteMask = 0, .FullAddress = 58435, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        lstRegisters.Add(aRegister)

        ' VOUT_MODE_CTRL at 58437 (offset 69) follows an empty 58436 and defaults to 6 in mask 7.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VOUT_MODE_CTRL", .Attributes = "", .DefaultValue = 6, .DefaultValueIPCAT = 6, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58437, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        lstRegisters.Add(aRegister)

        ' VREG_EN uses bit 7 only (mask 128) and is one of the few writable entries tagged
        ' PMIC_REALPIN.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VREG_EN", .Attributes = "PMIC_REALPIN", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 128, .ReadMask = 128, .WriteMask = 128, .FullAddress = 58438, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        lstRegisters.Add(aRegister)

        ' PD_CTL at 58440 (offset 72) follows an empty 58439. It uses bit 7 only, has default 0,
        ' and carries no attribute, unlike VREG_EN.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "PD_CTL", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 128, .ReadMask = 128, .WriteMask = 128, .FullAddress = 58440, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        lstRegisters.Add(aRegister)

        ' In this pair, LB defaults to 32 and UB to 14, unlike the 224/12 defaults of the
        ' neighbouring pairs.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VOUT_EXT_CTRL1_LB", .Attributes = "PMIC_LATCHED_WRITE=VOUT_EXT_CTRL1_UB", .DefaultValue = 32, .DefaultValueIPCAT = 32, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58442, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        ' VOUT_EXT_CTRL1_LB sits at 58442, offset 74, and 58441 has no entry. Its default of 32
        ' sets bit 5 only.
        lstRegisters.Add(aRegister)

        ' VOUT_EXT_CTRL1_UB's default of 14 (0b01110) sets bits 1 to 3 inside mask 31.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VOUT_EXT_CTRL1_UB", .Attributes = "", .DefaultValue = 14, .DefaultValueIPCAT = 14, .RegisterValue = 0, _
         .BitsUsedMask = 31, .ReadMask = 31, .WriteMask = 31, .FullAddress = 58443, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        lstRegisters.Add(aRegister)

        ' VOUT_EXT_CTRL2_LB at 58444 (offset 76) starts the third pair in this band and names its
        ' partner VOUT_EXT_CTRL2_UB at 58445.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VOUT_EXT_CTRL2_LB", .Attributes = "PMIC_LATCHED_WRITE=VOUT_EXT_CTRL2_UB", .DefaultValue = 224, .DefaultValueIPCAT = 224, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58444, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        lstRegisters.Add(aRegister)

        ' VOUT_EXT_CTRL2_UB at offset 77 closes the pair with default 12, the same as VOUT_UB.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VOUT_EXT_CTRL2_UB", .Attributes = "", .DefaultValue = 12, .DefaultValueIPCAT = 12, .RegisterValue = 0, _
         .BitsUsedMask = 31, .ReadMask = 31, .WriteMask = 31, .FullAddress = 58445, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        lstRegisters.Add(aRegister)

        ' This pair's defaults are LB 192 and UB 13, each inside its 255 or 31 mask.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VOUT_FLASH_INIT_LB", .Attributes = "PMIC_LATCHED_WRITE=VOUT_FLASH_INIT_UB", .DefaultValue = 192, .DefaultValueIPCAT = 192, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58446, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        lstRegisters.Add(aRegister)

        ' VOUT_FLASH_INIT_UB at 58447 is offset 79, the last Pmic_Array entry in this block. Its
        ' default of 13 is 0b01101.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VOUT_FLASH_INIT_UB", .Attributes = "", .DefaultValue = 13, .DefaultValueIPCAT = 13, .RegisterValue = 0, _
         .BitsUsedMask = 31, .ReadMask = 31, .WriteMask = 31, .FullAddress = 58447, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        lstRegisters.Add(aRegister)

        ' The Pmic_Ctrl band starts here at offset 80 (58448). FLASH_MODE_CTRL defaults to 7,
        ' filling its whole 3-bit mask.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "FLASH_MODE_CTRL", .Attributes = "", .DefaultValue = 7, .DefaultValueIPCAT = 7, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58448, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' EXT_CTRL1_MODE_CTRL (offset 81) and EXT_CTRL2_MODE_CTRL (offset 82) share mask 7 and
        ' default 6, so they differ only by Name and address.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "EXT_CTRL1_MODE_CTRL", .Attributes = "", .DefaultValue = 6, .DefaultValueIPCAT = 6, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58449, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' EXT_CTRL2_MODE_CTRL is at 58450, offset 82.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "EXT_CTRL2_MODE_CTRL", .Attributes = "", .DefaultValue = 6, .DefaultValueIPCAT = 6, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58450, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' Mask 254 (0xFE) leaves out bit 0. The default of 178 (0xB2) also has bit 0 clear.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "EXT_CTRL2_OVHD_CTRL", .Attributes = "", .DefaultValue = 178, .DefaultValueIPCAT = 178, .RegisterValue = 0, _
         .BitsUsedMask = 254, .ReadMask = 254, .WriteMask = 254, .FullAddress = 58451, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' FLASH_HDRM_FORCE_CTRL, RGB_HDRM_FORCE_CTRL and HR_HDRM_FORCE_CTRL sit at offsets 84 to
        ' 86. They share the two-bit mask 3 and default 0, so each holds a value from 0 to 3.
        ' EXT_CTRL2_OVHD_CTRL before them has default 178, binary 1011 0010, which sets bits 1, 4,
        ' 5 and 7.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "FLASH_HDRM_FORCE_CTRL", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 3, .ReadMask = 3, .WriteMask = 3, .FullAddress = 58452, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' RGB_HDRM_FORCE_CTRL is at 58453, offset 85.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "RGB_HDRM_FORCE_CTRL", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 3, .ReadMask = 3, .WriteMask = 3, .FullAddress = 58453, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' HR_HDRM_FORCE_CTRL at 58454 is offset 86, the last of the three.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "HR_HDRM_FORCE_CTRL", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 3, .ReadMask = 3, .WriteMask = 3, .FullAddress = 58454, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' WARMUP_DLY_SEL at 58455 (offset 87) has No_Doc True and uses bit 7 only.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "WARMUP_DLY_SEL", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 128, .ReadMask = 128, .WriteMask = 128, .FullAddress = 58455, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' This is the first PMIC_LOCKEDBYBIT entry. The LOCKBIT_D1 it names is defined further
        ' down this list, at 58577 (offset 209), so the reference points forward. Every register
        ' name cited in PMIC_LOCKEDBYBIT within this block (LOCKBIT_D1, LOCKBIT_D2, LOCKBIT_D3)
        ' has a matching entry in the same block. Keep that true when adding or renaming.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "VOUT_AUTO_DERATE_EN", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 1, .ReadMask = 1, .WriteMask = 1, .FullAddress = 58456, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' VOTE_PRIORITY at offset 89 is a 5-bit field (mask 31), so it holds 0 to 31. Its default
        ' of 3 sets bits 0 and 1. It has no lock reference, although VOUT_AUTO_DERATE_EN just
        ' before it does.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VOTE_PRIORITY", .Attributes = "", .DefaultValue = 3, .DefaultValueIPCAT = 3, .RegisterValue = 0, _
         .BitsUsedMask = 31, .ReadMask = 31, .WriteMask = 31, .FullAddress = 58457, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' ZCX_OFFSET_SEL at 58458 (offset 90) is a one-bit field with No_Doc True and no lock
        ' reference.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ZCX_OFFSET_SEL", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 1, .ReadMask = 1, .WriteMask = 1, .FullAddress = 58458, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' CFG_TEMP_SEL at offset 91 uses mask 3, and its default of 2 sets bit 1 only. Offsets 92
        ' to 94 after it are empty.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "CFG_TEMP_SEL", .Attributes = "", .DefaultValue = 2, .DefaultValueIPCAT = 2, .RegisterValue = 0, _
         .BitsUsedMask = 3, .ReadMask = 3, .WriteMask = 3, .FullAddress = 58459, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' STEPPER_EXT_CTRL2_VOUT_CTL at 58463 is offset 95. Its default of 5 (0b101) sets bits 0
        ' and 2 of mask 7.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "STEPPER_EXT_CTRL2_VOUT_CTL", .Attributes = "", .DefaultValue = 5, .DefaultValueIPCAT = 5, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58463, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' Mask 135 (0x87) covers bits 0 to 2 and bit 7. The default of 129 (0x81) sets bits 0 and
        ' 7. STEPPER_VOUT_CTL at the next address repeats this mask and default.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "STEPPER_SS_CTL", .Attributes = "", .DefaultValue = 129, .DefaultValueIPCAT = 129, .RegisterValue = 0, _
         .BitsUsedMask = 135, .ReadMask = 135, .WriteMask = 135, .FullAddress = 58464, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' STEPPER_VOUT_CTL at 58465 (offset 97) matches STEPPER_SS_CTL in every field except Name
        ' and FullAddress.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "STEPPER_VOUT_CTL", .Attributes = "", .DefaultValue = 129, .DefaultValueIPCAT = 129, .RegisterValue = 0, _
         .BitsUsedMask = 135, .ReadMask = 135, .WriteMask = 135, .FullAddress = 58465, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' STEPPER_FLASH_CTL at offset 98 narrows to mask 7, leaving out the bit 7 used by the two
        ' STEPPER entries before it. Its default of 2 sets bit 1.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "STEPPER_FLASH_CTL", .Attributes = "", .DefaultValue = 2, .DefaultValueIPCAT = 2, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58466, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' VOUT_MIN0 and VOUT_MIN1 are read-only full bytes at 58468 and 58469. Address 58467 has
        ' no entry, and neither does 58470.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VOUT_MIN0", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58468, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' VOUT_MIN1 at 58469 (offset 101) has the same shape as VOUT_MIN0: a read-only full byte
        ' with default 0.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "VOUT_MIN1", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58469, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' FAULT_CFG at 58471 is offset 103. Its default of 6 (0b0110) sets bits 1 and 2 of mask
        ' 15.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "FAULT_CFG", .Attributes = "", .DefaultValue = 6, .DefaultValueIPCAT = 6, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58471, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' This entry carries two attributes, separated by a comma and a space. Unlike the LB/UB
        ' pairs, this pair splits its bits differently: LSB uses mask 224 (0xE0, the top three
        ' bits) and MSB uses mask 31 (the low five bits), so together they hold 3 + 5 = 8 bits.
        ' The default of 160 (0xA0) fits inside 0xE0. Both halves are locked by LOCKBIT_D1.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ULS_VSET_LSB", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1, PMIC_LATCHED_WRITE=ULS_VSET_MSB", .DefaultValue = 160, .DefaultValueIPCAT = 160, .RegisterValue = 0, _
         .BitsUsedMask = 224, .ReadMask = 224, .WriteMask = 224, .FullAddress = 58472, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' ULS_VSET_MSB carries only the lock reference, not PMIC_LATCHED_WRITE, so the pairing is
        ' recorded on the LSB entry alone. Its default of 15 sets bits 0 to 3 inside mask 31.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ULS_VSET_MSB", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 15, .DefaultValueIPCAT = 15, .RegisterValue = 0, _
         .BitsUsedMask = 31, .ReadMask = 31, .WriteMask = 31, .FullAddress = 58473, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' This pair has the same split as ULS: the LSB uses mask 224 (0xE0) and the MSB uses mask
        ' 31. The defaults are 192 (0xC0) and 11.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "LLS_VSET_LSB", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1, PMIC_LATCHED_WRITE=LLS_VSET_MSB", .DefaultValue = 192, .DefaultValueIPCAT = 192, .RegisterValue = 0, _
         .BitsUsedMask = 224, .ReadMask = 224, .WriteMask = 224, .FullAddress = 58474, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' LLS_VSET_MSB is at 58475 (offset 107), and its default of 11 is 0b01011 (bits 0, 1 and
        ' 3). The 192 in the LSB above is 0xC0, which sets bits 6 and 7 inside 0xE0.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "LLS_VSET_MSB", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 11, .DefaultValueIPCAT = 11, .RegisterValue = 0, _
         .BitsUsedMask = 31, .ReadMask = 31, .WriteMask = 31, .FullAddress = 58475, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' Mask 251 (0xFB) leaves out bit 2. The default of 34 (0x22) keeps bit 2 clear.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "PSTG_SEL_BCK", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 34, .DefaultValueIPCAT = 34, .RegisterValue = 0, _
         .BitsUsedMask = 251, .ReadMask = 251, .WriteMask = 251, .FullAddress = 58476, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' PSTG_SEL_BCK2 at 58477 (offset 109) is a full byte. Its default of 173 is 0xAD, which
        ' sets bits 0, 2, 3, 5 and 7.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "PSTG_SEL_BCK2", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 173, .DefaultValueIPCAT = 173, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58477, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' RGB_HR_VOUT_MAX at offset 110 is writable with no lock reference, and its default of 110
        ' is 0x6E. Offset 111 (58479) has no entry.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "RGB_HR_VOUT_MAX", .Attributes = "", .DefaultValue = 110, .DefaultValueIPCAT = 110, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58478, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' Mask 51 (0x33) covers bits 0, 1, 4 and 5. The default of 17 (0x11) sets bits 0 and 4.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "STATUS_DEB_CTL", .Attributes = "", .DefaultValue = 17, .DefaultValueIPCAT = 17, .RegisterValue = 0, _
         .BitsUsedMask = 51, .ReadMask = 51, .WriteMask = 51, .FullAddress = 58480, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' Mask 241 is 0xF1, and CAL_STATUS2 at the next address uses 248 (0xF8). The read-only
        ' *_CAL_VALUE entries from 58483 to 58491 each share the mask of the like-named writable
        ' register in the trim band. For example, VEA1_GM_TRIM_CAL_VALUE and VEA1_GM_TRIM both use
        ' 15, and the three OFFSET pairs both use 7.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "CAL_STATUS1", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 241, .ReadMask = 241, .WriteMask = 0, .FullAddress = 58481, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' CAL_STATUS2 at 58482 (offset 114) reads bits 3 to 7. CAL_STATUS1 before it reads bits 0
        ' and 4 to 7.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "CAL_STATUS2", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 248, .ReadMask = 248, .WriteMask = 0, .FullAddress = 58482, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' The CAL_VALUE run fills offsets 115 to 123. Each entry is ReadOnly with default 0 and
        ' WriteMask 0, so a mask change in the trim band needs a matching change here to keep the
        ' shared-mask pattern.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "VEA1_GM_TRIM_CAL_VALUE", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 0, .FullAddress = 58483, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' ISNS_TRIM_BCK_CAL_VALUE at offset 116 mirrors ISNS_TRIM_BCK at 58610. Both use mask 15.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ISNS_TRIM_BCK_CAL_VALUE", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 0, .FullAddress = 58484, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' ISNS_TRIM_BST_CAL_VALUE at offset 117 mirrors ISNS_TRIM_BST at 58611. Both use mask 15.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ISNS_TRIM_BST_CAL_VALUE", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 0, .FullAddress = 58485, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' ZCX_TRIM_CAL_VALUE at offset 118 mirrors ZCX_TRIM at 58612.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ZCX_TRIM_CAL_VALUE", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 0, .FullAddress = 58486, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' RAMP_TRIM_CAL_VALUE at offset 119 mirrors RAMP_TRIM at 58614.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "RAMP_TRIM_CAL_VALUE", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 0, .FullAddress = 58487, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' SEL_REF_RAMP_CAL_VALUE at offset 120 pairs with SEL_REF_RAMP_TRIM at 58616. This name
        ' lacks the _TRIM of the writable register, so the two names do not share a full prefix.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "SEL_REF_RAMP_CAL_VALUE", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 0, .FullAddress = 58488, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' The three OFFSET CAL_VALUE entries at offsets 121 to 123 use mask 7 and come in the
        ' order VHIGH, VLOW, VEXIT. Their trim partners come as VLOW, VHIGH, VEXIT, so the two
        ' runs cannot be matched by position.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "VHIGH_OFFSET_TRIM_CAL_VALUE", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 0, .FullAddress = 58489, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' VLOW_OFFSET_TRIM_CAL_VALUE is at 58490, offset 122.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "VLOW_OFFSET_TRIM_CAL_VALUE", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 0, .FullAddress = 58490, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' VEXIT_OFFSET_TRIM_CAL_VALUE at 58491 (offset 123) ends the CAL_VALUE run.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "VEXIT_OFFSET_TRIM_CAL_VALUE", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 0, .FullAddress = 58491, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' CAL_TIMER_CTL is a full byte with default 18, locked by LOCKBIT_D1 like the CAL_CTL
        ' registers that follow.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "CAL_TIMER_CTL", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 18, .DefaultValueIPCAT = 18, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58492, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' Mask 243 (0xF3) leaves out bits 2 and 3. CAL_CTL2 uses 248 (0xF8), leaving out bits 0 to
        ' 2.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "CAL_CTL1", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 243, .ReadMask = 243, .WriteMask = 243, .FullAddress = 58493, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' CAL_CTL2 is at 58494, offset 126, with default 0.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "CAL_CTL2", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 248, .ReadMask = 248, .WriteMask = 248, .FullAddress = 58494, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' This is write-only: only bit 7 is writable (WriteMask 128) and nothing is readable. It
        ' still carries the LOCKBIT_D1 reference.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "CAL_REQUEST", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 0, .ReadMask = 0, .WriteMask = 128, .FullAddress = 58495, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.WriteOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' Mask 159 (0x9F) covers bits 0 to 4 and bit 7. The default of 18 (0x12) fits inside.
        ' Unlike OL_SS_REF_CTL at the next address, this entry has no lock reference.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "OL_SS_CONFIG", .Attributes = "", .DefaultValue = 18, .DefaultValueIPCAT = 18, .RegisterValue = 0, _
         .BitsUsedMask = 159, .ReadMask = 159, .WriteMask = 159, .FullAddress = 58496, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' OL_SS_REF_CTL at offset 129 is a full byte. Its default of 47 is 0x2F, which sets bits 0
        ' to 3 and bit 5.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "OL_SS_REF_CTL", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 47, .DefaultValueIPCAT = 47, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58497, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' This is the only entry in the file locked by LOCKBIT_D2.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "PWM_OVERWRITE_CTL", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D2", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 63, .ReadMask = 63, .WriteMask = 63, .FullAddress = 58498, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' PD_CTL_FORCE_EN at 58500 is offset 132, after the empty 58499. It uses bit 7 only and
        ' has no lock reference.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "PD_CTL_FORCE_EN", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 128, .ReadMask = 128, .WriteMask = 128, .FullAddress = 58500, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' FAULT_INT_CFG is at offset 133, and its default of 14 is 0b1110 (bits 1 to 3 of mask
        ' 15). Offsets 134 to 138 after it have no entries.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "FAULT_INT_CFG", .Attributes = "", .DefaultValue = 14, .DefaultValueIPCAT = 14, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58501, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' Mask 217 (0xD9) covers bits 0, 3, 4, 6 and 7. The default of 1 sets bit 0.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = False, _
         .Name = "BROADCAST_CFG", .Attributes = "", .DefaultValue = 1, .DefaultValueIPCAT = 1, .RegisterValue = 0, _
         .BitsUsedMask = 217, .ReadMask = 217, .WriteMask = 217, .FullAddress = 58507, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' PWM_CONFIG at 58508 (offset 140) uses bit 2 only (mask 4), so 0 and 4 are the only
        ' values it can hold.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "PWM_CONFIG", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 4, .ReadMask = 4, .WriteMask = 4, .FullAddress = 58508, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' PFM_CONFIG3 at offset 141 comes before PFM_CONFIG (142) and PFM_CONFIG2 (143), so the
        ' numbers in the names do not follow the addresses. Its default of 1 sets bit 0 of mask 7.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "PFM_CONFIG3", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 1, .DefaultValueIPCAT = 1, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58509, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' PFM_CONFIG at 58510 (offset 142) defaults to 73, 0x49, the same value as BLANK_CONFIG at
        ' 58513.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "PFM_CONFIG", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 73, .DefaultValueIPCAT = 73, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58510, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' Mask 252 (0xFC) leaves out bits 0 and 1. The default of 24 (0x18) fits inside.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "PFM_CONFIG2", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 24, .DefaultValueIPCAT = 24, .RegisterValue = 0, _
         .BitsUsedMask = 252, .ReadMask = 252, .WriteMask = 252, .FullAddress = 58511, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' TON_CONFIG at offset 144 uses bits 0 to 5 (mask 63). Its default of 21 is 0b010101,
        ' which sets bits 0, 2 and 4.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "TON_CONFIG", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 21, .DefaultValueIPCAT = 21, .RegisterValue = 0, _
         .BitsUsedMask = 63, .ReadMask = 63, .WriteMask = 63, .FullAddress = 58512, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' Mask 207 (0xCF) leaves out bits 4 and 5. The default of 73 (0x49) sets bits 0, 3 and 6.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "BLANK_CONFIG", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 73, .DefaultValueIPCAT = 73, .RegisterValue = 0, _
         .BitsUsedMask = 207, .ReadMask = 207, .WriteMask = 207, .FullAddress = 58513, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' MODULATOR_CONFIG at offset 146 has mask 63 and default 4, which sets bit 2 only.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "MODULATOR_CONFIG", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 4, .DefaultValueIPCAT = 4, .RegisterValue = 0, _
         .BitsUsedMask = 63, .ReadMask = 63, .WriteMask = 63, .FullAddress = 58514, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' The default of 128 fills the single-bit mask, so this register starts with its only bit
        ' set.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "DISABLE_PASS_MODE", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 128, .DefaultValueIPCAT = 128, .RegisterValue = 0, _
         .BitsUsedMask = 128, .ReadMask = 128, .WriteMask = 128, .FullAddress = 58515, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        ' DISABLE_PASS_MODE is at offset 147. Offsets 148 to 150 are empty, and EPM_CFG sits at
        ' 151.
        lstRegisters.Add(aRegister)

        ' The PMIC_SCOPE expression refers to HW_STATUS by name and reads it through the text
        ' after "__". HW_STATUS is listed in this block at 58381 with mask 24. The order of the
        ' three attributes here (PMIC_ARRAY first) differs from the EPM trims in the monitoring
        ' block, which list PMIC_ARRAY last. Text in this field does not follow a fixed item
        ' order.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "EPM_CFG", .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(HW_STATUS__EPM_PRESENT_PS>0), PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58519, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        ' EPM_CFG at offset 151 uses mask 15. In this block, it is the only entry whose Attributes
        ' hold PMIC_SCOPE or PMIC_ARRAY.
        lstRegisters.Add(aRegister)

        ' ASM_MODE_CTRL sits at 58528. Addresses 58520 to 58527 have no entries.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ASM_MODE_CTRL", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 2, .DefaultValueIPCAT = 2, .RegisterValue = 0, _
         .BitsUsedMask = 3, .ReadMask = 3, .WriteMask = 3, .FullAddress = 58528, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' ASM_MODE_OVERRIDE_EN at 58529 (offset 161) uses bit 7 only. Offsets 162 to 175 after it
        ' are empty.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ASM_MODE_OVERRIDE_EN", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 128, .ReadMask = 128, .WriteMask = 128, .FullAddress = 58529, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' DTEST_STS is read-only with WriteMask 0. PBS_GP_TRIGGER at the next address is writable
        ' and locked.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "DTEST_STS", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 0, .FullAddress = 58544, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' PBS_GP_TRIGGER at offset 177 is ReadWrite with mask 7 and default 0. Offsets 178 to 183
        ' after it have no entries.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "PBS_GP_TRIGGER", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58545, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' COMP_CONFIG1 at 58552 is offset 184. Its default of 21 (0b10101) sets bits 0, 2 and 4 of
        ' mask 31.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "COMP_CONFIG1", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 21, .DefaultValueIPCAT = 21, .RegisterValue = 0, _
         .BitsUsedMask = 31, .ReadMask = 31, .WriteMask = 31, .FullAddress = 58552, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' COMP_CONFIG2 is at offset 185. Its default of 11 (0b01011) sets bits 0, 1 and 3.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "COMP_CONFIG2", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 11, .DefaultValueIPCAT = 11, .RegisterValue = 0, _
         .BitsUsedMask = 31, .ReadMask = 31, .WriteMask = 31, .FullAddress = 58553, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' COMP_CONFIG3 at offset 186 narrows to mask 15, and its default of 5 sets bits 0 and 2.
        ' Offset 187 is empty.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "COMP_CONFIG3", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 5, .DefaultValueIPCAT = 5, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58554, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' GEN_LVL at 58556 (offset 188) and VREG_PD after it carry no lock reference, unlike
        ' COMP_CONFIG3 before them and RGB_HR_DEB after them.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "GEN_LVL", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58556, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' VREG_PD at offset 189 uses bits 0 to 2, with default 0.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "VREG_PD", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58557, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' RGB_HR_DEB is at offset 190. Its default of 10 (0b1010) sets bits 1 and 3 of mask 15.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "RGB_HR_DEB", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 10, .DefaultValueIPCAT = 10, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58558, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' CHICKEN_BITS at offset 191 is a single bit with default 1, so it starts with its only
        ' bit set.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "CHICKEN_BITS", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 1, .DefaultValueIPCAT = 1, .RegisterValue = 0, _
         .BitsUsedMask = 1, .ReadMask = 1, .WriteMask = 1, .FullAddress = 58559, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' This is the only entry locked by LOCKBIT_D3. It uses bit 7 only.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "DISABLE_BOB", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D3", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 128, .ReadMask = 128, .WriteMask = 128, .FullAddress = 58560, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        ' After DISABLE_BOB at offset 192, offsets 193 to 208 have no entries until the lock
        ' registers at 209.
        lstRegisters.Add(aRegister)

        ' The three lock registers sit at 58577, 58578 and 58579 (offsets 209 to 211), each with
        ' mask 3. The write-once mark exists only in Attributes; ReadWriteAttribute stays
        ' ReadWrite. The locked entries refer to these registers by Name, so the names must not
        ' change.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "LOCKBIT_D1", .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 3, .ReadMask = 3, .WriteMask = 3, .FullAddress = 58577, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' LOCKBIT_D2 at 58578 is named by PWM_OVERWRITE_CTL alone.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "LOCKBIT_D2", .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 3, .ReadMask = 3, .WriteMask = 3, .FullAddress = 58578, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' LOCKBIT_D3 at 58579 is named by DISABLE_BOB alone. Removing either of these two entries
        ' would leave a PMIC_LOCKEDBYBIT reference with no matching Name in the block.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "LOCKBIT_D3", .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 3, .ReadMask = 3, .WriteMask = 3, .FullAddress = 58579, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' This entry is ReadWrite with mask 7 and tagged PMIC_LOCKBIT_STATUS. The monitoring copy
        ' at the same offset (212) uses mask 1.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ILLEGAL_WRITE_STATUS", .Attributes = "PMIC_LOCKBIT_STATUS", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58580, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        ' Offsets 213 to 215 (58581 to 58583) are empty before the reset registers.
        lstRegisters.Add(aRegister)

        ' PERPH_RESET_CTL1 at 58584 is offset 216, a single bit 0 with default 0.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "PERPH_RESET_CTL1", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 1, .ReadMask = 1, .WriteMask = 1, .FullAddress = 58584, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' Mask 5 covers bits 0 and 2, and the default of 5 sets both. Address 58585 between the
        ' reset registers has no entry.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "PERPH_RESET_CTL3", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 5, .DefaultValueIPCAT = 5, .RegisterValue = 0, _
         .BitsUsedMask = 5, .ReadMask = 5, .WriteMask = 5, .FullAddress = 58586, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' PERPH_RESET_CTL4 at offset 219 is the last Pmic_Ctrl entry in this block. Offsets 220 to
        ' 223 are empty.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "PERPH_RESET_CTL4", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 1, .ReadMask = 1, .WriteMask = 1, .FullAddress = 58587, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' The Pmic_Dbg_Ctrl band starts at offset 224 (58592). INT_TEST1 uses mask 192 here and
        ' 128 in the monitoring block.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "INT_TEST1", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 192, .ReadMask = 192, .WriteMask = 192, .FullAddress = 58592, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        ' INT_TEST_VAL at offset 225 uses mask 3 here. The monitoring INT_TEST_VAL at the same
        ' offset uses 127, so the two differ in width.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "INT_TEST_VAL", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 3, .ReadMask = 3, .WriteMask = 3, .FullAddress = 58593, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        ' ATEST_LV1 at 58594 (offset 226) is a full byte with default 0. ATEST_LV2 next narrows to
        ' mask 15.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ATEST_LV1", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58594, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ATEST_LV2", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58595, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        ' Mask 51 (0x33) covers bits 0, 1, 4 and 5.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ATEST_MV", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 51, .ReadMask = 51, .WriteMask = 51, .FullAddress = 58596, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        ' ASM_TEST_MODE_SEL at offset 229 uses bits 0 to 4 (mask 31).
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ASM_TEST_MODE_SEL", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 31, .ReadMask = 31, .WriteMask = 31, .FullAddress = 58597, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        ' DTEST1_CONFIG to DTEST4_CONFIG fill offsets 230 to 233 as full bytes. Their defaults of
        ' 0, 64, 128 and 192 step by 64, so bits 7 and 6 read 00, 01, 10 and 11 in turn.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "DTEST1_CONFIG", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58598, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        ' DTEST2_CONFIG's default of 64 sets bit 6 only.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "DTEST2_CONFIG", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 64, .DefaultValueIPCAT = 64, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58599, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        ' DTEST3_CONFIG's default of 128 sets bit 7 only.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "DTEST3_CONFIG", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 128, .DefaultValueIPCAT = 128, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58600, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        ' DTEST4_CONFIG's default of 192 sets bits 6 and 7.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "DTEST4_CONFIG", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 192, .DefaultValueIPCAT = 192, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58601, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        ' Mask 249 (0xF9) leaves out bits 1 and 2.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "TEST_MODE_CONTROL", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 249, .ReadMask = 249, .WriteMask = 249, .FullAddress = 58602, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        ' TEST_MODE_COMPARATOR_OVERRIDE_EN at offset 235 comes before
        ' TEST_MODE_COMPARATOR_OVERRIDE at 236. Both are full bytes with default 0.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "TEST_MODE_COMPARATOR_OVERRIDE_EN", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58603, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "TEST_MODE_COMPARATOR_OVERRIDE", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58604, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        ' TEST_DIG_CTRL at 58605 (offset 237) defaults to 4, which is bit 2.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "TEST_DIG_CTRL", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 4, .DefaultValueIPCAT = 4, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58605, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        ' TEST_MODE_BLOCK_EN1 and TEST_MODE_BLOCK_EN2 close the debug band at offsets 238 and 239.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "TEST_MODE_BLOCK_EN1", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58606, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        ' TEST_MODE_BLOCK_EN2 at 58607 is offset 239, the last Pmic_Dbg_Ctrl entry in this block.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "TEST_MODE_BLOCK_EN2", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58607, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        ' The Pmic_Trim band starts at offset 240 (58608). This TRIM_NUM is read-only, has default
        ' 14, and is tagged PMIC_CONSTANT. The monitoring TRIM_NUM has default 4 and no attribute.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "TRIM_NUM", .Attributes = "PMIC_CONSTANT", .DefaultValue = 14, .DefaultValueIPCAT = 14, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 0, .FullAddress = 58608, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' VEA1_GM_TRIM is at offset 241. Its default of 8 is 0b1000, bit 3 alone, in mask 15, and
        ' most of the 4-bit trims after it share that default.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "VEA1_GM_TRIM", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 8, .DefaultValueIPCAT = 8, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58609, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' ISNS_TRIM_BCK at 58610 is offset 242, with default 8 in mask 15 like VEA1_GM_TRIM.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ISNS_TRIM_BCK", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 8, .DefaultValueIPCAT = 8, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58610, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' ISNS_TRIM_BST at offset 243 has the same mask and default as ISNS_TRIM_BCK.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ISNS_TRIM_BST", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 8, .DefaultValueIPCAT = 8, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58611, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' ZCX_TRIM at offset 244 has mask 15 and default 8.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ZCX_TRIM", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 8, .DefaultValueIPCAT = 8, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58612, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' SEL_VREF_TRIM is the only 5-bit trim in this band (mask 31, default 18). The others use
        ' 15, 7 or 3.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "SEL_VREF_TRIM", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 18, .DefaultValueIPCAT = 18, .RegisterValue = 0, _
         .BitsUsedMask = 31, .ReadMask = 31, .WriteMask = 31, .FullAddress = 58613, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' RAMP_TRIM at offset 246 has default 8 in mask 15.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "RAMP_TRIM", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 8, .DefaultValueIPCAT = 8, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58614, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' ISNS_TRIM_IOS at offset 247 is a 3-bit trim (mask 7). Its default of 4 is 0b100, bit 2.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ISNS_TRIM_IOS", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 4, .DefaultValueIPCAT = 4, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58615, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' SEL_REF_RAMP_TRIM at offset 248 has default 8 in mask 15.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "SEL_REF_RAMP_TRIM", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 8, .DefaultValueIPCAT = 8, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58616, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' VLOW_OFFSET_TRIM at offset 249 and VHIGH_OFFSET_TRIM at 250 both default to 3 (0b011) in
        ' mask 7. VEXIT_OFFSET_TRIM after them defaults to 4.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "VLOW_OFFSET_TRIM", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 3, .DefaultValueIPCAT = 3, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58617, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' VHIGH_OFFSET_TRIM is at 58618, offset 250.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "VHIGH_OFFSET_TRIM", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 3, .DefaultValueIPCAT = 3, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58618, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' VEXIT_OFFSET_TRIM at 58619 is offset 251, with default 4 (bit 2).
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "VEXIT_OFFSET_TRIM", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 4, .DefaultValueIPCAT = 4, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58619, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' ISNS_BST_GAIN_TRIM at offset 252 defaults to 2, and ISNS_BCK_GAIN_TRIM at 253 defaults
        ' to 4. Both use mask 7.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ISNS_BST_GAIN_TRIM", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 2, .DefaultValueIPCAT = 2, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58620, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' ISNS_BCK_GAIN_TRIM is at 58621, offset 253.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "ISNS_BCK_GAIN_TRIM", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 4, .DefaultValueIPCAT = 4, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58621, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' This is the last config entry, at offset 254 (58622). The next entry begins the
        ' monitoring block at 58624.
        aRegister = New BadgerRegister With {.IPCAT_Id = 61, .ParentPeripheralName = "BOB1_CONFIG", .No_Doc = True, _
         .Name = "PWM_TO_PFM_TH_TRIM", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 2, .DefaultValueIPCAT = 2, .RegisterValue = 0, _
         .BitsUsedMask = 3, .ReadMask = 3, .WriteMask = 3, .FullAddress = 58622, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        'Creating registers for BOB1_MONITORING
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "REVISION1", .Attributes = "PMIC_REALPIN", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58624, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        ' The monitoring block starts at 58624, offset 0, and its identification and status
        ' registers repeat the config offsets. In this block, STATUS4 sits at offset 11 just as in
        ' config.
        lstRegisters.Add(aRegister)

        ' REVISION2 here is at 58625, offset 1 from the monitoring base 58624. That base is 256
        ' above the config base 58368, so equal offsets in the two blocks differ by exactly 256 in
        ' FullAddress.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "REVISION2", .Attributes = "PMIC_CONSTANT", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58625, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        lstRegisters.Add(aRegister)

        ' REVISION3 is at 58626, offset 2.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "REVISION3", .Attributes = "PMIC_REALPIN", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58626, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        lstRegisters.Add(aRegister)

        ' REVISION4 is at 58627, offset 3.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "REVISION4", .Attributes = "PMIC_REALPIN", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58627, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        lstRegisters.Add(aRegister)

        ' PERPH_TYPE at offset 4 repeats the config default of 41 (0x29).
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "PERPH_TYPE", .Attributes = "PMIC_CONSTANT", .DefaultValue = 41, .DefaultValueIPCAT = 41, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58628, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        lstRegisters.Add(aRegister)

        ' PERPH_SUBTYPE's default of 8 (bit 3) is the value that differs from the config block's
        ' 7.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "PERPH_SUBTYPE", .Attributes = "PMIC_CONSTANT", .DefaultValue = 8, .DefaultValueIPCAT = 8, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58629, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        lstRegisters.Add(aRegister)

        ' STATUS1 at 58632 is offset 8 with mask 231, like the config STATUS1, but its default is
        ' 0 here rather than 2.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "STATUS1", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 231, .ReadMask = 231, .WriteMask = 0, .FullAddress = 58632, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        lstRegisters.Add(aRegister)

        ' STATUS2 at offset 9 uses mask 127, like its config counterpart.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "STATUS2", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 127, .ReadMask = 127, .WriteMask = 0, .FullAddress = 58633, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        lstRegisters.Add(aRegister)

        ' STATUS4 is at 58635, offset 11. Offset 10 has no entry in this block.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "STATUS4", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 58635, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        lstRegisters.Add(aRegister)

        ' At this same offset (12), STATUS5 uses mask 15 here but 127 in the config block.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "STATUS5", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 0, .FullAddress = 58636, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        lstRegisters.Add(aRegister)

        ' HW_STATUS at 58637 (offset 13) copies the config HW_STATUS: mask 24, default 8, No_Doc
        ' True, ReadOnly. The EPM trim entries at the end of this block cite it by Name in their
        ' PMIC_SCOPE text.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = True, _
         .Name = "HW_STATUS", .Attributes = "", .DefaultValue = 8, .DefaultValueIPCAT = 8, .RegisterValue = 0, _
         .BitsUsedMask = 24, .ReadMask = 24, .WriteMask = 0, .FullAddress = 58637, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Common}
        lstRegisters.Add(aRegister)

        ' The interrupt band again starts at offset 16. Here every interrupt register except
        ' INT_MID_SEL and INT_PRIORITY uses mask 127 (bits 0 to 6), compared with the config
        ' block's single bit 1.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "INT_RT_STS", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 127, .ReadMask = 127, .WriteMask = 0, .FullAddress = 58640, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        ' INT_RT_STS reads bits 0 to 6 and is ReadOnly with WriteMask 0.
        lstRegisters.Add(aRegister)

        ' INT_SET_TYPE at offset 17 is ReadWrite across bits 0 to 6, so 127 is the largest value
        ' it can hold.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "INT_SET_TYPE", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 127, .ReadMask = 127, .WriteMask = 127, .FullAddress = 58641, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        lstRegisters.Add(aRegister)

        ' INT_POLARITY_HIGH is at 58642, offset 18.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "INT_POLARITY_HIGH", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 127, .ReadMask = 127, .WriteMask = 127, .FullAddress = 58642, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        lstRegisters.Add(aRegister)

        ' INT_POLARITY_LOW is at 58643, offset 19.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "INT_POLARITY_LOW", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 127, .ReadMask = 127, .WriteMask = 127, .FullAddress = 58643, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        lstRegisters.Add(aRegister)

        ' This is the write-only shape with WriteMask 127: nothing is readable.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "INT_LATCHED_CLR", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 0, .ReadMask = 0, .WriteMask = 127, .FullAddress = 58644, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.WriteOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        lstRegisters.Add(aRegister)

        ' PMIC_SET_MASK is paired with INT_EN_CLR at 58646. Both use mask 127.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "INT_EN_SET", .Attributes = "PMIC_SET_MASK", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 127, .ReadMask = 127, .WriteMask = 127, .FullAddress = 58645, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        lstRegisters.Add(aRegister)

        ' The INT_EN_SET named here also exists in the config block under the same Name. Only
        ' ParentPeripheralName tells the two apart. Both monitoring registers use mask 127.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "INT_EN_CLR", .Attributes = "PMIC_CLR_MASK=INT_EN_SET", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 127, .ReadMask = 127, .WriteMask = 127, .FullAddress = 58646, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        lstRegisters.Add(aRegister)

        ' Offset 23 (58647) is empty, as in the config block, and INT_LATCHED_STS sits at offset
        ' 24.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "INT_LATCHED_STS", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 127, .ReadMask = 127, .WriteMask = 0, .FullAddress = 58648, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        lstRegisters.Add(aRegister)

        ' INT_PENDING_STS at 58649 is offset 25, ReadOnly across bits 0 to 6.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "INT_PENDING_STS", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 127, .ReadMask = 127, .WriteMask = 0, .FullAddress = 58649, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        lstRegisters.Add(aRegister)

        ' INT_MID_SEL at offset 26 keeps the two-bit mask 3 of the config block instead of the 127
        ' used by the rest of this band.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "INT_MID_SEL", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 3, .ReadMask = 3, .WriteMask = 3, .FullAddress = 58650, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        lstRegisters.Add(aRegister)

        ' INT_PRIORITY at offset 27 keeps mask 1. No INT_SELF_CLEARING follows in this block, so
        ' this is the last IntRt entry here.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "INT_PRIORITY", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 1, .ReadMask = 1, .WriteMask = 1, .FullAddress = 58651, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.IntRt}
        ' Offsets 28 to 63 have no entries in this block, and this block lists no Periph_Rst
        ' entries.
        lstRegisters.Add(aRegister)

        ' The Pmic_Array band starts at offset 64 (58688), the same offset as in the config block.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "LMH_LVL0_SOURCE", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58688, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        lstRegisters.Add(aRegister)

        ' LMH_LVL1_SOURCE at offset 65 defaults to 10 (0b1010).
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "LMH_LVL1_SOURCE", .Attributes = "", .DefaultValue = 10, .DefaultValueIPCAT = 10, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58689, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        lstRegisters.Add(aRegister)

        ' LMH_LVL2_SOURCE at offset 66 defaults to 12 (0b1100).
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "LMH_LVL2_SOURCE", .Attributes = "", .DefaultValue = 12, .DefaultValueIPCAT = 12, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58690, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        lstRegisters.Add(aRegister)

        ' The three _FLASH entries at offsets 67 to 69 reuse mask 15 from the entries without the
        ' suffix. Their defaults are 0, 0 and 4 instead of 0, 10 and 12.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "LMH_LVL0_SOURCE_FLASH", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58691, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        lstRegisters.Add(aRegister)

        ' LMH_LVL1_SOURCE_FLASH is at 58692, offset 68.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "LMH_LVL1_SOURCE_FLASH", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58692, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        lstRegisters.Add(aRegister)

        ' LMH_LVL2_SOURCE_FLASH is at offset 69. Its default of 4 sets bit 2.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "LMH_LVL2_SOURCE_FLASH", .Attributes = "", .DefaultValue = 4, .DefaultValueIPCAT = 4, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 15, .FullAddress = 58693, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        lstRegisters.Add(aRegister)

        ' Mask 48 (0x30) covers bits 4 and 5. The default of 32 sets bit 5 only.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "ILIM_DENSITY_TH", .Attributes = "", .DefaultValue = 32, .DefaultValueIPCAT = 32, .RegisterValue = 0, _
         .BitsUsedMask = 48, .ReadMask = 48, .WriteMask = 48, .FullAddress = 58694, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Array}
        ' Offsets 71 to 81 after ILIM_DENSITY_TH are empty.
        lstRegisters.Add(aRegister)

        ' The Pmic_Ctrl band here starts at offset 82 (58706), not 80 as in the config block.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "FLASH_INT_BLANK", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 3, .ReadMask = 3, .WriteMask = 3, .FullAddress = 58706, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' This is the only locked entry in this Pmic_Ctrl run. It names LOCKBIT_D1, which also
        ' exists as a Name in the config block; this block's own LOCKBIT_D1 is at 58833.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = True, _
         .Name = "CURRENT_TOO_HIGH2_TH", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 7, .DefaultValueIPCAT = 7, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58707, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' Mask 119 (0x77) leaves out bits 3 and 7. The default of 102 (0x66) fits inside.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "CURRENT_TOO_HIGH2_CNT", .Attributes = "", .DefaultValue = 102, .DefaultValueIPCAT = 102, .RegisterValue = 0, _
         .BitsUsedMask = 119, .ReadMask = 119, .WriteMask = 119, .FullAddress = 58708, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' CURRENT_TOO_HIGH1_TH at 58710 (offset 86) follows the empty 58709 and defaults to 6 in
        ' mask 7. Unlike CURRENT_TOO_HIGH2_TH, it has no lock reference.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "CURRENT_TOO_HIGH1_TH", .Attributes = "", .DefaultValue = 6, .DefaultValueIPCAT = 6, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58710, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' CURRENT_HIGH_TH is at offset 89, after the empty offsets 87 and 88, with default 6.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "CURRENT_HIGH_TH", .Attributes = "", .DefaultValue = 6, .DefaultValueIPCAT = 6, .RegisterValue = 0, _
         .BitsUsedMask = 7, .ReadMask = 7, .WriteMask = 7, .FullAddress = 58713, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' ILIM_S1_S2_EN at 58716 (offset 92) is one bit with default 1. It is the last Pmic_Ctrl
        ' entry before the lock register at offset 209.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = False, _
         .Name = "ILIM_S1_S2_EN", .Attributes = "", .DefaultValue = 1, .DefaultValueIPCAT = 1, .RegisterValue = 0, _
         .BitsUsedMask = 1, .ReadMask = 1, .WriteMask = 1, .FullAddress = 58716, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        'Creating DBG for BOB1_MONITORING
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = True, _
         .Name = "LOCKBIT_D1", .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 3, .ReadMask = 3, .WriteMask = 3, .FullAddress = 58833, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        ' This LOCKBIT_D1 is at offset 209, the same offset as the config LOCKBIT_D1. This block
        ' lists no LOCKBIT_D2 or LOCKBIT_D3, so LOCKBIT_D1 is the only lock name its entries can
        ' cite within the block.
        lstRegisters.Add(aRegister)

        ' ILLEGAL_WRITE_STATUS here is at offset 212 with mask 1. Offsets 210 and 211 are empty.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = True, _
         .Name = "ILLEGAL_WRITE_STATUS", .Attributes = "PMIC_LOCKBIT_STATUS", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 1, .ReadMask = 1, .WriteMask = 1, .FullAddress = 58836, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Ctrl}
        lstRegisters.Add(aRegister)

        ' The Pmic_Dbg_Ctrl band here is offsets 224 and 225. INT_TEST_VAL below uses mask 127,
        ' matching this block's interrupt bits.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = True, _
         .Name = "INT_TEST1", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 128, .ReadMask = 128, .WriteMask = 128, .FullAddress = 58848, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        ' INT_TEST_VAL is at 58849, offset 225.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = True, _
         .Name = "INT_TEST_VAL", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1", .DefaultValue = 0, .DefaultValueIPCAT = 0, .RegisterValue = 0, _
         .BitsUsedMask = 127, .ReadMask = 127, .WriteMask = 127, .FullAddress = 58849, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Dbg_Ctrl}
        lstRegisters.Add(aRegister)

        ' This is offset 240, the start of the trim band. It is read-only with default 4 and,
        ' unlike the config TRIM_NUM, has no PMIC_CONSTANT tag.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = True, _
         .Name = "TRIM_NUM", .Attributes = "", .DefaultValue = 4, .DefaultValueIPCAT = 4, .RegisterValue = 0, _
         .BitsUsedMask = 15, .ReadMask = 15, .WriteMask = 0, .FullAddress = 58864, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadOnly, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        ' TRIM_NUM here sits at offset 240, like the config TRIM_NUM. In each block it is the only
        ' ReadOnly entry of the trim band.
        lstRegisters.Add(aRegister)

        ' The four EPM trim entries from 58865 to 58868 each default to 128 in a full-byte mask.
        ' Their PMIC_SCOPE expression names HW_STATUS, which this block lists at 58637. Their
        ' attribute order (lock, scope, array) differs from EPM_CFG's.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = True, _
         .Name = "EPM_K_TRIM", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1, PMIC_SCOPE=(HW_STATUS__EPM_PRESENT_PS>0), PMIC_ARRAY", .DefaultValue = 128, .DefaultValueIPCAT = 128, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58865, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' EPM_OFFSET_TRIM is at offset 242.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = True, _
         .Name = "EPM_OFFSET_TRIM", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1, PMIC_SCOPE=(HW_STATUS__EPM_PRESENT_PS>0), PMIC_ARRAY", .DefaultValue = 128, .DefaultValueIPCAT = 128, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58866, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' EPM_TRIM_V is at offset 243.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = True, _
         .Name = "EPM_TRIM_V", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1, PMIC_SCOPE=(HW_STATUS__EPM_PRESENT_PS>0), PMIC_ARRAY", .DefaultValue = 128, .DefaultValueIPCAT = 128, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58867, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        lstRegisters.Add(aRegister)

        ' EPM_TRIM_I at 58868 is offset 244 and has the highest FullAddress in the whole list.
        aRegister = New BadgerRegister With {.IPCAT_Id = 62, .ParentPeripheralName = "BOB1_MONITORING", .No_Doc = True, _
         .Name = "EPM_TRIM_I", .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1, PMIC_SCOPE=(HW_STATUS__EPM_PRESENT_PS>0), PMIC_ARRAY", .DefaultValue = 128, .DefaultValueIPCAT = 128, .RegisterValue = 0, _
         .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 58868, .ReadWriteAttribute = BadgerInterfaces.Interfaces.AccessType.ReadWrite, .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Pmic_Trim}
        ' Offsets 245 to 255 of the monitoring block have no entries, so this Add is the final one
        ' and fixes the end of the list.
        lstRegisters.Add(aRegister)

        ' The returned list is the one the constructor stores. Callers reach it through
        ' BoBRegisters, with config entries first and monitoring entries after.
        Return lstRegisters
    End Function


End Class
