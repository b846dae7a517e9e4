Imports BadgerInterfaces
Imports BadgerInterfaces.Interfaces
''' <summary>
''' Holds the register list for one process-wide instance. The constructor is private, so GetRegs is
''' the only way to obtain an object, and after the first call every caller receives the same one.
''' </summary>
Public Class clsQGRegisters

#Region "Variables"
    ''' <summary>
    ''' Instance returned by GetRegs. It stays Nothing until the first GetRegs call, and nothing in
    ''' this class sets it back to Nothing afterwards.
    ''' </summary>
    Private Shared _QGRegisters As clsQGRegisters
    ''' <summary>
    ''' The register table itself, filled once by the constructor from GetRegisters. The QGRegisters
    ''' property exposes it by reference, so a change one caller makes to an item or to the list is
    ''' visible through every other reference to the shared instance.
    ''' </summary>
    Private _lstQGRegisters As List(Of Interfaces.IBadgerRegister)

    ''' <summary>
    ''' Returns the shared instance and constructs it on the first call. Construction runs
    ''' GetRegisters, so the first call pays for creating every descriptor. Later calls only test
    ''' the field and return it, without rebuilding or refreshing anything.
    ''' </summary>
    Public Shared Function GetRegs() As clsQGRegisters
        ' Only a Nothing field triggers construction. Once the field is set, this branch is
        ' skipped, and the same object, with the same list and any changes made to it, is returned
        ' from then on.
        If _QGRegisters Is Nothing Then
            _QGRegisters = New clsQGRegisters()
        End If

        Return _QGRegisters
    End Function
#End Region

#Region "Constructors/Destructors"

    ''' <summary>
    ''' Private, so code outside the class cannot create a second, separate table. GetRegs is the
    ''' intended entry point and is the only caller shown.
    ''' </summary>
    Private Sub New()
        ' Fills the list before GetRegs hands the instance out. QGRegisters therefore returns a
        ' populated list right after construction, and can only return Nothing if a caller later
        ' assigns Nothing through the setter.
        _lstQGRegisters = GetRegisters()
    End Sub
#End Region

#Region "Properties"

    ''' <summary>
    ''' Gives direct access to the list object, not a copy. The setter replaces the table for every
    ''' holder of the shared instance, and it accepts any list, including Nothing, with no
    ''' validation of the entries.
    ''' </summary>
    Public Property QGRegisters As List(Of IBadgerRegister)
        Get
            Return _lstQGRegisters
        End Get
        Set(value As List(Of IBadgerRegister))
            _lstQGRegisters = value
        End Set
    End Property

#End Region

#Region "Functions"
    ''' <summary>
    ''' Creates the whole table in one pass. Entries are appended in ascending FullAddress order:
    ''' first the QBG_IRQ block from &amp;H4E00 to &amp;H4EE2, then the QBG_MAIN block from
    ''' &amp;H4F00 to &amp;H4FE8. Each block repeats the same fourteen assignments followed by an
    ''' Add. A new register needs all fourteen fields set and its own Add, because a block whose Add
    ''' is left out never reaches the list.
    ''' </summary>
    Private Function GetRegisters() As List(Of IBadgerRegister)
        ' Local list that becomes the shared table once the constructor stores the returned
        ' reference.
        Dim lstRegisters As New List(Of IBadgerRegister)
        ' Declared with the interface type but reassigned to a fresh BadgerRegister before every
        ' With block. If one object were reused, each Add would insert the same reference, and
        ' every list slot would show the values of the last block.
        Dim NewRegister As IBadgerRegister

        ' First QBG_IRQ entry. Throughout this block IPCAT_Id is 37 and the addresses lie in
        ' &H4E00–&H4EFF. The QBG_MAIN block further down uses 38 and &H4F00–&H4FFF, so in this
        ' table IPCAT_Id and the high byte of FullAddress change together.
        NewRegister = New BadgerRegister
        With NewRegister
            ' Numeric id shared by all entries of one parent peripheral. A register added to this
            ' block should carry 37 like its neighbours, or it will not group with them by id.
            .IPCAT_Id = 37
            .ParentPeripheralName = "QBG_IRQ"
            ' False here. The flag is True only on some entries, for example SPARE_CTL and the
            ' QBG_MAIN test and peek registers near the end, so any code that filters on it will
            ' keep this entry.
            .No_Doc = False
            ' Names repeat across the two peripherals, and REVISION1 appears again under QBG_MAIN.
            ' Name alone therefore does not pick out a single entry; pair it with
            ' ParentPeripheralName, or use FullAddress, which is unique in this table.
            .Name = "REVISION1"
            ' The attribute text is stored as given and is not parsed here. The same PMIC_CONSTANT
            ' string is on all four identification entries at offsets &H00, &H01, &H04 and &H05 of
            ' both blocks.
            .Attributes = "PMIC_CONSTANT"
            ' DefaultValue and DefaultValueIPCAT are equal in every entry of this table. Changing
            ' only one of them breaks that match for whatever code compares or chooses between
            ' them.
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            ' RegisterValue starts at zero in every entry, whatever the default is. For PERPH_TYPE
            ' below, for example, RegisterValue reads 0 while DefaultValue is &HD, until something
            ' assigns RegisterValue.
            .RegisterValue = CType(&H0, UInteger)
            ' &HFF covers all eight bits of a byte-wide register. ReadMask repeats BitsUsedMask in
            ' every entry of this table, including the two entries where both are zero.
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            ' A zero WriteMask with a full ReadMask means no bit of this register is marked
            ' writable, while all eight are marked readable.
            .WriteMask = CType(&H0, UInteger)
            ' The low byte, &H00, is the register's offset inside the peripheral's 256-address
            ' range. The QBG_MAIN REVISION1 entry uses the same offset at &H4F00.
            .FullAddress = CType(&H4E00, Int64)
            ' The enum is set by casting a raw number. CType from an integer to an enum stores
            ' that underlying value whether or not a named member has it, so the cast itself never
            ' fails. Across this table, AccessType 0 goes with WriteMask 0, 2 goes with ReadMask
            ' 0, and 1 goes with both masks non-zero.
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            ' RegisterType follows the address ranges of this block. It is 0 on the identification
            ' entries at offsets &H00–&H05, 1 on the interrupt entries at &H10–&H1B, and 5 on
            ' SPARE_CTL at &HE2.
            .RegisterType = CType(&H0, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        ' Add appends to the end, so list position follows the order of the blocks in this method.
        ' Code that indexes into the list depends on that order.
        lstRegisters.Add(NewRegister)


        ' REVISION2 of QBG_IRQ has the same layout as REVISION1, one address higher at &H4E01.
        ' Both default to zero here, while the QBG_MAIN REVISION2 defaults to 1.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 37
            .ParentPeripheralName = "QBG_IRQ"
            .No_Doc = False
            .Name = "REVISION2"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4E01, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H0, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' The next address used is &H4E04, so offsets &H02 and &H03 have no entry. A lookup by
        ' address in that gap finds nothing in this list.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 37
            .ParentPeripheralName = "QBG_IRQ"
            .No_Doc = False
            .Name = "PERPH_TYPE"
            .Attributes = "PMIC_CONSTANT"
            ' &HD is 13 decimal. The QBG_MAIN PERPH_TYPE carries the same &HD, but the two
            ' PERPH_SUBTYPE defaults differ, &H6 here and &H5 for QBG_MAIN. That subtype is the
            ' only identification default in which the two blocks differ apart from REVISION2.
            .DefaultValue = CType(&HD, UInteger)
            .DefaultValueIPCAT = CType(&HD, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4E04, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H0, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' PERPH_SUBTYPE at &H4E05 closes the identification group. The next entry jumps to offset
        ' &H10, leaving &H06–&H0F empty in this peripheral.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 37
            .ParentPeripheralName = "QBG_IRQ"
            .No_Doc = False
            .Name = "PERPH_SUBTYPE"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = CType(&H6, UInteger)
            .DefaultValueIPCAT = CType(&H6, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4E05, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H0, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' Start of the QBG_IRQ interrupt group at offset &H10. Most of its masks are &H1F, which
        ' is bits 0–4, since 1+2+4+8+16 = 31. That gives five bits per register, and bits 5–7 lie
        ' outside BitsUsedMask.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 37
            .ParentPeripheralName = "QBG_IRQ"
            .No_Doc = False
            .Name = "INT_RT_STS"
            ' Empty attribute string, as on most entries. Only some registers carry attribute
            ' text, and code reading Attributes has to handle the empty case.
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            ' Readable but not writable by mask: ReadMask is &H1F and WriteMask is 0. This fits
            ' AccessType 0 set below.
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4E10, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            ' RegisterType becomes 1 here and stays 1 through INT_PRIORITY at &H1B.
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' INT_SET_TYPE, INT_POLARITY_HIGH and INT_POLARITY_LOW share one shape: bits 0–4 both
        ' readable and writable, AccessType 1, and consecutive addresses &H11–&H13.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 37
            .ParentPeripheralName = "QBG_IRQ"
            .No_Doc = False
            .Name = "INT_SET_TYPE"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            .WriteMask = CType(&H1F, UInteger)
            .FullAddress = CType(&H4E11, Int64)
            ' AccessType 1 appears where both ReadMask and WriteMask are non-zero. Keep AccessType
            ' in step with the masks when editing an entry, because every entry in the table
            ' currently follows that pairing.
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 37
            .ParentPeripheralName = "QBG_IRQ"
            .No_Doc = False
            .Name = "INT_POLARITY_HIGH"
            .Attributes = ""
            ' The default &H1F sets all five used bits, while INT_POLARITY_LOW next to it defaults
            ' to 0. With mask &H1F, 31 is the largest value that stays within the used bits.
            .DefaultValue = CType(&H1F, UInteger)
            .DefaultValueIPCAT = CType(&H1F, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            .WriteMask = CType(&H1F, UInteger)
            .FullAddress = CType(&H4E12, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 37
            .ParentPeripheralName = "QBG_IRQ"
            .No_Doc = False
            .Name = "INT_POLARITY_LOW"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            .WriteMask = CType(&H1F, UInteger)
            .FullAddress = CType(&H4E13, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' INT_LATCHED_CLR is one of two entries with BitsUsedMask and ReadMask at zero and a
        ' non-zero WriteMask, here &H1F. It is also one of only two entries with AccessType 2; the
        ' other is QBG_STATE_TRIG_CMD.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 37
            .ParentPeripheralName = "QBG_IRQ"
            .No_Doc = False
            .Name = "INT_LATCHED_CLR"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H0, UInteger)
            .ReadMask = CType(&H0, UInteger)
            .WriteMask = CType(&H1F, UInteger)
            ' Offset &H14 follows INT_POLARITY_LOW at &H13 with no gap. Addresses stay consecutive
            ' through &H16.
            .FullAddress = CType(&H4E14, Int64)
            .ReadWriteAttribute = CType(&H2, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' INT_EN_SET and INT_EN_CLR form a pair tied only by text. INT_EN_CLR's attribute names
        ' INT_EN_SET, so renaming INT_EN_SET would leave that text pointing at a name that no
        ' longer exists.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 37
            .ParentPeripheralName = "QBG_IRQ"
            .No_Doc = False
            .Name = "INT_EN_SET"
            ' PMIC_SET_MASK is the counterpart marker to the PMIC_CLR_MASK text on the next entry.
            ' Both are plain strings held in Attributes.
            .Attributes = "PMIC_SET_MASK"
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            .WriteMask = CType(&H1F, UInteger)
            .FullAddress = CType(&H4E15, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 37
            .ParentPeripheralName = "QBG_IRQ"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            ' The text after the equals sign matches the Name of the entry just above, INT_EN_SET
            ' in the same peripheral. The string does not include a peripheral name, and both
            ' peripherals have an INT_EN_SET.
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET"
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            .WriteMask = CType(&H1F, UInteger)
            ' &H4E16 is followed by &H4E18, so offset &H17 has no entry in this block. QBG_MAIN
            ' leaves the same gap.
            .FullAddress = CType(&H4E16, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' INT_LATCHED_STS and INT_PENDING_STS follow the same pattern as INT_RT_STS: five readable
        ' bits, no writable bits, and AccessType 0.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 37
            .ParentPeripheralName = "QBG_IRQ"
            .No_Doc = False
            .Name = "INT_LATCHED_STS"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4E18, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 37
            .ParentPeripheralName = "QBG_IRQ"
            .No_Doc = False
            .Name = "INT_PENDING_STS"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4E19, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' INT_MID_SEL uses only bits 0 and 1, since mask &H3 = 1+2. Values 0 to 3 fit; 4 or more
        ' sets a bit outside the mask.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 37
            .ParentPeripheralName = "QBG_IRQ"
            .No_Doc = False
            .Name = "INT_MID_SEL"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H3, UInteger)
            .ReadMask = CType(&H3, UInteger)
            .WriteMask = CType(&H3, UInteger)
            .FullAddress = CType(&H4E1A, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' INT_PRIORITY uses a single bit (mask &H1), so only 0 and 1 fit within BitsUsedMask.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 37
            .ParentPeripheralName = "QBG_IRQ"
            .No_Doc = False
            .Name = "INT_PRIORITY"
            ' The text "SR=0 A=1" is kept as one string and is not split here. The QBG_MAIN
            ' INT_PRIORITY entry carries the identical string.
            .Attributes = "SR=0 A=1"
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1, UInteger)
            .ReadMask = CType(&H1, UInteger)
            .WriteMask = CType(&H1, UInteger)
            .FullAddress = CType(&H4E1B, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' SPARE_CTL jumps to offset &HE2, far past the interrupt group. It is the only QBG_IRQ
        ' entry with No_Doc True and the only one with RegisterType 5.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 37
            .ParentPeripheralName = "QBG_IRQ"
            .No_Doc = True
            .Name = "SPARE_CTL"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            ' &H80 is bit 7 alone, so 128 is the only non-zero value that fits this mask.
            .BitsUsedMask = CType(&H80, UInteger)
            .ReadMask = CType(&H80, UInteger)
            .WriteMask = CType(&H80, UInteger)
            .FullAddress = CType(&H4EE2, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H5, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' Start of QBG_MAIN, with IPCAT_Id 38 and base &H4F00. Its entries at offsets &H00–&H05
        ' and &H10–&H1B use the same names and offsets as QBG_IRQ, so the two blocks can be
        ' compared offset by offset.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "REVISION1"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F00, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H0, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "REVISION2"
            .Attributes = "PMIC_CONSTANT"
            ' This REVISION2 defaults to 1, unlike the QBG_IRQ REVISION2, which defaults to 0.
            .DefaultValue = CType(&H1, UInteger)
            .DefaultValueIPCAT = CType(&H1, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F01, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H0, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "PERPH_TYPE"
            .Attributes = "PMIC_CONSTANT"
            .DefaultValue = CType(&HD, UInteger)
            .DefaultValueIPCAT = CType(&HD, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F04, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H0, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "PERPH_SUBTYPE"
            .Attributes = "PMIC_CONSTANT"
            ' Default &H5 is the one identification value that sets this block apart from QBG_IRQ,
            ' whose PERPH_SUBTYPE defaults to &H6.
            .DefaultValue = CType(&H5, UInteger)
            .DefaultValueIPCAT = CType(&H5, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F05, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H0, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' STATUS1 at offset &H08 reads only bit 7 (mask &H80) and has no writable bits. The status
        ' entries sit between the identification group and the interrupt group, unlike QBG_IRQ,
        ' which has nothing there.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "STATUS1"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H80, UInteger)
            .ReadMask = CType(&H80, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F08, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H0, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "STATUS2"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            ' Mask &H7 covers bits 0–2, which allows values 0 to 7.
            .BitsUsedMask = CType(&H7, UInteger)
            .ReadMask = CType(&H7, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F09, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H0, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' STATUS3 and STATUS_PEEK_MUX have No_Doc True. Their four-bit mask &HF covers bits 0–3,
        ' which allows values up to 15, and neither has writable bits.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "STATUS3"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HF, UInteger)
            .ReadMask = CType(&HF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            ' &H4F0A is followed by &H4F0D, so offsets &H0B and &H0C have no entry.
            .FullAddress = CType(&H4F0A, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H0, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "STATUS_PEEK_MUX"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HF, UInteger)
            .ReadMask = CType(&HF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F0D, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H0, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' QBG_PARAM's mask &HCF is 1100 1111 in binary: bits 0–3, 6 and 7 are used, and bits 4 and
        ' 5 are not. The default &HC1, 1100 0001, sets bits 0, 6 and 7, all inside the mask.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "QBG_PARAM"
            ' Other entries name fields of this register inside PMIC_SCOPE text, such as
            ' QBG_PARAM__HAS_BAT_2S_PS and QBG_PARAM__HAS_ICHG_PS. Those references are plain
            ' strings, so renaming QBG_PARAM here does not update them.
            .Attributes = ""
            .DefaultValue = CType(&HC1, UInteger)
            .DefaultValueIPCAT = CType(&HC1, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HCF, UInteger)
            .ReadMask = CType(&HCF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F0F, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H0, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' QBG_MAIN interrupt group at &H4F10–&H4F1B. Its names, masks, defaults, access values and
        ' attribute text match the QBG_IRQ group at &H4E10–&H4E1B entry for entry, so a change to
        ' one group leaves the two out of step unless both are edited.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "INT_RT_STS"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F10, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "INT_SET_TYPE"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            .WriteMask = CType(&H1F, UInteger)
            .FullAddress = CType(&H4F11, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "INT_POLARITY_HIGH"
            .Attributes = ""
            .DefaultValue = CType(&H1F, UInteger)
            .DefaultValueIPCAT = CType(&H1F, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            .WriteMask = CType(&H1F, UInteger)
            .FullAddress = CType(&H4F12, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "INT_POLARITY_LOW"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            .WriteMask = CType(&H1F, UInteger)
            .FullAddress = CType(&H4F13, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "INT_LATCHED_CLR"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            ' INT_LATCHED_CLR in this block repeats the QBG_IRQ shape: nothing readable, five
            ' writable bits, AccessType 2.
            .BitsUsedMask = CType(&H0, UInteger)
            .ReadMask = CType(&H0, UInteger)
            .WriteMask = CType(&H1F, UInteger)
            .FullAddress = CType(&H4F14, Int64)
            .ReadWriteAttribute = CType(&H2, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "INT_EN_SET"
            .Attributes = "PMIC_SET_MASK"
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            .WriteMask = CType(&H1F, UInteger)
            .FullAddress = CType(&H4F15, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            ' This is the same name-only link to INT_EN_SET as in QBG_IRQ. Only
            ' ParentPeripheralName shows that it refers to the QBG_MAIN entry and not the QBG_IRQ
            ' one.
            .Attributes = "PMIC_CLR_MASK=INT_EN_SET"
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            .WriteMask = CType(&H1F, UInteger)
            .FullAddress = CType(&H4F16, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "INT_LATCHED_STS"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F18, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "INT_PENDING_STS"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F19, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "INT_MID_SEL"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H3, UInteger)
            .ReadMask = CType(&H3, UInteger)
            .WriteMask = CType(&H3, UInteger)
            .FullAddress = CType(&H4F1A, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "INT_PRIORITY"
            ' Same "SR=0 A=1" string as the QBG_IRQ INT_PRIORITY entry, kept verbatim.
            .Attributes = "SR=0 A=1"
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1, UInteger)
            .ReadMask = CType(&H1, UInteger)
            .WriteMask = CType(&H1, UInteger)
            .FullAddress = CType(&H4F1B, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H1, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' QBG_MAIN jumps from &H4F1B to &H4F40. RegisterType becomes 3 for the &H40–&H47 range and
        ' stays 3 through QBG_MODE_CTL3.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "QBG_STATE_TRIG_CMD"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            ' Write-only by mask: BitsUsedMask and ReadMask are 0, and WriteMask &HF covers bits
            ' 0–3. Like INT_LATCHED_CLR, this entry carries AccessType 2.
            .BitsUsedMask = CType(&H0, UInteger)
            .ReadMask = CType(&H0, UInteger)
            .WriteMask = CType(&HF, UInteger)
            .FullAddress = CType(&H4F40, Int64)
            .ReadWriteAttribute = CType(&H2, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H3, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' QBG_STATE_FORCE_CMD, at the next address, uses the same four bits but can also read
        ' them, so it carries AccessType 1 rather than 2.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "QBG_STATE_FORCE_CMD"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HF, UInteger)
            .ReadMask = CType(&HF, UInteger)
            .WriteMask = CType(&HF, UInteger)
            .FullAddress = CType(&H4F41, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H3, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "QBG_DATA_CTL1"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            ' QBG_DATA_CTL1 uses bit 0 only, so 0 and 1 are its only in-mask values.
            .BitsUsedMask = CType(&H1, UInteger)
            .ReadMask = CType(&H1, UInteger)
            .WriteMask = CType(&H1, UInteger)
            .FullAddress = CType(&H4F42, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H3, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "QBG_MODE_CTL1"
            ' The attribute string holds three comma-separated items: a PMIC_LOCKEDBYBIT reference
            ' to LOCKBIT_D2 at &H4FD2, PMIC_ARRAY, and a PMIC_SCOPE condition on a QBG_PARAM field
            ' name. The method stores the text unparsed, so those names must be kept matching the
            ' other entries by hand.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D2, PMIC_ARRAY, PMIC_SCOPE=(QBG_PARAM__HAS_BAT_2S_PS==1)"
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            ' Mask &HC0 covers bits 6 and 7 (64 + 128), so the values that fit are 0, 64, 128 and
            ' 192.
            .BitsUsedMask = CType(&HC0, UInteger)
            .ReadMask = CType(&HC0, UInteger)
            .WriteMask = CType(&HC0, UInteger)
            .FullAddress = CType(&H4F43, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H3, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "QBG_MODE_CTL2"
            ' Carries the same PMIC_ARRAY marker but is scoped by a different QBG_PARAM field and
            ' has no lock reference. Its mask is bit 0 only.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(QBG_PARAM__HAS_ICHG_PS==1)"
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1, UInteger)
            .ReadMask = CType(&H1, UInteger)
            .WriteMask = CType(&H1, UInteger)
            .FullAddress = CType(&H4F44, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H3, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "QBG_VI_MODE_CTL"
            ' Names LOCKBIT_D1 at &H4FD1, while QBG_MODE_CTL1 names LOCKBIT_D2. Each lock entry
            ' appears once, near the end of this method.
            .Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
            ' One of the few writable control entries whose default is non-zero: 1, which is the
            ' only non-zero value its bit-0 mask allows.
            .DefaultValue = CType(&H1, UInteger)
            .DefaultValueIPCAT = CType(&H1, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1, UInteger)
            .ReadMask = CType(&H1, UInteger)
            .WriteMask = CType(&H1, UInteger)
            .FullAddress = CType(&H4F45, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H3, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' EN_CTL uses only bit 7 (&H80). STATUS1 at &H08 uses the same bit, but here the bit is
        ' writable as well as readable.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "EN_CTL"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H80, UInteger)
            .ReadMask = CType(&H80, UInteger)
            .WriteMask = CType(&H80, UInteger)
            .FullAddress = CType(&H4F46, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H3, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' QBG_MODE_CTL3 has four bits (&HF). Its default 2, binary 0010, sets bit 1 only.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "QBG_MODE_CTL3"
            .Attributes = ""
            .DefaultValue = CType(&H2, UInteger)
            .DefaultValueIPCAT = CType(&H2, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HF, UInteger)
            .ReadMask = CType(&HF, UInteger)
            .WriteMask = CType(&HF, UInteger)
            .FullAddress = CType(&H4F47, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H3, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' Start of the &H50 range, where RegisterType is 4. That value runs through
        ' PERPH_RESET_CTL4 at &H4FDB.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "MPM_TO_LPM_IBAT_THRESHOLD"
            .Attributes = ""
            ' The four IBAT threshold defaults are 8, 20 (&H14), 41 (&H29) and 143 (&H8F). Each is
            ' a full writable byte with mask &HFF, so any value from 0 to 255 fits.
            .DefaultValue = CType(&H8, UInteger)
            .DefaultValueIPCAT = CType(&H8, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F50, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LPM_TO_MPM_IBAT_THRESHOLD"
            .Attributes = ""
            .DefaultValue = CType(&H14, UInteger)
            .DefaultValueIPCAT = CType(&H14, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F51, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)

        ' HPM_TO_MPM at &H52 and MPM_TO_HPM at &H53 complete the four consecutive threshold
        ' addresses &H50–&H53. MPM_TO_HPM's default, 143, is above HPM_TO_MPM's default, 41.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "HPM_TO_MPM_IBAT_THRESHOLD"
            .Attributes = ""
            .DefaultValue = CType(&H29, UInteger)
            .DefaultValueIPCAT = CType(&H29, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F52, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)

        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "MPM_TO_HPM_IBAT_THRESHOLD"
            .Attributes = ""
            .DefaultValue = CType(&H8F, UInteger)
            .DefaultValueIPCAT = CType(&H8F, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F53, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' IBAT_QUAL_LEN_CTL1 and CTL2 default to &H11 and &H77. Each default has the same value in
        ' both nibbles: 1 and 1 for CTL1, and 7 and 7 for CTL2.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "IBAT_QUAL_LEN_CTL1"
            .Attributes = ""
            .DefaultValue = CType(&H11, UInteger)
            .DefaultValueIPCAT = CType(&H11, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F54, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "IBAT_QUAL_LEN_CTL2"
            .Attributes = ""
            .DefaultValue = CType(&H77, UInteger)
            .DefaultValueIPCAT = CType(&H77, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F55, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "VBAT_EMPTY_THRESHOLD"
            .Attributes = ""
            ' &H38 is 56 decimal. The next entry, at &H58, leaves offset &H57 without an entry.
            .DefaultValue = CType(&H38, UInteger)
            .DefaultValueIPCAT = CType(&H38, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F56, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' PON_OCV_MEAS_CTL1's mask &H7F leaves bit 7 unused. Its default &H47, 0100 0111, sets
        ' bits 0, 1, 2 and 6, all inside the mask.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "PON_OCV_MEAS_CTL1"
            .Attributes = ""
            .DefaultValue = CType(&H47, UInteger)
            .DefaultValueIPCAT = CType(&H47, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H7F, UInteger)
            .ReadMask = CType(&H7F, UInteger)
            .WriteMask = CType(&H7F, UInteger)
            .FullAddress = CType(&H4F58, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' HPM, MPM and LPM each have a CTL1/CTL2/CTL3 triple, at offsets &H5C, &H60 and &H64. In
        ' each triple, CTL1 is No_Doc True with default &H30 and mask &HFF, CTL2 uses mask &HE7,
        ' and CTL3 uses mask &H7.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "HPM_MEAS_CTL1"
            .Attributes = ""
            .DefaultValue = CType(&H30, UInteger)
            .DefaultValueIPCAT = CType(&H30, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F5C, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "HPM_MEAS_CTL2"
            .Attributes = ""
            .DefaultValue = CType(&H43, UInteger)
            .DefaultValueIPCAT = CType(&H43, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            ' &HE7 is 1110 0111: bits 0–2 and 5–7 are used, and bits 3 and 4 are not. The default
            ' &H43, 0100 0011, sets bits 0, 1 and 6, all within the mask.
            .BitsUsedMask = CType(&HE7, UInteger)
            .ReadMask = CType(&HE7, UInteger)
            .WriteMask = CType(&HE7, UInteger)
            .FullAddress = CType(&H4F5D, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "HPM_MEAS_CTL3"
            .Attributes = ""
            .DefaultValue = CType(&H3, UInteger)
            .DefaultValueIPCAT = CType(&H3, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H7, UInteger)
            .ReadMask = CType(&H7, UInteger)
            .WriteMask = CType(&H7, UInteger)
            .FullAddress = CType(&H4F5E, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "MPM_MEAS_CTL1"
            .Attributes = ""
            .DefaultValue = CType(&H30, UInteger)
            .DefaultValueIPCAT = CType(&H30, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F60, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "MPM_MEAS_CTL2"
            .Attributes = ""
            ' Under the same &HE7 mask, &H85 is 1000 0101 and sets bits 0, 2 and 7.
            .DefaultValue = CType(&H85, UInteger)
            .DefaultValueIPCAT = CType(&H85, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HE7, UInteger)
            .ReadMask = CType(&HE7, UInteger)
            .WriteMask = CType(&HE7, UInteger)
            .FullAddress = CType(&H4F61, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "MPM_MEAS_CTL3"
            .Attributes = ""
            .DefaultValue = CType(&H3, UInteger)
            .DefaultValueIPCAT = CType(&H3, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H7, UInteger)
            .ReadMask = CType(&H7, UInteger)
            .WriteMask = CType(&H7, UInteger)
            .FullAddress = CType(&H4F62, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "LPM_MEAS_CTL1"
            .Attributes = ""
            .DefaultValue = CType(&H30, UInteger)
            .DefaultValueIPCAT = CType(&H30, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F64, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LPM_MEAS_CTL2"
            .Attributes = ""
            ' &H83 is 1000 0011: bits 0, 1 and 7, again inside mask &HE7.
            .DefaultValue = CType(&H83, UInteger)
            .DefaultValueIPCAT = CType(&H83, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HE7, UInteger)
            .ReadMask = CType(&HE7, UInteger)
            .WriteMask = CType(&HE7, UInteger)
            .FullAddress = CType(&H4F65, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LPM_MEAS_CTL3"
            .Attributes = ""
            ' LPM_MEAS_CTL3 defaults to 2, while the HPM and MPM CTL3 entries default to 3. All
            ' three use the three-bit mask &H7.
            .DefaultValue = CType(&H2, UInteger)
            .DefaultValueIPCAT = CType(&H2, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H7, UInteger)
            .ReadMask = CType(&H7, UInteger)
            .WriteMask = CType(&H7, UInteger)
            .FullAddress = CType(&H4F66, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' The FAST_CHAR triple at &H68 does not follow the layout of the three triples above. CTL1
        ' defaults to 0 rather than &H30, and CTL2 uses the three-bit mask &H7 rather than &HE7.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "FAST_CHAR_MEAS_CTL1"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F68, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "FAST_CHAR_MEAS_CTL2"
            .Attributes = ""
            ' Default 4 is binary 100, bit 2 only, which is the highest bit the &H7 mask allows.
            .DefaultValue = CType(&H4, UInteger)
            .DefaultValueIPCAT = CType(&H4, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H7, UInteger)
            .ReadMask = CType(&H7, UInteger)
            .WriteMask = CType(&H7, UInteger)
            .FullAddress = CType(&H4F69, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "FAST_CHAR_MEAS_CTL3"
            .Attributes = ""
            .DefaultValue = CType(&H3, UInteger)
            .DefaultValueIPCAT = CType(&H3, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H7, UInteger)
            .ReadMask = CType(&H7, UInteger)
            .WriteMask = CType(&H7, UInteger)
            .FullAddress = CType(&H4F6A, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' IBAT override group: a control entry using bit 7 only at &H6D, followed by two full-byte
        ' data entries at &H6E and &H6F. Offsets &H6B and &H6C have no entry.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "IBAT_OVERRIDE_CTL"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H80, UInteger)
            .ReadMask = CType(&H80, UInteger)
            .WriteMask = CType(&H80, UInteger)
            .FullAddress = CType(&H4F6D, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' DATA0 sits at the lower address and DATA1 at the next one. Both are writable full bytes
        ' that default to 0, unlike the read-only data pairs further down.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "IBAT_OVERRIDE_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F6E, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "IBAT_OVERRIDE_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F6F, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' The CMN_ADC entries come in groups at &H70–&H72, &H74–&H77 and &H7A–&H7D, each a
        ' writable full byte. Offsets &H73, &H78 and &H79 have no entry.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "CMN_ADC_VBAT_IBAT_CTL1"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F70, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "CMN_ADC_VBAT_IBAT_CTL2"
            .Attributes = ""
            .DefaultValue = CType(&H4A, UInteger)
            .DefaultValueIPCAT = CType(&H4A, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F71, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "CMN_ADC_VBAT_IBAT_CTL3"
            ' CMN_ADC_VBAT_IBAT_CTL3 is the only entry in its group with scope text, and it uses
            ' the same QBG_PARAM__HAS_BAT_2S_PS condition as QBG_MODE_CTL1. Its default &HFF sets
            ' all eight bits.
            .Attributes = "PMIC_ARRAY, PMIC_SCOPE=(QBG_PARAM__HAS_BAT_2S_PS==1)"
            .DefaultValue = CType(&HFF, UInteger)
            .DefaultValueIPCAT = CType(&HFF, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F72, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "CMN_ADC_GP_CH_CTL1"
            .Attributes = ""
            .DefaultValue = CType(&H4, UInteger)
            .DefaultValueIPCAT = CType(&H4, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F74, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "CMN_ADC_GP_CH_CTL2"
            .Attributes = ""
            ' GP_CH_CTL2 defaults to &HAA, and CTL3 and CTL4 both default to &HBA. In the TBAT
            ' group that follows, CTL3 and CTL4 likewise share one default, &HB8.
            .DefaultValue = CType(&HAA, UInteger)
            .DefaultValueIPCAT = CType(&HAA, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F75, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "CMN_ADC_GP_CH_CTL3"
            .Attributes = ""
            .DefaultValue = CType(&HBA, UInteger)
            .DefaultValueIPCAT = CType(&HBA, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F76, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "CMN_ADC_GP_CH_CTL4"
            .Attributes = ""
            .DefaultValue = CType(&HBA, UInteger)
            .DefaultValueIPCAT = CType(&HBA, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F77, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "CMN_ADC_TBAT_CTL1"
            .Attributes = ""
            .DefaultValue = CType(&H4, UInteger)
            .DefaultValueIPCAT = CType(&H4, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F7A, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "CMN_ADC_TBAT_CTL2"
            .Attributes = ""
            ' &HE6 is 230 decimal. CTL3 and CTL4 below both default to &HB8, which is 184.
            .DefaultValue = CType(&HE6, UInteger)
            .DefaultValueIPCAT = CType(&HE6, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F7B, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "CMN_ADC_TBAT_CTL3"
            .Attributes = ""
            .DefaultValue = CType(&HB8, UInteger)
            .DefaultValueIPCAT = CType(&HB8, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F7C, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "CMN_ADC_TBAT_CTL4"
            .Attributes = ""
            .DefaultValue = CType(&HB8, UInteger)
            .DefaultValueIPCAT = CType(&HB8, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&HFF, UInteger)
            .FullAddress = CType(&H4F7D, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' Start of the read-only data entries. From &H80 to &HC7 every entry has ReadMask &HFF,
        ' WriteMask 0 and AccessType 0. In the pairs at &H80–&H87, DATA0 defaults to 0 and DATA1
        ' defaults to &H80, which is bit 7 alone.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "PON_OCV_ACC0_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F80, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "PON_OCV_ACC0_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F81, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "PON_OCV_ACC1_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F82, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "PON_OCV_ACC1_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F83, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)

        ' The ACC2 pair continues the run at &H84 and &H85 with the same 0 and &H80 defaults. The
        ' ACC3 pair follows at &H86 and &H87.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "PON_OCV_ACC2_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F84, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "PON_OCV_ACC2_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F85, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "PON_OCV_ACC3_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F86, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "PON_OCV_ACC3_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F87, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)

        ' A second set of accumulator pairs at &H90–&H97, laid out like the set at &H80–&H87: same
        ' masks, and in each pair DATA0 defaults to 0 and DATA1 to &H80. Offsets &H88–&H8F have no
        ' entry.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "ACC0_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F90, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "ACC0_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F91, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "ACC1_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F92, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "ACC1_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F93, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "ACC2_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F94, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "ACC2_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F95, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "ACC3_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F96, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "ACC3_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4F97, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' Single pairs for TBAT, IBAT and GP_CH at &HA0–&HA5, each with a DATA1 default of &H80. A
        ' gap follows up to DATA_TAG at &HAE.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "TBAT_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FA0, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "TBAT_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FA1, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "IBAT_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FA2, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "IBAT_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FA3, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "GP_CH_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FA4, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "GP_CH_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FA5, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' DATA_TAG is a lone read-only full byte at &HAE with default 0. It sits between the data
        ' pairs and the LAST_ADC set, with offsets &HA6–&HAD and &HAF left without entries.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "DATA_TAG"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FAE, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' LAST_ADC and LAST_BURST_AVG each provide four DATA0/DATA1 pairs, at &HB0–&HB7 and
        ' &HC0–&HC7, in the same ACC0 to ACC3 order as the sets above.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LAST_ADC_ACC0_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FB0, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LAST_ADC_ACC0_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FB1, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LAST_ADC_ACC1_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FB2, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LAST_ADC_ACC1_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FB3, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LAST_ADC_ACC2_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FB4, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LAST_ADC_ACC2_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FB5, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LAST_ADC_ACC3_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FB6, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LAST_ADC_ACC3_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FB7, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' LAST_BURST_AVG set at &HC0–&HC7. It is the last group of read-only pairs before the lock
        ' entries at &HD1.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LAST_BURST_AVG_ACC0_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FC0, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LAST_BURST_AVG_ACC0_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FC1, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LAST_BURST_AVG_ACC1_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FC2, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)

        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LAST_BURST_AVG_ACC1_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FC3, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LAST_BURST_AVG_ACC2_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FC4, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)

        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LAST_BURST_AVG_ACC2_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FC5, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LAST_BURST_AVG_ACC3_DATA0"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FC6, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = False
            .Name = "LAST_BURST_AVG_ACC3_DATA1"
            .Attributes = ""
            .DefaultValue = CType(&H80, UInteger)
            .DefaultValueIPCAT = CType(&H80, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HFF, UInteger)
            .ReadMask = CType(&HFF, UInteger)
            .WriteMask = CType(&H0, UInteger)
            .FullAddress = CType(&H4FC7, Int64)
            .ReadWriteAttribute = CType(&H0, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' LOCKBIT_D1 and LOCKBIT_D2 are the targets named in the PMIC_LOCKEDBYBIT text of
        ' QBG_VI_MODE_CTL and QBG_MODE_CTL1. Their own attribute text carries PMIC_LOCKBIT and
        ' PMIC_WRITE_ONCE, and mask &H3 gives each of them two bits.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            ' Renaming this entry breaks the text link from QBG_VI_MODE_CTL, whose attributes name
            ' LOCKBIT_D1 exactly.
            .Name = "LOCKBIT_D1"
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H3, UInteger)
            .ReadMask = CType(&H3, UInteger)
            .WriteMask = CType(&H3, UInteger)
            .FullAddress = CType(&H4FD1, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            ' Renaming this entry breaks the text link from QBG_MODE_CTL1, whose attributes name
            ' LOCKBIT_D2 exactly.
            .Name = "LOCKBIT_D2"
            .Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H3, UInteger)
            .ReadMask = CType(&H3, UInteger)
            .WriteMask = CType(&H3, UInteger)
            .FullAddress = CType(&H4FD2, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' ILLEGAL_WRITE_STATUS at &HD4 carries PMIC_LOCKBIT_STATUS. It is readable and writable in
        ' bit 0 only, and offset &HD3 has no entry.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "ILLEGAL_WRITE_STATUS"
            .Attributes = "PMIC_LOCKBIT_STATUS"
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1, UInteger)
            .ReadMask = CType(&H1, UInteger)
            .WriteMask = CType(&H1, UInteger)
            .FullAddress = CType(&H4FD4, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' PERPH_RESET_CTL3's mask &H5 is 0000 0101, bits 0 and 2. The default &H5 sets both, so
        ' the default equals the mask. A value with bit 1 set, such as 7, would go beyond
        ' BitsUsedMask.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL3"
            .Attributes = ""
            .DefaultValue = CType(&H5, UInteger)
            .DefaultValueIPCAT = CType(&H5, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H5, UInteger)
            .ReadMask = CType(&H5, UInteger)
            .WriteMask = CType(&H5, UInteger)
            .FullAddress = CType(&H4FDA, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' PERPH_RESET_CTL4 uses bit 0 only. It is the last entry with RegisterType 4.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL4"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H1, UInteger)
            .ReadMask = CType(&H1, UInteger)
            .WriteMask = CType(&H1, UInteger)
            .FullAddress = CType(&H4FDB, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H4, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' The final range &HE0–&HE8 is all No_Doc True with RegisterType 5, the same type
        ' SPARE_CTL has in QBG_IRQ.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "INT_TEST1"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H80, UInteger)
            .ReadMask = CType(&H80, UInteger)
            .WriteMask = CType(&H80, UInteger)
            .FullAddress = CType(&H4FE0, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H5, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "INT_TEST_VAL"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            ' Mask &H1F, the same five bits used by the interrupt group at &H10–&H1B.
            .BitsUsedMask = CType(&H1F, UInteger)
            .ReadMask = CType(&H1F, UInteger)
            .WriteMask = CType(&H1F, UInteger)
            .FullAddress = CType(&H4FE1, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H5, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "PEEK_MUX_CTL1"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            ' &HEF is 1110 1111: every bit except bit 4 is used, readable and writable.
            .BitsUsedMask = CType(&HEF, UInteger)
            .ReadMask = CType(&HEF, UInteger)
            .WriteMask = CType(&HEF, UInteger)
            .FullAddress = CType(&H4FE2, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H5, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            ' PEEK_MUX_CTL2 through CTL5 share one shape: four bits (&HF), default 0, at
            ' consecutive addresses &HE3–&HE6.
            .Name = "PEEK_MUX_CTL2"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HF, UInteger)
            .ReadMask = CType(&HF, UInteger)
            .WriteMask = CType(&HF, UInteger)
            .FullAddress = CType(&H4FE3, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H5, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "PEEK_MUX_CTL3"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HF, UInteger)
            .ReadMask = CType(&HF, UInteger)
            .WriteMask = CType(&HF, UInteger)
            .FullAddress = CType(&H4FE4, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H5, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "PEEK_MUX_CTL4"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HF, UInteger)
            .ReadMask = CType(&HF, UInteger)
            .WriteMask = CType(&HF, UInteger)
            .FullAddress = CType(&H4FE5, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H5, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "PEEK_MUX_CTL5"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&HF, UInteger)
            .ReadMask = CType(&HF, UInteger)
            .WriteMask = CType(&HF, UInteger)
            .FullAddress = CType(&H4FE6, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H5, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)

        ' TEST_CTL1 has three bits, mask &H7, and its default 3 sets bits 0 and 1.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "TEST_CTL1"
            .Attributes = ""
            .DefaultValue = CType(&H3, UInteger)
            .DefaultValueIPCAT = CType(&H3, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H7, UInteger)
            .ReadMask = CType(&H7, UInteger)
            .WriteMask = CType(&H7, UInteger)
            .FullAddress = CType(&H4FE7, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H5, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)


        ' Last entry, at &H4FE8. A register beyond this address belongs after this block to keep
        ' the list in ascending address order.
        NewRegister = New BadgerRegister
        With NewRegister
            .IPCAT_Id = 38
            .ParentPeripheralName = "QBG_MAIN"
            .No_Doc = True
            .Name = "PBUS_WRITE_SYNC_CTL"
            .Attributes = ""
            .DefaultValue = CType(&H0, UInteger)
            .DefaultValueIPCAT = CType(&H0, UInteger)
            .RegisterValue = CType(&H0, UInteger)
            .BitsUsedMask = CType(&H7, UInteger)
            .ReadMask = CType(&H7, UInteger)
            .WriteMask = CType(&H7, UInteger)
            .FullAddress = CType(&H4FE8, Int64)
            .ReadWriteAttribute = CType(&H1, BadgerInterfaces.Interfaces.AccessType)
            .RegisterType = CType(&H5, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        End With
        lstRegisters.Add(NewRegister)

        ' Returns the newly built list. GetRegisters keeps no reference of its own, so the
        ' constructor's field is the only place in this class that holds it.
        Return lstRegisters

    End Function

#End Region

End Class
