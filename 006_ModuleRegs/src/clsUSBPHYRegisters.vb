' Holds a fixed catalogue of register descriptions for the peripheral named USB_PD_PHY and shares
' it through one lazily created instance. GetRegs creates that instance on first use. The private
' constructor fills its list by calling GetRegisters. GetRegisters builds 107 BadgerRegister
' objects from literal values, one block per register, and appends them in ascending FullAddress
' order from 11520 to 11763. Callers then read or replace the list through the USBPHYRegisters
' property, so every caller of GetRegs works on the same list object and sees any change another
' caller makes to it.
Imports BadgerInterfaces

''' <summary>
''' Code outside the class cannot construct it, because the constructor is private, so GetRegs is
''' the only way in. Registering another entry means adding one more block to GetRegisters that
''' follows the field conventions noted there.
''' </summary>
Public Class clsUSBPHYRegisters
	''' <summary>
	''' Stays Nothing until the first GetRegs call. After that it keeps the same instance, because
	''' nothing in this class sets it back to Nothing.
	''' </summary>
	Private Shared _USBPHYRegisters As clsUSBPHYRegisters
	''' <summary>
	''' Filled once in the constructor. Afterwards it changes only if a caller assigns
	''' USBPHYRegisters or edits the returned list in place.
	''' </summary>
	Private _lstUSBPHYRegisters As List(Of Interfaces.IBadgerRegister)

	''' <summary>
	''' The first call pays the cost of building all 107 register objects. Every later call returns
	''' that same instance, so the registers' fields behave as state shared across the whole
	''' program.
	''' </summary>
	Public Shared Function GetRegs() As clsUSBPHYRegisters
		' The Nothing test is what limits construction to one time. Without it, each call would
		' rebuild the list and drop any values callers had stored on the previous objects.
		If _USBPHYRegisters Is Nothing Then _USBPHYRegisters = New clsUSBPHYRegisters
		' Returns the cached object, not a copy, so field changes made by one caller are visible
		' to the next.
		Return _USBPHYRegisters
	End Function

	''' <summary>
	''' Private, so instances come only from GetRegs. The list is built eagerly here, so it is
	''' complete by the time GetRegs hands the instance out.
	''' </summary>
	Private Sub New()
		' GetRegisters returns a new list every time it runs, but this constructor is the only
		' caller, so the instance keeps exactly one list unless the property setter replaces it.
		_lstUSBPHYRegisters = GetRegisters()
	End Sub

    ''' <summary>
    ''' Exposes the list by reference, because List(Of T) is a class. Adding, removing or editing
    ''' entries through it changes what every other holder of the shared instance sees.
    ''' </summary>
    Public Property USBPHYRegisters As List(Of Interfaces.IBadgerRegister)
        Get
            ' Hands back the stored list itself. A caller that sorts or filters it in place
            ' reorders it for everyone else, including code that relies on the address order built
            ' in GetRegisters.
            Return _lstUSBPHYRegisters
        End Get
        Set(ByVal value As List(Of Interfaces.IBadgerRegister))
            ' Swaps in a whole new list for all users of the shared instance. Assigning Nothing
            ' leaves every later reader of the property with Nothing.
            _lstUSBPHYRegisters = value
        End Set
    End Property

    ''' <summary>
    ''' Builds the full description set from literals. Each block follows the same pattern: create a
    ''' new BadgerRegister, set every field inside a With block, then append it. The list comes out
    ''' in block order, which is also ascending FullAddress order, so code that walks the list sees
    ''' registers by address. Each call returns an independent list of fresh objects, so values
    ''' stored on an earlier list do not carry over.
    ''' </summary>
    Private Function GetRegisters() As List(Of BadgerInterfaces.Interfaces.IBadgerRegister)

        ' Local accumulator. It becomes the instance's list once the constructor stores the return
        ' value.
        Dim lstReturn As New List(Of Interfaces.IBadgerRegister)

        ' reg is declared once and reused, and each later block rebinds it with New before setting
        ' fields. That New matters: the list holds references, so adding one object repeatedly
        ' would leave every entry pointing at whatever values were set last.
        Dim reg As New BadgerRegister 'REVISION1
        With reg
            ' IPCAT_Id is 26 and ParentPeripheralName is USB_PD_PHY in every block of this list. A
            ' filter on either field therefore keeps all 107 entries or none of them.
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            ' No_Doc is False for every register from here through RX_BUFFER_29, and True for
            ' every register from LOCKBIT_D1 to the end. Any consumer that filters on it splits
            ' the list at that point: 90 entries on one side and 17 on the other.
            .No_Doc = False
            .Name = "REVISION1"
            .Attributes = ""
            ' In every block of this list, DefaultValue and DefaultValueIPCAT hold the same
            ' number, and the default fits inside BitsUsedMask. For example, TRIM_2 further down
            ' has default 7 inside mask 15. A new block whose two defaults differ would be the
            ' only one of its kind here.
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            ' RegisterValue starts at 0 for every entry, whatever its default. Until something
            ' writes to it, the stored value and the default differ wherever the default is
            ' nonzero, as here with 0 against 1.
            .RegisterValue = 0
            ' The masks treat the value as 8 bits, and 255 covers bits 0 through 7. No mask in
            ' this list goes above 255. In every block, BitsUsedMask equals ReadMask.
            .BitsUsedMask = 255
            .ReadMask = 255
            ' Across this list, WriteMask is either 0 or equal to ReadMask. The single exception
            ' is INT_LATCHED_CLR, which has ReadMask 0 and WriteMask 255.
            .WriteMask = 0
            ' Addresses rise by one through PERPH_SUBTYPE at 11525, but later blocks jump, for
            ' example to 11536 (11520 + 16) and 11584 (11520 + 64). The list is sorted but not
            ' contiguous. Index 6 holds INT_RT_STS at 11536, not a register at 11526, so lookups
            ' must match on FullAddress rather than compute a position from the address.
            .FullAddress = 11520
            ' ReadWriteAttribute is tied to the masks throughout the list. Every entry with 0 has
            ' WriteMask 0. Every entry with 1 has WriteMask equal to ReadMask. The only entry with
            ' 2, INT_LATCHED_CLR, has ReadMask 0 and WriteMask 255.
            .ReadWriteAttribute = 0
            ' RegisterType changes in runs that follow address order: 0 for the first six entries,
            ' 1 from 11536, 3 from 11584, 4 from 11600, 5 from 11744 and 6 from 11760.
            .RegisterType = 0
        End With
        ' Adding only after the With block means the list receives the object with every field
        ' already set. The order of the Add calls alone decides each register's position.
        lstReturn.Add(reg)

        ' From here on reg is rebound rather than redeclared. The previous object is already in
        ' the list and keeps its own values.
        reg = New BadgerRegister 'REVISION2
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "REVISION2"
            .Attributes = ""
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11521
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'REVISION3
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "REVISION3"
            .Attributes = ""
            ' REVISION3 is the only one of REVISION1 through REVISION4 whose default is 0. The
            ' other three carry 1, 2 and 3, at consecutive addresses 11520, 11521 and 11523.
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11522
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'REVISION4
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "REVISION4"
            .Attributes = ""
            .DefaultValue = 3
            .DefaultValueIPCAT = 3
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11523
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lstReturn.Add(reg)

        ' PERPH_TYPE and PERPH_SUBTYPE close the run of RegisterType 0 entries. Like the four
        ' revision entries before them, they have WriteMask 0 and attribute 0, and their defaults
        ' are 2 and 104.
        reg = New BadgerRegister 'PERPH_TYPE
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "PERPH_TYPE"
            .Attributes = ""
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11524
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'PERPH_SUBTYPE
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "PERPH_SUBTYPE"
            .Attributes = ""
            ' 104 fits within the full-byte mask 255, so the default sets bits 3, 5 and 6 (8 + 32
            ' + 64).
            .DefaultValue = 104
            .DefaultValueIPCAT = 104
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11525
            .ReadWriteAttribute = 0
            .RegisterType = 0
        End With
        lstReturn.Add(reg)

        ' INT_RT_STS comes after a gap: no entry in this list has an address from 11526 to 11535,
        ' so a search for any of those addresses finds nothing. This is also where the
        ' RegisterType 1 run begins.
        reg = New BadgerRegister 'INT_RT_STS
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "INT_RT_STS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            ' This entry has WriteMask 0 and attribute 0, even though most of the RegisterType 1
            ' entries that follow have full-byte write masks.
            .FullAddress = 11536
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        lstReturn.Add(reg)

        ' INT_SET_TYPE, INT_POLARITY_HIGH, INT_POLARITY_LOW, INT_EN_SET and INT_EN_CLR share the
        ' same settings: full-byte read and write masks, default 0 and attribute 1. Only their
        ' names and addresses differ, from 11537 to 11542 with INT_LATCHED_CLR at 11540 between
        ' them.
        reg = New BadgerRegister 'INT_SET_TYPE
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "INT_SET_TYPE"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11537
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'INT_POLARITY_HIGH
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "INT_POLARITY_HIGH"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11538
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'INT_POLARITY_LOW
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "INT_POLARITY_LOW"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11539
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lstReturn.Add(reg)

        ' INT_LATCHED_CLR is the only entry whose BitsUsedMask and ReadMask are 0 while WriteMask
        ' is 255, and the only one with ReadWriteAttribute 2. Code that skips entries because
        ' BitsUsedMask is 0 would pass over this register even though its WriteMask covers all
        ' eight bits.
        reg = New BadgerRegister 'INT_LATCHED_CLR
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "INT_LATCHED_CLR"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            ' Both masks are 0 here while the WriteMask below is 255. That breaks the pattern of
            ' every other block, where WriteMask is either 0 or equal to the read mask.
            .BitsUsedMask = 0
            .ReadMask = 0
            .WriteMask = 255
            .FullAddress = 11540
            .ReadWriteAttribute = 2
            .RegisterType = 1
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'INT_EN_SET
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "INT_EN_SET"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11541
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lstReturn.Add(reg)

        ' INT_EN_CLR ends a run of consecutive addresses at 11542. The next entry,
        ' INT_LATCHED_STS, is at 11544, so 11543 has no entry in the list.
        reg = New BadgerRegister 'INT_EN_CLR
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "INT_EN_CLR"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11542
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lstReturn.Add(reg)

        ' INT_LATCHED_STS and INT_PENDING_STS, at 11544 and 11545, have full-byte read masks but
        ' WriteMask 0 and attribute 0.
        reg = New BadgerRegister 'INT_LATCHED_STS
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "INT_LATCHED_STS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11544
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'INT_PENDING_STS
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "INT_PENDING_STS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11545
            .ReadWriteAttribute = 0
            .RegisterType = 1
        End With
        lstReturn.Add(reg)

        ' INT_MID_SEL and INT_PRIORITY narrow the masks. 3 covers bits 0 and 1, and 1 covers bit 0
        ' alone. Applied as a bitwise And, mask 3 turns 6 (binary 110) into 2 (binary 10), and
        ' mask 1 turns 6 into 0.
        reg = New BadgerRegister 'INT_MID_SEL
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "INT_MID_SEL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 11546
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lstReturn.Add(reg)

        ' INT_PRIORITY at 11547 is the last RegisterType 1 entry. No entry uses an address from
        ' 11548 to 11583.
        reg = New BadgerRegister 'INT_PRIORITY
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "INT_PRIORITY"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            .FullAddress = 11547
            .ReadWriteAttribute = 1
            .RegisterType = 1
        End With
        lstReturn.Add(reg)

        ' MSG_CONFIG starts the RegisterType 3 run at 11584. Its mask 15 covers bits 0 to 3, and
        ' its default 1 sets only bit 0, inside that mask.
        reg = New BadgerRegister 'MSG_CONFIG
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "MSG_CONFIG"
            .Attributes = ""
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            ' In this run most addresses step by two (11584, 11586, 11588, 11590, 11592, 11594),
            ' then RX_ACKNOWLEDGE takes 11595 and FRAME_FILTER and BIST_MODE take 11596 and 11598.
            ' Every odd address from 11585 to 11599 except 11595 has no entry.
            .FullAddress = 11584
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lstReturn.Add(reg)

        ' TX_SIZE and RX_SIZE both use mask 31, which covers bits 0 to 4 and allows values 0 to
        ' 31. Only TX_SIZE has a nonzero WriteMask and attribute 1.
        reg = New BadgerRegister 'TX_SIZE
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_SIZE"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            .FullAddress = 11586
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lstReturn.Add(reg)

        ' TX_CONTROL uses mask 127, bits 0 to 6, so bit 7 (value 128) lies outside all three of
        ' its masks. FRAME_FILTER further down uses the same 127.
        reg = New BadgerRegister 'TX_CONTROL
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_CONTROL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 127
            .FullAddress = 11588
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lstReturn.Add(reg)

        ' EN_CONTROL is a single-bit entry: mask 1, default 0, writable through WriteMask 1.
        reg = New BadgerRegister 'EN_CONTROL
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "EN_CONTROL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            .FullAddress = 11590
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lstReturn.Add(reg)

        ' RX_SIZE has the same width as TX_SIZE but WriteMask 0 and attribute 0, so only reading
        ' is covered by its masks.
        reg = New BadgerRegister 'RX_SIZE
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_SIZE"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 0
            .FullAddress = 11592
            .ReadWriteAttribute = 0
            .RegisterType = 3
        End With
        lstReturn.Add(reg)

        ' RX_STATUS is the only entry in this list whose mask has a hole in the middle. 247 is 255
        ' minus 8, so bits 0 to 2 and 4 to 7 are set and bit 3 is clear. Applied as a bitwise And
        ' to 255, it gives 247.
        reg = New BadgerRegister 'RX_STATUS
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_STATUS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 247
            .ReadMask = 247
            .WriteMask = 0
            .FullAddress = 11594
            .ReadWriteAttribute = 0
            .RegisterType = 3
        End With
        lstReturn.Add(reg)

        ' RX_ACKNOWLEDGE takes the odd address 11595 right after RX_STATUS. Unlike its neighbours
        ' RX_SIZE and RX_STATUS, it has a nonzero WriteMask, covering bit 0.
        reg = New BadgerRegister 'RX_ACKNOWLEDGE
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_ACKNOWLEDGE"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            .FullAddress = 11595
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lstReturn.Add(reg)

        ' FRAME_FILTER has the same 7-bit masks as TX_CONTROL: 127, covering bits 0 to 6.
        reg = New BadgerRegister 'FRAME_FILTER
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "FRAME_FILTER"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 127
            .ReadMask = 127
            .WriteMask = 127
            .FullAddress = 11596
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lstReturn.Add(reg)

        ' BIST_MODE mask 143 is 128 + 15, which covers bits 0 to 3 plus bit 7 and leaves bits 4 to
        ' 6 clear. It is the last RegisterType 3 entry, at 11598.
        reg = New BadgerRegister 'BIST_MODE
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "BIST_MODE"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 143
            .ReadMask = 143
            .WriteMask = 143
            .FullAddress = 11598
            .ReadWriteAttribute = 1
            .RegisterType = 3
        End With
        lstReturn.Add(reg)

        ' FR_SWAP_CTRL opens the RegisterType 4 run at 11600. That run continues through the timer
        ' entries, both buffer runs and the first No_Doc entries, up to PERPH_RESET_CTL4 at 11739.
        reg = New BadgerRegister 'FR_SWAP_CTRL
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "FR_SWAP_CTRL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            .FullAddress = 11600
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        ' TIMER_CTRL mask 147 is 128 + 16 + 2 + 1, covering bits 7, 4, 1 and 0. Its default 1 sets
        ' bit 0 only, which lies inside the mask. It sits at 11608, with 11601 to 11607 unused.
        reg = New BadgerRegister 'TIMER_CTRL
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TIMER_CTRL"
            .Attributes = ""
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 147
            .ReadMask = 147
            .WriteMask = 147
            .FullAddress = 11608
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        ' TIMER_DATA_HIGH and TIMER_DATA_LOW take the adjacent addresses 11610 and 11611. Both
        ' have full-byte read and write masks and default 0.
        reg = New BadgerRegister 'TIMER_DATA_HIGH
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TIMER_DATA_HIGH"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11610
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TIMER_DATA_LOW
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TIMER_DATA_LOW"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11611
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)


        ' TX_BUFFER_0 through TX_BUFFER_29 are thirty blocks that differ only in name and address.
        ' Suffix n sits at 11616 + n, so TX_BUFFER_29 is at 11645. Each has full-byte read and
        ' write masks and default 0. Changing the number of buffers means adding or removing
        ' blocks and keeping each name's suffix in step with its address.
        reg = New BadgerRegister 'TX_BUFFER_0
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_0"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            ' 11616 is 11520 + 96. Addresses 11612 to 11615 before it have no entry.
            .FullAddress = 11616
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_1
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11617
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_2
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_2"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11618
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_3
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_3"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11619
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_4
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_4"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11620
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_5
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_5"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11621
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_6
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_6"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11622
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_7
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_7"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11623
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_8
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_8"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11624
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_9
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_9"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11625
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_10
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_10"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11626
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_11
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_11"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11627
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_12
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_12"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11628
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_13
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_13"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11629
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_14
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_14"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11630
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_15
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_15"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11631
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_16
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_16"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11632
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_17
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_17"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11633
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_18
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_18"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11634
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_19
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_19"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11635
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_20
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_20"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11636
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_21
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_21"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11637
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_22
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_22"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11638
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_23
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_23"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11639
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_24
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_24"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11640
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_25
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_25"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11641
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_26
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_26"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11642
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_27
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_27"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11643
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_28
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_28"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11644
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TX_BUFFER_29
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "TX_BUFFER_29"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11645
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        ' RX_BUFFER_0 through RX_BUFFER_29 follow the same layout at 11648 + n, ending at 11677.
        ' Apart from name and address, they differ from the TX blocks only in WriteMask 0 and
        ' attribute 0. Addresses 11646 and 11647, between the two runs, have no entry.
        reg = New BadgerRegister 'RX_BUFFER_0
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_0"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            ' 11648 is 11520 + 128, and RX_BUFFER_n is 32 above TX_BUFFER_n. For example,
            ' RX_BUFFER_5 at 11653 pairs with TX_BUFFER_5 at 11621.
            .FullAddress = 11648
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_1
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11649
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_2
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_2"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11650
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_3
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_3"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11651
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_4
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_4"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11652
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_5
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_5"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11653
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_6
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_6"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11654
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_7
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_7"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11655
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_8
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_8"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11656
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_9
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_9"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11657
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_10
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_10"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11658
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_11
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_11"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11659
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_12
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_12"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11660
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_13
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_13"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11661
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_14
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_14"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11662
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_15
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_15"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11663
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_16
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_16"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11664
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_17
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_17"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11665
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_18
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_18"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11666
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_19
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_19"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11667
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_20
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_20"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11668
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_21
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_21"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11669
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_22
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_22"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11670
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_23
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_23"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11671
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_24
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_24"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11672
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_25
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_25"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11673
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_26
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_26"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11674
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_27
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_27"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11675
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_28
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_28"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11676
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'RX_BUFFER_29
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = False
            .Name = "RX_BUFFER_29"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11677
            .ReadWriteAttribute = 0
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        ' LOCKBIT_D1 is the first block with No_Doc set to True, and every block after it keeps
        ' True. It sits alone at 11729, after a gap from 11678 to 11728. Its mask 3 covers bits 0
        ' and 1.
        reg = New BadgerRegister 'LOCKBIT_D1
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "LOCKBIT_D1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 11729
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        ' PERPH_RESET_CTL1 to CTL4 fill 11736 to 11739 but have different widths and defaults:
        ' masks 1, 1, 15 and 1, and defaults 0, 1, 15 and 0. CTL3's default equals its mask, so
        ' every bit inside its mask defaults to 1.
        reg = New BadgerRegister 'PERPH_RESET_CTL1
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            .FullAddress = 11736
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'PERPH_RESET_CTL2
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL2"
            .Attributes = ""
            ' CTL2 is the only one of the four single-bit reset entries whose default is 1 rather
            ' than 0.
            .DefaultValue = 1
            .DefaultValueIPCAT = 1
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            .FullAddress = 11737
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'PERPH_RESET_CTL3
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL3"
            .Attributes = ""
            .DefaultValue = 15
            .DefaultValueIPCAT = 15
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 11738
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'PERPH_RESET_CTL4
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "PERPH_RESET_CTL4"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            .FullAddress = 11739
            .ReadWriteAttribute = 1
            .RegisterType = 4
        End With
        lstReturn.Add(reg)

        ' INT_TEST1 begins the RegisterType 5 run at 11744, after a gap from 11740 to 11743. Its
        ' masks are 128, bit 7 only. Applied as a bitwise And, 128 keeps only that bit, so 255
        ' becomes 128 and 127 becomes 0.
        reg = New BadgerRegister 'INT_TEST1
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "INT_TEST1"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 128
            .ReadMask = 128
            .WriteMask = 128
            .FullAddress = 11744
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lstReturn.Add(reg)

        ' INT_TEST_VAL and TEST_CTRL at 11745 and 11746 both have full-byte read and write masks,
        ' while TEST_CTRL2 at 11747 covers bit 0 only.
        reg = New BadgerRegister 'INT_TEST_VAL
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "INT_TEST_VAL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11745
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TEST_CTRL
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "TEST_CTRL"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 255
            .FullAddress = 11746
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'TEST_CTRL2
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "TEST_CTRL2"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 1
            .ReadMask = 1
            .WriteMask = 1
            .FullAddress = 11747
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lstReturn.Add(reg)

        ' FORCE_ON mask 63 covers bits 0 to 5. It sits at 11748, the last of the five consecutive
        ' addresses starting at 11744.
        reg = New BadgerRegister 'FORCE_ON
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "FORCE_ON"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 63
            .ReadMask = 63
            .WriteMask = 63
            .FullAddress = 11748
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lstReturn.Add(reg)

        ' DTEST_BUS at 11752 and STATUS_TEST_BUS at 11754 both use mask 15 with attribute 1.
        ' Addresses 11749 to 11751 and 11753 have no entry.
        reg = New BadgerRegister 'DTEST_BUS
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "DTEST_BUS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 11752
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lstReturn.Add(reg)

        reg = New BadgerRegister 'STATUS_TEST_BUS
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "STATUS_TEST_BUS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 11754
            .ReadWriteAttribute = 1
            .RegisterType = 5
        End With
        lstReturn.Add(reg)

        ' DEBUG_STATUS at 11755 is the only RegisterType 5 entry with WriteMask 0. The seven
        ' entries before it in that run all have writable bits.
        reg = New BadgerRegister 'DEBUG_STATUS
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "DEBUG_STATUS"
            .Attributes = ""
            .DefaultValue = 0
            .DefaultValueIPCAT = 0
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11755
            .ReadWriteAttribute = 0
            .RegisterType = 5
        End With
        lstReturn.Add(reg)

        ' TRIM_NUM starts the RegisterType 6 run at 11760, after a gap from 11756 to 11759. It is
        ' the only entry of that run with WriteMask 0, and its default is 3 within a full-byte
        ' mask.
        reg = New BadgerRegister 'TRIM_NUM
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "TRIM_NUM"
            .Attributes = ""
            .DefaultValue = 3
            .DefaultValueIPCAT = 3
            .RegisterValue = 0
            .BitsUsedMask = 255
            .ReadMask = 255
            .WriteMask = 0
            .FullAddress = 11760
            .ReadWriteAttribute = 0
            .RegisterType = 6
        End With
        lstReturn.Add(reg)

        ' TRIM_1 has default 15 inside mask 31. Bits 0 to 3 default to 1 and bit 4 (value 16)
        ' defaults to 0.
        reg = New BadgerRegister 'TRIM_1
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "TRIM_1"
            .Attributes = ""
            .DefaultValue = 15
            .DefaultValueIPCAT = 15
            .RegisterValue = 0
            .BitsUsedMask = 31
            .ReadMask = 31
            .WriteMask = 31
            .FullAddress = 11761
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lstReturn.Add(reg)

        ' TRIM_2 has default 7 inside mask 15. Bits 0 to 2 default to 1 and bit 3 defaults to 0.
        reg = New BadgerRegister 'TRIM_2
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "TRIM_2"
            .Attributes = ""
            .DefaultValue = 7
            .DefaultValueIPCAT = 7
            .RegisterValue = 0
            .BitsUsedMask = 15
            .ReadMask = 15
            .WriteMask = 15
            .FullAddress = 11762
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lstReturn.Add(reg)

        ' TRIM_3 has default 2 inside mask 3, so bit 1 defaults to 1 and bit 0 to 0. At 11763 it
        ' is the last block and the highest address in the list.
        reg = New BadgerRegister 'TRIM_3
        With reg
            .IPCAT_Id = 26
            .ParentPeripheralName = "USB_PD_PHY"
            .No_Doc = True
            .Name = "TRIM_3"
            .Attributes = ""
            .DefaultValue = 2
            .DefaultValueIPCAT = 2
            .RegisterValue = 0
            .BitsUsedMask = 3
            .ReadMask = 3
            .WriteMask = 3
            .FullAddress = 11763
            .ReadWriteAttribute = 1
            .RegisterType = 6
        End With
        lstReturn.Add(reg)

        ' The constructor stores this list, with its 107 entries in ascending address order from
        ' REVISION1 at 11520 to TRIM_3 at 11763, as the shared instance's list.
        Return lstReturn
    End Function


End Class
