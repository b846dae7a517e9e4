Imports BadgerInterfaces.Interfaces
Imports Interfaces = BadgerInterfaces.Interfaces

''' <summary>
''' Holds one register table for the MVFLASH1 peripheral behind a shared accessor. GetRegs creates
''' the single object. Its private constructor fills the table once through GetRegisters.
''' FlashRegisters then gives callers the list itself, so every caller reads and edits the same
''' BadgerRegister objects.
''' </summary>
Public Class clsFlashRegisters
    ''' <summary>
    ''' Holds the one instance handed out by GetRegs. It stays Nothing until the first call and is
    ''' only ever assigned there.
    ''' </summary>
    Shared _FlashRegisters As clsFlashRegisters
    ''' <summary>
    ''' Instance field that holds the table. The constructor fills it from GetRegisters, and after
    ''' that only the FlashRegisters setter changes it. Because GetRegs hands out one object, this
    ''' field in practice backs the single table that every caller works with.
    ''' </summary>
    Private _lstFlashRegisters As List(Of IBadgerRegister)

    'Public constructor
    Public Shared Function GetRegs() As clsFlashRegisters
        ' The first call builds the shared instance, and every later call returns that same
        ' object. Any change made through FlashRegisters, or to a single entry, is therefore seen
        ' by every caller for as long as the shared field holds it.
        _FlashRegisters = If(_FlashRegisters, New clsFlashRegisters)
        ' The If operator evaluates New only while the shared field is still Nothing. So the
        ' constructor, and with it GetRegisters, runs only on that first call, and later calls
        ' skip straight to this return with the stored object.
        Return _FlashRegisters
    End Function

    'Private constructor 
    Private Sub New()
        ' New is Private, so only GetRegs reaches it. Because GetRegs assigns the shared field
        ' once and reuses it afterwards, the table is built a single time.
        _lstFlashRegisters = GetRegisters()
    End Sub

    ''' <summary>
    ''' Get hands out the live list, not a copy. Adding, removing or editing entries on the returned
    ''' list changes the one shared table. Set replaces the whole list for every holder of the
    ''' shared instance. Nothing here rebuilds the table afterwards, so Get returns whatever was
    ''' set, Nothing included.
    ''' </summary>
    Public Property FlashRegisters As List(Of IBadgerRegister)
        Get
            ' Two calls return the same list object. A caller that keeps this reference past a
            ' later Set goes on holding the old list, while callers who read the property again
            ' get the new one.
            Return _lstFlashRegisters
        End Get
        Set(value As List(Of IBadgerRegister))
            ' The setter does not check value. A list with another order, other entries,
            ' duplicates or no entries at all is kept exactly as given. The rules that
            ' GetRegisters keeps cover only the table it builds itself.
            _lstFlashRegisters = value
        End Set
    End Property

    ''' <summary>
    ''' Builds the register table of the flash block as 117 entries in ascending FullAddress order,
    ''' all between &amp;HEE00 and &amp;HEEFD. Entries differ only in the low byte: &amp;HEE4A has
    ''' low byte &amp;H4A. The addresses are not contiguous, and skipped addresses simply have no
    ''' entry. Every entry shares the same rules: IPCAT_Id 69, ParentPeripheralName MVFLASH1,
    ''' DefaultValue equal to DefaultValueIPCAT, RegisterValue starting at 0, and ReadMask equal to
    ''' BitsUsedMask. Each default fits inside its BitsUsedMask. ReadOnly entries have WriteMask
    ''' &amp;H0, and ReadWrite entries write exactly the bits they read. A new entry should go
    ''' between its address neighbours and keep these rules.
    ''' </summary>
    Private Function GetRegisters() As List(Of Interfaces.IBadgerRegister)
        ' Each call makes a new list, so when the constructor stores the result, that list object
        ' is not shared with anything else.
        Dim lst = New List(Of IBadgerRegister)
        ' NewReg is declared as the concrete BadgerRegister, while lst holds IBadgerRegister. Each
        ' Add widens the reference to the interface type, so the entries come out of the list
        ' typed as IBadgerRegister.
        Dim NewReg As New BadgerRegister

        ' REVISION1 through PERPH_SUBTYPE, &HEE00 to &HEE05, are ReadOnly with all eight bits
        ' readable and none writable. Their defaults are 1, 0, 0, 0, 24 (&H18) and 7, while
        ' RegisterValue starts at 0 for each of them.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "REVISION1",
            .Attributes = "PMIC_CONSTANT",
            .DefaultValue = 1,
            .DefaultValueIPCAT = 1,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &H0,
            .FullAddress = &HEE00,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Unique_Register_Or_Security
            }
        ' Each entry block assigns a fresh BadgerRegister to NewReg before Add, so no two items in
        ' the list share an object. Editing NewReg's properties between Add calls, instead of
        ' reassigning it, would leave every added item pointing at one object that carries the
        ' last values written.
        lst.Add(NewReg)

        ' REVISION2 shares the PMIC_CONSTANT attribute of REVISION1 but defaults to 0. ReadMask
        ' &HFF covers the whole byte, so ANDing any value with it leaves the value unchanged: &H5A
        ' stays &H5A. WriteMask &H0 turns any value into 0.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "REVISION2",
            .Attributes = "PMIC_CONSTANT",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &H0,
            .FullAddress = &HEE01,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Unique_Register_Or_Security
            }
        ' Each Add places the entry directly after the previous one, so list position follows
        ' address order: REVISION1 sits at index 0 and REVISION2 at index 1. Index and low address
        ' byte match only up to &HEE07, because &HEE08 has no entry.
        lst.Add(NewReg)

        ' REVISION3 and REVISION4 are the only entries whose Attributes read PMIC_REALPIN. The two
        ' revision entries before them use PMIC_CONSTANT instead. Both are ReadOnly full bytes
        ' with default 0.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "REVISION3",
            .Attributes = "PMIC_REALPIN",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &H0,
            .FullAddress = &HEE02,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Unique_Register_Or_Security
            }
        lst.Add(NewReg)

        ' REVISION4 closes the four revision bytes at &HEE00 to &HEE03. It matches REVISION3 in
        ' every field except Name and FullAddress, so only those two values tell the pair apart.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "REVISION4",
            .Attributes = "PMIC_REALPIN",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &H0,
            .FullAddress = &HEE03,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Unique_Register_Or_Security
            }
        lst.Add(NewReg)

        ' PERPH_TYPE is one of three entries whose Attributes are PMIC_CONSTANT; the other two are
        ' REVISION1 and REVISION2. Its default 24 is &H18, binary 0001 1000, which sets bits 3 and
        ' 4.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "PERPH_TYPE",
            .Attributes = "PMIC_CONSTANT",
            .DefaultValue = 24,
            .DefaultValueIPCAT = 24,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &H0,
            .FullAddress = &HEE04,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Unique_Register_Or_Security
            }
        lst.Add(NewReg)

        ' PERPH_SUBTYPE has empty Attributes, unlike the five bytes before it. It is the last
        ' entry with No_Doc True until FORCE_TORCH_MODE. Its default 7 is binary 0000 0111, which
        ' sets bits 0 to 2.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "PERPH_SUBTYPE",
            .Attributes = "",
            .DefaultValue = 7,
            .DefaultValueIPCAT = 7,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &H0,
            .FullAddress = &HEE05,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Unique_Register_Or_Security
            }
        lst.Add(NewReg)

        ' From here No_Doc is False for the status, interrupt and control entries. The status
        ' bytes are ReadOnly with WriteMask &H0.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED_STATUS1",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &H0,
            .FullAddress = &HEE06,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Unique_Register_Or_Security
            }
        lst.Add(NewReg)

        ' &H7F leaves bit 7 out, so only bits 0 to 6 are used. A byte masked with it keeps values
        ' 0 to 127; &HFF masked gives &H7F.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED_STATUS2",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H0,
            .FullAddress = &HEE07,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Unique_Register_Or_Security
            }
        ' LED_STATUS2 is stored at index 7, the last position that still equals its low address
        ' byte.
        lst.Add(NewReg)

        ' The table goes from &HEE07 straight to &HEE09. No entry is defined at &HEE08, and no
        ' name LED_STATUS3 appears.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED_STATUS4",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &H0,
            .FullAddress = &HEE09,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Unique_Register_Or_Security
            }
        ' Because &HEE08 is skipped, LED_STATUS4 lands at index 8 although its low byte is 9. From
        ' here to &HEE16, each index is the low byte minus one.
        lst.Add(NewReg)

        ' LED_STATUS5 repeats the seven-bit layout of LED_STATUS2, while LED_STATUS1, LED_STATUS4
        ' and LED_STATUS6 use the full byte. ANDing &HC3 with &H7F gives &H43: bit 7 drops out and
        ' the other bits stay.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED_STATUS5",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H0,
            .FullAddress = &HEE0A,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Unique_Register_Or_Security
            }
        lst.Add(NewReg)

        ' LED_STATUS6 at &HEE0B is the last status byte before the ramp status group. Like every
        ' entry from &HEE00 to &HEE0F it is typed Unique_Register_Or_Security. The type changes to
        ' Interrupt at &HEE10.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED_STATUS6",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &H0,
            .FullAddress = &HEE0B,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Unique_Register_Or_Security
            }
        lst.Add(NewReg)

        ' The four IRAMP_STATUS entries at &HEE0C to &HEE0F each use seven bits (&H7F), so their
        ' values span 0 to 127. All are read-only.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED1_IRAMP_STATUS",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H0,
            .FullAddress = &HEE0C,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Unique_Register_Or_Security
            }
        lst.Add(NewReg)

        ' The four ramp status entries step by one in both address and LED number, so LEDn sits at
        ' &HEE0B plus n. LED2 is therefore at &HEE0D, and LED3 at &HEE0E.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED2_IRAMP_STATUS",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H0,
            .FullAddress = &HEE0D,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Unique_Register_Or_Security
            }
        lst.Add(NewReg)

        ' LED3_IRAMP_STATUS has ReadMask &H7F and WriteMask &H0. Any write value ANDed with the
        ' WriteMask gives 0, for example &H55 becomes &H00.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED3_IRAMP_STATUS",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H0,
            .FullAddress = &HEE0E,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Unique_Register_Or_Security
            }
        lst.Add(NewReg)

        ' LED4_IRAMP_STATUS at &HEE0F is the last Unique_Register_Or_Security entry. The next
        ' entry, INT_RT_STS at &HEE10, starts the Interrupt group.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED4_IRAMP_STATUS",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H0,
            .FullAddress = &HEE0F,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Unique_Register_Or_Security
            }
        lst.Add(NewReg)

        ' Interrupt-typed entries run from here through INT_PRIORITY at &HEE1B. Most of them use
        ' &H7F, bits 0 to 6, the same seven bits across the set.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "INT_RT_STS",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H0,
            .FullAddress = &HEE10,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Interrupt
            }
        ' INT_RT_STS lands at index 15, which is its low byte 16 minus one because of the earlier
        ' gap. It is one of three ReadOnly Interrupt entries, together with INT_LATCHED_STS and
        ' INT_PENDING_STS.
        lst.Add(NewReg)

        ' INT_SET_TYPE is the first ReadWrite entry in the table. Its WriteMask equals its
        ' ReadMask, so the bits named for writing are the same bits named for reading. &HFF ANDed
        ' with &H7F gives &H7F, and bit 7 lies outside both masks.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "INT_SET_TYPE",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H7F,
            .FullAddress = &HEE11,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Interrupt
            }
        lst.Add(NewReg)

        ' INT_POLARITY_HIGH uses the same &H7F masks as INT_SET_TYPE and INT_POLARITY_LOW, so all
        ' three cover the same bit positions. With only bits 0 to 6, the largest value under the
        ' mask is 127.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "INT_POLARITY_HIGH",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H7F,
            .FullAddress = &HEE12,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Interrupt
            }
        lst.Add(NewReg)

        ' INT_POLARITY_LOW at &HEE13 is the last of three consecutive ReadWrite entries with &H7F
        ' masks and default 0, so every bit under their masks starts clear.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "INT_POLARITY_LOW",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H7F,
            .FullAddress = &HEE13,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Interrupt
            }
        lst.Add(NewReg)

        ' BitsUsedMask and ReadMask are both &H0, so no bit of this register counts as readable.
        ' Only WriteMask &H7F names bits, 0 to 6. It is the only ReadClear entry and the only one
        ' whose WriteMask is wider than its ReadMask.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "INT_LATCHED_CLR",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H0,
            .ReadMask = &H0,
            .WriteMask = &H7F,
            .FullAddress = &HEE14,
            .ReadWriteAttribute = Interfaces.AccessType.ReadClear,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Interrupt
            }
        ' With ReadMask &H0, ANDing any read byte with it gives 0, for example &H7F becomes 0.
        ' Only the WriteMask side of this entry names any bits.
        lst.Add(NewReg)

        ' PMIC_SET_MASK marks this entry as the counterpart named by INT_EN_CLR at &HEE16. Both
        ' use the same seven bits (&H7F) for reading and writing.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "INT_EN_SET",
            .Attributes = "PMIC_SET_MASK",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H7F,
            .FullAddress = &HEE15,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Interrupt
            }
        ' INT_EN_SET and INT_EN_CLR sit at adjacent addresses, &HEE15 and &HEE16, and are added in
        ' that order. The set entry therefore comes first in the list.
        lst.Add(NewReg)

        ' PMIC_CLR_MASK=INT_EN_SET names its partner by the exact text of that entry's Name.
        ' Renaming INT_EN_SET at &HEE15 needs this string changed too, or the pairing no longer
        ' matches.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "INT_EN_CLR",
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H7F,
            .FullAddress = &HEE16,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Interrupt
            }
        ' The link text names INT_EN_SET but not its address. Moving INT_EN_SET to another address
        ' keeps the pairing, as long as the Name stays the same.
        lst.Add(NewReg)

        ' &HEE17 has no entry; the latched status sits at &HEE18. It is read-only, with seven
        ' readable bits.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "INT_LATCHED_STS",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H0,
            .FullAddress = &HEE18,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Interrupt
            }
        lst.Add(NewReg)

        ' INT_PENDING_STS is ReadOnly like INT_RT_STS and INT_LATCHED_STS. These are the three
        ' Interrupt entries with WriteMask &H0, and ANDing any write value with that mask gives 0.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "INT_PENDING_STS",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H0,
            .FullAddress = &HEE19,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Interrupt
            }
        ' After INT_PENDING_STS at index 23, the Interrupt group has two more entries, both
        ' ReadWrite with masks narrower than seven bits.
        lst.Add(NewReg)

        ' &H3 limits this entry to bits 0 and 1, so it holds values 0 to 3.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "INT_MID_SEL",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H3,
            .ReadMask = &H3,
            .WriteMask = &H3,
            .FullAddress = &HEE1A,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Interrupt
            }
        ' Under &H3, a value of &HFF becomes 3 and &H06 becomes 2. Only the two low bits survive
        ' the mask.
        lst.Add(NewReg)

        ' Only bit 0 is defined (&H1), so the register holds 0 or 1. The Attributes text is stored
        ' as written.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "INT_PRIORITY",
            .Attributes = "SR=0 A=1",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H1,
            .ReadMask = &H1,
            .WriteMask = &H1,
            .FullAddress = &HEE1B,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Interrupt
            }
        ' INT_PRIORITY is the last Interrupt-typed entry and sits at index 25. The next entry
        ' belongs to a different RegisterType.
        lst.Add(NewReg)

        ' After &HEE1B the table jumps to &HEE3E. The four SAFETY_TIMER entries default to 147,
        ' which is &H93 and uses bits 0, 1, 4 and 7 of the full byte. RegisterValue still starts
        ' at 0.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED1_SAFETY_TIMER",
            .Attributes = "",
            .DefaultValue = 147,
            .DefaultValueIPCAT = 147,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &HFF,
            .FullAddress = &HEE3E,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Slow_Control_Register
            }
        ' LED1_SAFETY_TIMER and the three timers after it all write the whole byte. They are the
        ' only entries in the Slow and Fast control groups whose WriteMask is &HFF.
        lst.Add(NewReg)

        ' LED1 and LED2 safety timers are the only Slow_Control_Register entries in the table.
        ' LED3 and LED4 have the same masks and default but a different RegisterType, so selecting
        ' entries by RegisterType returns the four timers in two separate groups.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED2_SAFETY_TIMER",
            .Attributes = "",
            .DefaultValue = 147,
            .DefaultValueIPCAT = 147,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &HFF,
            .FullAddress = &HEE3F,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Slow_Control_Register
            }
        ' Index 27 holds LED2_SAFETY_TIMER. The list moves to Fast_Control_Register with the next
        ' Add.
        lst.Add(NewReg)

        ' Fast_Control_Register typing starts at this entry and runs through LED_HDRM_WINDOW at
        ' &HEE4F.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED3_SAFETY_TIMER",
            .Attributes = "",
            .DefaultValue = 147,
            .DefaultValueIPCAT = 147,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &HFF,
            .FullAddress = &HEE40,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Fast_Control_Register
            }
        lst.Add(NewReg)

        ' With WriteMask &HFF every bit of the byte is writable, so any value from 0 to 255 passes
        ' the mask unchanged. The default 147 lies in that range, and RegisterValue starts at 0.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED4_SAFETY_TIMER",
            .Attributes = "",
            .DefaultValue = 147,
            .DefaultValueIPCAT = 147,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &HFF,
            .FullAddress = &HEE41,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Fast_Control_Register
            }
        ' The four safety timers occupy indexes 26 to 29 and addresses &HEE3E to &HEE41, so here
        ' each index is the low byte minus 36.
        lst.Add(NewReg)

        ' The four ITARGET entries, &HEE42 to &HEE45, each use seven bits (&H7F), giving values 0
        ' to 127, with default 0. Bit 7 is outside every mask.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED1_ITARGET",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H7F,
            .FullAddress = &HEE42,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Fast_Control_Register
            }
        lst.Add(NewReg)

        ' LED2_ITARGET has the same layout as LED1_ITARGET. A value of 200 (&HC8) ANDed with &H7F
        ' becomes &H48, which is 72, because bit 7 is dropped.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED2_ITARGET",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H7F,
            .FullAddress = &HEE43,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Fast_Control_Register
            }
        lst.Add(NewReg)

        ' The ITARGET addresses step by one like the ramp status entries, with LEDn at &HEE41 plus
        ' n. LED3 is therefore at &HEE44.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED3_ITARGET",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H7F,
            .FullAddress = &HEE44,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Fast_Control_Register
            }
        lst.Add(NewReg)

        ' LED4_ITARGET is the last of the four and the last entry before ENABLE_CONTROL. Its
        ' default 0 leaves every bit under the mask clear.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED4_ITARGET",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H7F,
            .FullAddress = &HEE45,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Fast_Control_Register
            }
        lst.Add(NewReg)

        ' Only bit 7 is defined (&H80). Setting it means writing &H80. Writing 1 touches bit 0,
        ' which lies outside every mask of this entry.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "ENABLE_CONTROL",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H80,
            .ReadMask = &H80,
            .WriteMask = &H80,
            .FullAddress = &HEE46,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Fast_Control_Register
            }
        ' ANDing &H81 with &H80 gives &H80: bit 7 is kept and bit 0 is dropped. A value of &H7F
        ' gives 0.
        lst.Add(NewReg)

        ' &HEE47 and &HEE48 have no entry. Four low bits (&HF) give values 0 to 15.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED_IRESOLUTION",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &HF,
            .ReadMask = &HF,
            .WriteMask = &HF,
            .FullAddress = &HEE49,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Fast_Control_Register
            }
        ' Under &HF, a value of &H1F becomes &HF, so anything above 15 loses its upper four bits.
        lst.Add(NewReg)

        ' &H77 covers bits 0 to 2 and 4 to 6, leaving bits 3 and 7 outside the masks. The default
        ' 1 sets bit 0 only. A value such as &H88 has no bit inside the mask at all. The same
        ' masks and default apply to all four STROBE_CTRL entries, &HEE4A to &HEE4D.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED1_STROBE_CTRL",
            .Attributes = "",
            .DefaultValue = 1,
            .DefaultValueIPCAT = 1,
            .RegisterValue = 0,
            .BitsUsedMask = &H77,
            .ReadMask = &H77,
            .WriteMask = &H77,
            .FullAddress = &HEE4A,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Fast_Control_Register
            }
        lst.Add(NewReg)

        ' LED2_STROBE_CTRL copies LED1_STROBE_CTRL except for Name and FullAddress. ANDing &HFF
        ' with &H77 gives &H77, so 119 is the largest value that keeps only defined bits.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED2_STROBE_CTRL",
            .Attributes = "",
            .DefaultValue = 1,
            .DefaultValueIPCAT = 1,
            .RegisterValue = 0,
            .BitsUsedMask = &H77,
            .ReadMask = &H77,
            .WriteMask = &H77,
            .FullAddress = &HEE4B,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Fast_Control_Register
            }
        lst.Add(NewReg)

        ' The default 1 lies in the low part, bits 0 to 2, while the part at bits 4 to 6 starts at
        ' 0. A value of &H35 passes &H77 unchanged, giving 5 in bits 0 to 2 and 3 in bits 4 to 6.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED3_STROBE_CTRL",
            .Attributes = "",
            .DefaultValue = 1,
            .DefaultValueIPCAT = 1,
            .RegisterValue = 0,
            .BitsUsedMask = &H77,
            .ReadMask = &H77,
            .WriteMask = &H77,
            .FullAddress = &HEE4C,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Fast_Control_Register
            }
        lst.Add(NewReg)

        ' LED4_STROBE_CTRL at &HEE4D ends the strobe group. EN_LED_CTRL follows at &HEE4E with
        ' only four bits.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED4_STROBE_CTRL",
            .Attributes = "",
            .DefaultValue = 1,
            .DefaultValueIPCAT = 1,
            .RegisterValue = 0,
            .BitsUsedMask = &H77,
            .ReadMask = &H77,
            .WriteMask = &H77,
            .FullAddress = &HEE4D,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Fast_Control_Register
            }
        lst.Add(NewReg)

        ' &HF keeps bits 0 to 3; bits 4 to 7 are outside the masks.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "EN_LED_CTRL",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &HF,
            .ReadMask = &HF,
            .WriteMask = &HF,
            .FullAddress = &HEE4E,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Fast_Control_Register
            }
        ' EN_LED_CTRL sits between the strobe group and LED_HDRM_WINDOW. A value of &H2A ANDed
        ' with &HF gives &HA.
        lst.Add(NewReg)

        ' Two bits (&H3); the default 2 is binary 10.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED_HDRM_WINDOW",
            .Attributes = "",
            .DefaultValue = 2,
            .DefaultValueIPCAT = 2,
            .RegisterValue = 0,
            .BitsUsedMask = &H3,
            .ReadMask = &H3,
            .WriteMask = &H3,
            .FullAddress = &HEE4F,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Fast_Control_Register
            }
        ' LED_HDRM_WINDOW is the last Fast_Control_Register entry. Under &H3, a value of 6 becomes
        ' 2, which equals its default.
        lst.Add(NewReg)

        ' Current_Regulator_Register typing starts at this entry and continues through
        ' PERPH_RESET_CTL4 at &HEEDB. &H37 covers bits 0 to 2 and 4 to 5. The default &H10 sets
        ' bit 4 alone, so bits 0 to 2 start clear. All four HDRM_PRGM entries share these values.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED1_HDRM_PRGM",
            .Attributes = "",
            .DefaultValue = &H10,
            .DefaultValueIPCAT = &H10,
            .RegisterValue = 0,
            .BitsUsedMask = &H37,
            .ReadMask = &H37,
            .WriteMask = &H37,
            .FullAddress = &HEE50,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' The HDRM_PRGM entries start at &HEE50 and step by one, so LEDn sits at &HEE4F plus n.
        lst.Add(NewReg)

        ' ANDing &H48 with &H37 gives 0, because bits 3 and 6 both lie outside the mask. A value
        ' of &H25 passes unchanged.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED2_HDRM_PRGM",
            .Attributes = "",
            .DefaultValue = &H10,
            .DefaultValueIPCAT = &H10,
            .RegisterValue = 0,
            .BitsUsedMask = &H37,
            .ReadMask = &H37,
            .WriteMask = &H37,
            .FullAddress = &HEE51,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' Within &H37, bits 4 and 5 hold values 0 to 3 and bits 0 to 2 hold 0 to 7. The default
        ' &H10 reads as 1 in the upper part and 0 in the lower part.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED3_HDRM_PRGM",
            .Attributes = "",
            .DefaultValue = &H10,
            .DefaultValueIPCAT = &H10,
            .RegisterValue = 0,
            .BitsUsedMask = &H37,
            .ReadMask = &H37,
            .WriteMask = &H37,
            .FullAddress = &HEE52,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' Each of the four HDRM_PRGM blocks writes its own masks and default. A change meant for
        ' the whole group has to be made in all four blocks.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED4_HDRM_PRGM",
            .Attributes = "",
            .DefaultValue = &H10,
            .DefaultValueIPCAT = &H10,
            .RegisterValue = 0,
            .BitsUsedMask = &H37,
            .ReadMask = &H37,
            .WriteMask = &H37,
            .FullAddress = &HEE53,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' &HEE54 has no entry. Two bits (&H3), default 2.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "WARMUP_DELAY",
            .Attributes = "",
            .DefaultValue = 2,
            .DefaultValueIPCAT = 2,
            .RegisterValue = 0,
            .BitsUsedMask = &H3,
            .ReadMask = &H3,
            .WriteMask = &H3,
            .FullAddress = &HEE55,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' ISC_DELAY has the same two-bit masks as WARMUP_DELAY but defaults to 0 rather than 2.
        ' ANDing &H06 with &H3 gives 2.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "ISC_DELAY",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H3,
            .ReadMask = &H3,
            .WriteMask = &H3,
            .FullAddress = &HEE56,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' &H33 keeps bits 0 to 1 and 4 to 5. The default &H21 sets bit 0 and bit 5, so the pair at
        ' bits 0 to 1 reads 1 and the pair at bits 4 to 5 reads 2.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "THERMAL_RAMP_DN_RATE",
            .Attributes = "",
            .DefaultValue = &H21,
            .DefaultValueIPCAT = &H21,
            .RegisterValue = 0,
            .BitsUsedMask = &H33,
            .ReadMask = &H33,
            .WriteMask = &H33,
            .FullAddress = &HEE57,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' ANDing &HCC with &H33 gives 0, because every set bit of &HCC lies outside the mask. The
        ' default &H21 passes unchanged.
        lst.Add(NewReg)

        ' &H77 keeps bits 0 to 2 and 4 to 6. The default &H66 puts 6 in bits 0 to 2 and 6 in bits
        ' 4 to 6.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "RGLR_RAMP_RATE",
            .Attributes = "",
            .DefaultValue = &H66,
            .DefaultValueIPCAT = &H66,
            .RegisterValue = 0,
            .BitsUsedMask = &H77,
            .ReadMask = &H77,
            .WriteMask = &H77,
            .FullAddress = &HEE58,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' ANDing &HFF with &H77 gives &H77, so the largest value in each part is 7. The default
        ' &H66 keeps 6 in both parts and leaves bits 3 and 7 clear.
        lst.Add(NewReg)

        ' Two bits; the default 3 sets both.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "ALT_RAMP_DN_RATE",
            .Attributes = "",
            .DefaultValue = 3,
            .DefaultValueIPCAT = 3,
            .RegisterValue = 0,
            .BitsUsedMask = &H3,
            .ReadMask = &H3,
            .WriteMask = &H3,
            .FullAddress = &HEE59,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' Under &H3, the default 3 is also the largest value the mask allows.
        lst.Add(NewReg)

        ' STROBE_DEBOUNCE has two bits again. The default 2 is binary 10, so bit 1 is set and bit
        ' 0 is clear.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "STROBE_DEBOUNCE",
            .Attributes = "",
            .DefaultValue = 2,
            .DefaultValueIPCAT = 2,
            .RegisterValue = 0,
            .BitsUsedMask = &H3,
            .ReadMask = &H3,
            .WriteMask = &H3,
            .FullAddress = &HEE5A,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' FAULT_DEBOUNCE uses the same two-bit masks as STROBE_DEBOUNCE, but its default 1 sets
        ' bit 0 instead of bit 1.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "FAULT_DEBOUNCE",
            .Attributes = "",
            .DefaultValue = 1,
            .DefaultValueIPCAT = 1,
            .RegisterValue = 0,
            .BitsUsedMask = &H3,
            .ReadMask = &H3,
            .WriteMask = &H3,
            .FullAddress = &HEE5B,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' Seven bits (&H7F). The default &HB is 11.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "MITIGATION_ICLAMP_LOW",
            .Attributes = "",
            .DefaultValue = &HB,
            .DefaultValueIPCAT = &HB,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H7F,
            .FullAddress = &HEE5C,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' ANDing &H8B with &H7F gives &HB, the default, because only bit 7 is removed.
        lst.Add(NewReg)

        ' Seven bits (&H7F). The default &H27 is 39. TIMER_DISA_MITIGATION_CLAMP at &HEEED uses
        ' the same default and masks.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "MITIGATION_ICLAMP_MID",
            .Attributes = "",
            .DefaultValue = &H27,
            .DefaultValueIPCAT = &H27,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H7F,
            .FullAddress = &HEE5D,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' MITIGATION_ICLAMP_LOW and MITIGATION_ICLAMP_MID sit at adjacent addresses with the same
        ' masks. Only their defaults differ: 11 and 39.
        lst.Add(NewReg)

        ' &H3F keeps bits 0 to 5. The default &H21 sets bits 0 and 5. All four SNS_FET_MULTIPLEX
        ' entries, &HEE5E to &HEE61, share these values.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED1_SNS_FET_MULTIPLEX",
            .Attributes = "",
            .DefaultValue = &H21,
            .DefaultValueIPCAT = &H21,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEE5E,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' The SNS_FET_MULTIPLEX entries step by one from &HEE5E, so LEDn sits at &HEE5D plus n.
        lst.Add(NewReg)

        ' ANDing &HC0 with &H3F gives 0, since bits 6 and 7 are outside the mask. The default &H21
        ' passes unchanged.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED2_SNS_FET_MULTIPLEX",
            .Attributes = "",
            .DefaultValue = &H21,
            .DefaultValueIPCAT = &H21,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEE5F,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' 63 is the largest value that stays within &H3F. A value of 64 (&H40) ANDed with the mask
        ' becomes 0.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED3_SNS_FET_MULTIPLEX",
            .Attributes = "",
            .DefaultValue = &H21,
            .DefaultValueIPCAT = &H21,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEE60,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' LED4_SNS_FET_MULTIPLEX at &HEE61 is the last of the four. HDRM_SNS_CTL follows at the
        ' next address.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED4_SNS_FET_MULTIPLEX",
            .Attributes = "",
            .DefaultValue = &H21,
            .DefaultValueIPCAT = &H21,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEE61,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' &H87 keeps bits 0 to 2 and bit 7. The default &H80 sets only bit 7.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "HDRM_SNS_CTL",
            .Attributes = "",
            .DefaultValue = &H80,
            .DefaultValueIPCAT = &H80,
            .RegisterValue = 0,
            .BitsUsedMask = &H87,
            .ReadMask = &H87,
            .WriteMask = &H87,
            .FullAddress = &HEE62,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' ANDing &H78 with &H87 gives 0, while &H85 keeps bits 0, 2 and 7. The default &H80 leaves
        ' bits 0 to 2 clear.
        lst.Add(NewReg)

        ' MITIGATION_SEL has two bits, holding values 0 to 3. The default 2 sets bit 1 only, the
        ' same default as WARMUP_DELAY and STROBE_DEBOUNCE.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "MITIGATION_SEL",
            .Attributes = "",
            .DefaultValue = 2,
            .DefaultValueIPCAT = 2,
            .RegisterValue = 0,
            .BitsUsedMask = &H3,
            .ReadMask = &H3,
            .WriteMask = &H3,
            .FullAddress = &HEE63,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' &H3F allows 0 to 63. The default &HA is 10.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "ILED_GRT_THRESHOLD",
            .Attributes = "",
            .DefaultValue = &HA,
            .DefaultValueIPCAT = &HA,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEE64,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' Under &H3F, a value of &H4A becomes &HA, which equals the default.
        lst.Add(NewReg)

        ' MITIGATION_SW defines only bit 0, so it holds 0 or 1 and starts at 0. ANDing &HFE with
        ' &H1 gives 0.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "MITIGATION_SW",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H1,
            .ReadMask = &H1,
            .WriteMask = &H1,
            .FullAddress = &HEE65,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' PREEMPTIVE_LMH_LEVEL has two bits, holding values 0 to 3, and default 0. &H07 ANDed with
        ' &H3 gives 3.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "PREEMPTIVE_LMH_LEVEL",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H3,
            .ReadMask = &H3,
            .WriteMask = &H3,
            .FullAddress = &HEE66,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' MULTI_STROBE_CTRL is a single bit with default 1, so bit 0 is set in the default while
        ' RegisterValue starts at 0.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "MULTI_STROBE_CTRL",
            .Attributes = "",
            .DefaultValue = 1,
            .DefaultValueIPCAT = 1,
            .RegisterValue = 0,
            .BitsUsedMask = &H1,
            .ReadMask = &H1,
            .WriteMask = &H1,
            .FullAddress = &HEE67,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' No_Doc is True here, while the control entries on either side have it False.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "FORCE_TORCH_MODE",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H1,
            .ReadMask = &H1,
            .WriteMask = &H1,
            .FullAddress = &HEE68,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' FORCE_TORCH_MODE is one bit wide with default 0, the same layout as MITIGATION_SW. Only
        ' No_Doc sets the two apart.
        lst.Add(NewReg)

        ' The four IDESTROBE_VAL entries, &HEE69 to &HEE6C, are ReadOnly. Each has seven readable
        ' bits (&H7F) and WriteMask &H0.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED1_IDESTROBE_VAL",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H0,
            .FullAddress = &HEE69,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' The IDESTROBE_VAL entries step by one from &HEE69, so LEDn sits at &HEE68 plus n.
        lst.Add(NewReg)

        ' LED2_IDESTROBE_VAL is ReadOnly inside the Current_Regulator_Register range. RegisterType
        ' alone does not show whether an entry can be written; ReadWriteAttribute and WriteMask
        ' do.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED2_IDESTROBE_VAL",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H0,
            .FullAddress = &HEE6A,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' By the same step rule, LED3_IDESTROBE_VAL sits at &HEE6B. ANDing &HFF with &H7F gives
        ' 127.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED3_IDESTROBE_VAL",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H0,
            .FullAddress = &HEE6B,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' LED4_IDESTROBE_VAL at &HEE6C is the last ReadOnly entry before TRIM_NUM. Every entry
        ' between them is ReadWrite.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "LED4_IDESTROBE_VAL",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H0,
            .FullAddress = &HEE6C,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' &H7 keeps bits 0 to 2, and the default 7 sets all three.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "CURRENT_DERATE_EN",
            .Attributes = "",
            .DefaultValue = 7,
            .DefaultValueIPCAT = 7,
            .RegisterValue = 0,
            .BitsUsedMask = &H7,
            .ReadMask = &H7,
            .WriteMask = &H7,
            .FullAddress = &HEE6D,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' ANDing &H0D with &H7 gives 5, because bit 3 is dropped.
        lst.Add(NewReg)

        ' &HEE6E and &HEE6F have no entry. &H3F keeps bits 0 to 5, and the default &H30 sets bits
        ' 4 and 5.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "VPH_PWR_LOW_CFG1",
            .Attributes = "",
            .DefaultValue = &H30,
            .DefaultValueIPCAT = &H30,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEE70,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' ANDing &H70 with &H3F gives &H30, the default, because bit 6 is dropped.
        lst.Add(NewReg)

        ' &H31 keeps bits 0, 4 and 5. The default &H1 sets bit 0 only. BCL_IBATT_CFG2 at &HEE73
        ' has the same masks and default.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "VPH_PWR_LOW_CFG2",
            .Attributes = "",
            .DefaultValue = &H1,
            .DefaultValueIPCAT = &H1,
            .RegisterValue = 0,
            .BitsUsedMask = &H31,
            .ReadMask = &H31,
            .WriteMask = &H31,
            .FullAddress = &HEE71,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' ANDing &H0E with &H31 gives 0, and &H21 passes unchanged.
        lst.Add(NewReg)

        ' Only bit 5 is defined (&H20), and the default &H20 already has it set. Writing 1 would
        ' touch no defined bit. BOB_ILIM_S1_CFG1 at &HEE74 and BOB_ILIM_S2_CFG1 at &HEE76 follow
        ' the same pattern.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "BCL_IBATT_CFG1",
            .Attributes = "",
            .DefaultValue = &H20,
            .DefaultValueIPCAT = &H20,
            .RegisterValue = 0,
            .BitsUsedMask = &H20,
            .ReadMask = &H20,
            .WriteMask = &H20,
            .FullAddress = &HEE72,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' BCL_IBATT_CFG2 matches VPH_PWR_LOW_CFG2. Under &H31, &H30 passes unchanged while &H0E
        ' gives 0.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "BCL_IBATT_CFG2",
            .Attributes = "",
            .DefaultValue = &H1,
            .DefaultValueIPCAT = &H1,
            .RegisterValue = 0,
            .BitsUsedMask = &H31,
            .ReadMask = &H31,
            .WriteMask = &H31,
            .FullAddress = &HEE73,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' BOB_ILIM_S1_CFG1 copies BCL_IBATT_CFG1: one bit, bit 5, with default &H20. ANDing &H1F
        ' with &H20 gives 0.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "BOB_ILIM_S1_CFG1",
            .Attributes = "",
            .DefaultValue = &H20,
            .DefaultValueIPCAT = &H20,
            .RegisterValue = 0,
            .BitsUsedMask = &H20,
            .ReadMask = &H20,
            .WriteMask = &H20,
            .FullAddress = &HEE74,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' &H33 keeps bits 0 to 1 and 4 to 5. The default &H13 sets bits 0, 1 and 4.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "BOB_ILIM_S1_CFG2",
            .Attributes = "",
            .DefaultValue = &H13,
            .DefaultValueIPCAT = &H13,
            .RegisterValue = 0,
            .BitsUsedMask = &H33,
            .ReadMask = &H33,
            .WriteMask = &H33,
            .FullAddress = &HEE75,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' Under &H33, a value of &HF3 becomes &H33, and the default &H13 passes unchanged.
        lst.Add(NewReg)

        ' BOB_ILIM_S2_CFG1 repeats the same bit-5 layout. Both the S1 and S2 pairs put CFG1 before
        ' CFG2 at consecutive addresses.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "BOB_ILIM_S2_CFG1",
            .Attributes = "",
            .DefaultValue = &H20,
            .DefaultValueIPCAT = &H20,
            .RegisterValue = 0,
            .BitsUsedMask = &H20,
            .ReadMask = &H20,
            .WriteMask = &H20,
            .FullAddress = &HEE76,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' Two bits (&H3); the default 3 sets both.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "BOB_ILIM_S2_CFG2",
            .Attributes = "",
            .DefaultValue = &H3,
            .DefaultValueIPCAT = &H3,
            .RegisterValue = 0,
            .BitsUsedMask = &H3,
            .ReadMask = &H3,
            .WriteMask = &H3,
            .FullAddress = &HEE77,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' BOB_ILIM_S2_CFG2 is only two bits wide, while BOB_ILIM_S1_CFG2 uses &H33. The two CFG2
        ' entries do not share a layout.
        lst.Add(NewReg)

        ' &H3F keeps bits 0 to 5. The default &H31 sets bits 0, 4 and 5.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "OTST2_CFG1",
            .Attributes = "",
            .DefaultValue = &H31,
            .DefaultValueIPCAT = &H31,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEE78,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' ANDing &HF1 with &H3F gives &H31, the default, because bits 6 and 7 are dropped.
        lst.Add(NewReg)

        ' OTST2_CFG2 is a single bit with default 1. OTST2 comes before OTST1 in address order, so
        ' the table order does not follow the numbers in the names.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "OTST2_CFG2",
            .Attributes = "",
            .DefaultValue = 1,
            .DefaultValueIPCAT = 1,
            .RegisterValue = 0,
            .BitsUsedMask = &H1,
            .ReadMask = &H1,
            .WriteMask = &H1,
            .FullAddress = &HEE79,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' &H1F keeps bits 0 to 4. The default &H11 sets bits 0 and 4.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "OTST1_CFG1",
            .Attributes = "",
            .DefaultValue = &H11,
            .DefaultValueIPCAT = &H11,
            .RegisterValue = 0,
            .BitsUsedMask = &H1F,
            .ReadMask = &H1F,
            .WriteMask = &H1F,
            .FullAddress = &HEE7A,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' ANDing &H31 with &H1F gives &H11, the default, because bit 5 is dropped.
        lst.Add(NewReg)

        ' OTST1_CFG2 has two bits, and its default 3 sets both. ANDing &H0D with &H3 gives 1.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "OTST1_CFG2",
            .Attributes = "",
            .DefaultValue = 3,
            .DefaultValueIPCAT = 3,
            .RegisterValue = 0,
            .BitsUsedMask = &H3,
            .ReadMask = &H3,
            .WriteMask = &H3,
            .FullAddress = &HEE7B,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        lst.Add(NewReg)

        ' &HEE7C has no entry. Only bit 0 is defined, and the default 1 has it set.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = False,
            .Name = "THERMAL_OVERLOAD",
            .Attributes = "",
            .DefaultValue = 1,
            .DefaultValueIPCAT = 1,
            .RegisterValue = 0,
            .BitsUsedMask = &H1,
            .ReadMask = &H1,
            .WriteMask = &H1,
            .FullAddress = &HEE7D,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' THERMAL_OVERLOAD at &HEE7D is added at index 83. The next entry jumps far ahead in
        ' address.
        lst.Add(NewReg)

        ' Addresses jump from &HEE7D to &HEE90. &H13 keeps bits 0, 1 and 4. The default 3 sets
        ' bits 0 and 1 and leaves bit 4 clear.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "FAST_RAMPUP_CTRL",
            .Attributes = "",
            .DefaultValue = 3,
            .DefaultValueIPCAT = 3,
            .RegisterValue = 0,
            .BitsUsedMask = &H13,
            .ReadMask = &H13,
            .WriteMask = &H13,
            .FullAddress = &HEE90,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' FAST_RAMPUP_CTRL begins the stretch in which every remaining entry has No_Doc True.
        ' Apart from the identity bytes at the start, FORCE_TORCH_MODE is the only earlier entry
        ' with that value.
        lst.Add(NewReg)

        ' Every entry carrying PMIC_LOCKEDBYBIT=LOCKBIT_D1 names this register by its Name text,
        ' so renaming it breaks the match in all of them. This is the only entry whose Attributes
        ' string holds two tokens, separated by a comma and a space. BitsUsedMask &H3 keeps bits 0
        ' and 1, giving values 0 to 3.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "LOCKBIT_D1",
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H3,
            .ReadMask = &H3,
            .WriteMask = &H3,
            .FullAddress = &HEED1,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' LOCKBIT_D1 is added before every entry whose Attributes name it through
        ' PMIC_LOCKEDBYBIT, so in list order the lock register comes first.
        lst.Add(NewReg)

        ' ILLEGAL_WRITE_STATUS is the only entry with the PMIC_LOCKBIT_STATUS token. It is
        ' ReadWrite on bit 0 with default 0 and has no PMIC_LOCKEDBYBIT link.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "ILLEGAL_WRITE_STATUS",
            .Attributes = "PMIC_LOCKBIT_STATUS",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H1,
            .ReadMask = &H1,
            .WriteMask = &H1,
            .FullAddress = &HEED4,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' &HEED2, &HEED3 and &HEED5 to &HEED9 have no entry, so the next entry is at &HEEDA.
        lst.Add(NewReg)

        ' These masks are written in decimal. 5 is &H5, covering bits 0 and 2, and the default 5
        ' sets both. The entry is tied to LOCKBIT_D1 by name.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "PERPH_RESET_CTL3",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = 5,
            .DefaultValueIPCAT = 5,
            .RegisterValue = 0,
            .BitsUsedMask = 5,
            .ReadMask = 5,
            .WriteMask = 5,
            .FullAddress = &HEEDA,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' Under mask 5, a value of 7 becomes 5 and a value of 2 becomes 0, because bit 1 lies
        ' outside the mask.
        lst.Add(NewReg)

        ' The masks are decimal 1, so bit 0 only, with default 0. The entry is tied to LOCKBIT_D1
        ' by name.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "PERPH_RESET_CTL4",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = 1,
            .ReadMask = 1,
            .WriteMask = 1,
            .FullAddress = &HEEDB,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Current_Regulator_Register
            }
        ' PERPH_RESET_CTL4 is the last Current_Regulator_Register entry. &HEEDC to &HEEDF have no
        ' entry.
        lst.Add(NewReg)

        ' Test_Register typing starts at this entry. Only bit 7 (&H80) is defined here.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "INT_TEST1",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H80,
            .ReadMask = &H80,
            .WriteMask = &H80,
            .FullAddress = &HEEE0,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Test_Register
            }
        ' ANDing 1 with &H80 gives 0, so only values with bit 7 set keep any bit under this mask.
        lst.Add(NewReg)

        ' INT_TEST_VAL uses the same seven-bit &H7F masks as INT_RT_STS and is tied to LOCKBIT_D1
        ' by name.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "INT_TEST_VAL",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H7F,
            .FullAddress = &HEEE1,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Test_Register
            }
        lst.Add(NewReg)

        ' ATEST_LV1_2 is a full byte with default 0. Every value from 0 to 255 passes all three of
        ' its masks unchanged.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "ATEST_LV1_2",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &HFF,
            .FullAddress = &HEEE2,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Test_Register
            }
        lst.Add(NewReg)

        ' ATEST_LV3 uses &HF, which keeps bits 0 to 3. ANDing &H1A with &HF gives &HA.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "ATEST_LV3",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &HF,
            .ReadMask = &HF,
            .WriteMask = &HF,
            .FullAddress = &HEEE3,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Test_Register
            }
        lst.Add(NewReg)

        ' ATEST_MV is a full byte with default 0 and the lock link, the same layout as
        ' ATEST_LV1_2.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "ATEST_MV",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &HFF,
            .FullAddress = &HEEE4,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Test_Register
            }
        lst.Add(NewReg)

        ' TEST_MODE_SEL uses &H1F, so it holds values 0 to 31. A value of 32 (&H20) ANDed with the
        ' mask gives 0.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "TEST_MODE_SEL",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H1F,
            .ReadMask = &H1F,
            .WriteMask = &H1F,
            .FullAddress = &HEEE5,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Test_Register
            }
        lst.Add(NewReg)

        ' TEST1 is a full byte with default 0. It is the first of six TEST entries at &HEEE6 to
        ' &HEEEB, all tied to LOCKBIT_D1.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "TEST1",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &HFF,
            .FullAddress = &HEEE6,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Test_Register
            }
        lst.Add(NewReg)

        ' The defaults across TEST2 to TEST6 are &H40 (bit 6), &H80 (bit 7), &HC0 (bits 6 and 7),
        ' &H20 under mask &H3F (bit 5), and &H32 under mask &H37 (bits 1, 4 and 5).
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "TEST2",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &H40,
            .DefaultValueIPCAT = &H40,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &HFF,
            .FullAddress = &HEEE7,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Test_Register
            }
        lst.Add(NewReg)

        ' TEST3 at &HEEE8 is a full byte like TEST2 and TEST4.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "TEST3",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &H80,
            .DefaultValueIPCAT = &H80,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &HFF,
            .FullAddress = &HEEE8,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Test_Register
            }
        lst.Add(NewReg)

        ' The default of TEST4, &HC0, is the bitwise OR of the TEST2 default &H40 and the TEST3
        ' default &H80.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "TEST4",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &HC0,
            .DefaultValueIPCAT = &HC0,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &HFF,
            .FullAddress = &HEEE9,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Test_Register
            }
        lst.Add(NewReg)

        ' TEST5 narrows to six bits. ANDing &HE0 with &H3F gives &H20, which is its default.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "TEST5",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &H20,
            .DefaultValueIPCAT = &H20,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEEEA,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Test_Register
            }
        lst.Add(NewReg)

        ' TEST6 uses the same &H37 mask as the HDRM_PRGM entries. It is the last entry with the
        ' lock link before the two unlinked test entries.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "TEST6",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &H32,
            .DefaultValueIPCAT = &H32,
            .RegisterValue = 0,
            .BitsUsedMask = &H37,
            .ReadMask = &H37,
            .WriteMask = &H37,
            .FullAddress = &HEEEB,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Test_Register
            }
        lst.Add(NewReg)

        ' Unlike the test entries before it, this one has empty Attributes and no PMIC_LOCKEDBYBIT
        ' link. PBUS_WRITE_SYNC_CTL at &HEEEE is the same.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "TIMER_DISA_MITIGATION_CLAMP",
            .Attributes = "",
            .DefaultValue = &H27,
            .DefaultValueIPCAT = &H27,
            .RegisterValue = 0,
            .BitsUsedMask = &H7F,
            .ReadMask = &H7F,
            .WriteMask = &H7F,
            .FullAddress = &HEEED,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Test_Register
            }
        ' TIMER_DISA_MITIGATION_CLAMP is typed Test_Register while its matching-valued partner is
        ' Current_Regulator_Register. Same masks and default do not imply the same RegisterType.
        lst.Add(NewReg)

        ' PBUS_WRITE_SYNC_CTL has three bits, holding values 0 to 7, with default 0. ANDing &H0D
        ' with &H7 gives 5.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "PBUS_WRITE_SYNC_CTL",
            .Attributes = "",
            .DefaultValue = 0,
            .DefaultValueIPCAT = 0,
            .RegisterValue = 0,
            .BitsUsedMask = &H7,
            .ReadMask = &H7,
            .WriteMask = &H7,
            .FullAddress = &HEEEE,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Test_Register
            }
        lst.Add(NewReg)

        ' &HEEEC and &HEEEF have no entry. TRIM_NUM is the only Trim_Register entry that is
        ' ReadOnly and not tied to LOCKBIT_D1. Its default &HD is 13.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "TRIM_NUM",
            .Attributes = "",
            .DefaultValue = &HD,
            .DefaultValueIPCAT = &HD,
            .RegisterValue = 0,
            .BitsUsedMask = &HFF,
            .ReadMask = &HFF,
            .WriteMask = &H0,
            .FullAddress = &HEEF0,
            .ReadWriteAttribute = Interfaces.AccessType.ReadOnly,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Trim_Register
            }
        ' TRIM_NUM is the last ReadOnly entry in the table. Every entry after it is ReadWrite.
        lst.Add(NewReg)

        ' The masks are decimal 7, covering bits 0 to 2. The default 4 sets bit 2 only.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "TEMP_SNS_TRIM",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = 4,
            .DefaultValueIPCAT = 4,
            .RegisterValue = 0,
            .BitsUsedMask = 7,
            .ReadMask = 7,
            .WriteMask = 7,
            .FullAddress = &HEEF1,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Trim_Register
            }
        ' Under mask 7, a value of &HF becomes 7 and a value of 8 becomes 0.
        lst.Add(NewReg)

        ' The twelve IREF_TRIM entries, &HEEF2 to &HEEFD, run HI, MID, LO for each of LED1 to
        ' LED4. Each is six bits wide (&H3F, values 0 to 63). Each defaults to &H20, which is 32
        ' and sets bit 5 alone. All twelve are tied to LOCKBIT_D1 by name.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "LED1_IREF_TRIM_HI",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &H20,
            .DefaultValueIPCAT = &H20,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEEF2,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Trim_Register
            }
        lst.Add(NewReg)

        ' LED1's three trims sit at &HEEF2 to &HEEF4 in the order HI, MID, LO. ANDing &H7F with
        ' &H3F gives &H3F, which is 63.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "LED1_IREF_TRIM_MID",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &H20,
            .DefaultValueIPCAT = &H20,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEEF3,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Trim_Register
            }
        lst.Add(NewReg)

        ' For LEDn, the HI entry sits at &HEEF2 plus 3 times (n minus 1), with MID and LO one and
        ' two above it. For LED1 this puts LO at &HEEF4.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "LED1_IREF_TRIM_LO",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &H20,
            .DefaultValueIPCAT = &H20,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEEF4,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Trim_Register
            }
        lst.Add(NewReg)

        ' By that rule, the LED2 HI entry sits at &HEEF2 plus 3, which is &HEEF5.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "LED2_IREF_TRIM_HI",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &H20,
            .DefaultValueIPCAT = &H20,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEEF5,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Trim_Register
            }
        lst.Add(NewReg)

        ' LED2_IREF_TRIM_MID at &HEEF6 is one above its HI entry, as the rule gives.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "LED2_IREF_TRIM_MID",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &H20,
            .DefaultValueIPCAT = &H20,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEEF6,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Trim_Register
            }
        lst.Add(NewReg)

        ' ANDing &H60 with &H3F gives &H20, the default, because bit 6 is dropped.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "LED2_IREF_TRIM_LO",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &H20,
            .DefaultValueIPCAT = &H20,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEEF7,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Trim_Register
            }
        lst.Add(NewReg)

        ' The LED3 HI entry sits at &HEEF2 plus 6, which is &HEEF8.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "LED3_IREF_TRIM_HI",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &H20,
            .DefaultValueIPCAT = &H20,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEEF8,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Trim_Register
            }
        lst.Add(NewReg)

        ' LED3_IREF_TRIM_MID at &HEEF9 has the same masks and default as every other IREF_TRIM
        ' entry.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "LED3_IREF_TRIM_MID",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &H20,
            .DefaultValueIPCAT = &H20,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEEF9,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Trim_Register
            }
        lst.Add(NewReg)

        ' LED3_IREF_TRIM_LO at &HEEFA closes the LED3 trio.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "LED3_IREF_TRIM_LO",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &H20,
            .DefaultValueIPCAT = &H20,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEEFA,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Trim_Register
            }
        lst.Add(NewReg)

        ' The LED4 HI entry sits at &HEEF2 plus 9, which is &HEEFB.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "LED4_IREF_TRIM_HI",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &H20,
            .DefaultValueIPCAT = &H20,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEEFB,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Trim_Register
            }
        lst.Add(NewReg)

        ' LED4_IREF_TRIM_MID at &HEEFC follows the same masks, default and lock link as its
        ' siblings.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "LED4_IREF_TRIM_MID",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &H20,
            .DefaultValueIPCAT = &H20,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEEFC,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Trim_Register
            }
        lst.Add(NewReg)

        ' LED4_IREF_TRIM_LO is the last entry built, so it becomes the final item of the returned
        ' list and holds the highest FullAddress.
        NewReg = New BadgerRegister With {
            .IPCAT_Id = 69,
            .ParentPeripheralName = "MVFLASH1",
            .No_Doc = True,
            .Name = "LED4_IREF_TRIM_LO",
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1",
            .DefaultValue = &H20,
            .DefaultValueIPCAT = &H20,
            .RegisterValue = 0,
            .BitsUsedMask = &H3F,
            .ReadMask = &H3F,
            .WriteMask = &H3F,
            .FullAddress = &HEEFD,
            .ReadWriteAttribute = Interfaces.AccessType.ReadWrite,
            .RegisterType = BadgerInterfaces.Interfaces.BadgerRegisterTypes.Trim_Register
            }
        ' After this Add the list is complete, and GetRegisters returns it to the constructor,
        ' which stores it in _lstFlashRegisters.
        lst.Add(NewReg)

        ' Nothing here sorts the list, so callers see entries in the order of the Add calls above.
        Return lst
    End Function

End Class
