Imports BadgerInterfaces.Interfaces

''' <summary>
''' Keeps no state. Its one member rebuilds the same fixed list each time, so two calls give equal
''' but separate lists.
''' </summary>
Public Class clsLDORegisters
	''' <summary>
	''' Builds the whole map on every call: 69 entries for each of LDO01, LDO02 and LDO03, 207 in
	''' all. Every entry is a new object, so a caller that changes a returned entry, such as its
	''' RegisterValue, does not change what a later call returns. There is no input and no failure
	''' path, and the list is never empty.
	''' </summary>
	Public Function GetLDORegisters() As List(Of IBadgerRegister)
		Dim lstLDORegisters As New List(Of IBadgerRegister)
		' One variable carries every entry. Each block below first points it at a new
		' BadgerRegister and only then fills it through With, so the list ends up holding 207
		' distinct objects. A block that lost its New line would overwrite the entry added just
		' before it, and Add would then put that one object into the list twice.
		Dim objBadgerRegister As New BadgerRegister

		' Each block repeats the same 69 names at the same offsets from its own base: LDO01 from
		' 49408 (0xC100), LDO02 from 49664 (0xC200) and LDO03 from 49920 (0xC300), 256 apart. An
		' entry added or changed here needs the same change in the other two blocks, with
		' FullAddress moved by 256 and by 512.
		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			' IPCAT_Id is 43 for every LDO01 entry, 44 for LDO02 and 45 for LDO03. Names repeat
			' across blocks, so Name together with ParentPeripheralName or IPCAT_Id identifies an
			' entry, and Name alone does not.
			.IPCAT_Id = 43
			' When an entry is copied from one block to another, this name, IPCAT_Id and
			' FullAddress are the three values that must change. Leaving one of them behind gives
			' an entry whose name points at one block while its id or address points at another.
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			' REVISION1 is offset 0 in each block, so its three copies sit exactly on the block
			' bases, 49408, 49664 and 49920.
			.Name = "REVISION1"
			.Attributes = "PMIC_CONSTANT"
			' DefaultValue and DefaultValueIPCAT hold the same number in every entry of the list.
			' A change to one should be made to the other.
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			' RegisterValue starts at 0 in every entry, even where the reset value is not 0
			' (PERPH_SUBTYPE resets to 173). It does not hold the reset value when the list is
			' built.
			.RegisterValue = 0
			' BitsUsedMask equals ReadMask in every entry of this list, including the write-only
			' ones where both are 0. It therefore describes the readable bits, not the writable
			' ones.
			.BitsUsedMask = 7
			.ReadMask = 7
			.WriteMask = 0
			' FullAddress is block base plus offset, here 49408 + 0. Later entries in this block
			' are read against the same base; STATUS1 at 49416, for example, is offset 8.
			.FullAddress = 49408
			' ReadWriteAttribute follows the masks in every entry. It is 0 where WriteMask is 0, 1
			' where ReadMask and WriteMask are both non-zero, and 2 where only WriteMask is
			' non-zero (INT_LATCHED_CLR and TRIM_CAL_CLR). Keep it consistent with the masks when
			' editing them.
			.ReadWriteAttribute = 0
			' RegisterType groups entries by offset range within a block. It is 0 for 0x00 to
			' 0x0F, 1 for 0x10 to 0x1F, 2 for 0x39 to 0x3B, 3 for 0x40 to 0x4C, 4 for 0x51 to
			' 0xDB, 5 for 0xE0 to 0xEF and 6 for 0xF0 to 0xF6. A new entry takes the group of the
			' range its address falls in.
			.RegisterType = 0
		End With
		' Entries are appended in ascending FullAddress order, and the blocks follow one another,
		' so the returned list is sorted by address. Insert a new entry at its address position to
		' keep that order.
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "REVISION2"
			.Attributes = "PMIC_CONSTANT"
			' REVISION2 resets to 4, bit 2 alone, inside mask 7. Across offsets 0 to 3 the four
			' REVISION defaults read 0, 4, 0 and 1, and each block repeats those four numbers.
			.DefaultValue = 4
			.DefaultValueIPCAT = 4
			.RegisterValue = 0
			.BitsUsedMask = 7
			.ReadMask = 7
			.WriteMask = 0
			' Offset 1. Offsets 0 through 5 are all filled, from REVISION1 at 49408 up to
			' PERPH_SUBTYPE at 49413, so the first address in this block with no entry is 49414.
			.FullAddress = 49409
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "REVISION3"
			' REVISION3 and REVISION4 carry PMIC_REALPIN, while REVISION1 and REVISION2 carry
			' PMIC_CONSTANT. All four are read-only with mask 7. Keep the split when copying these
			' entries.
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
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "REVISION4"
			.Attributes = "PMIC_REALPIN"
			.DefaultValue = 1
			.DefaultValueIPCAT = 1
			.RegisterValue = 0
			.BitsUsedMask = 7
			.ReadMask = 7
			.WriteMask = 0
			.FullAddress = 49411
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "PERPH_TYPE"
			.Attributes = ""
			' PERPH_TYPE and PERPH_SUBTYPE use the whole byte (mask 255) and are read-only. Their
			' defaults, 4 and 173, are the same in all three blocks.
			.DefaultValue = 4
			.DefaultValueIPCAT = 4
			.RegisterValue = 0
			.BitsUsedMask = 255
			.ReadMask = 255
			.WriteMask = 0
			' PERPH_TYPE is offset 4 (49408 + 4). It and PERPH_SUBTYPE have empty Attributes,
			' while each of the four REVISION entries before them carries one item.
			.FullAddress = 49412
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "PERPH_SUBTYPE"
			.Attributes = ""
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
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "STATUS1"
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 231
			' STATUS1 mask 231 = 0xE7 covers bits 7, 6, 5, 2, 1 and 0. Bits 4 and 3 fall outside
			' BitsUsedMask.
			.ReadMask = 231
			.WriteMask = 0
			' Offsets 6 and 7 (49414 and 49415) have no entry, so STATUS1 follows PERPH_SUBTYPE at
			' offset 8.
			.FullAddress = 49416
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "STATUS2"
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			' STATUS2 mask 63 = 0x3F uses bits 5 to 0.
			.BitsUsedMask = 63
			.ReadMask = 63
			.WriteMask = 0
			' STATUS1 to STATUS4 fill offsets 8 to 11 (49416 to 49419). All four are read-only,
			' and each resets to 0 except STATUS3, which resets to 7.
			.FullAddress = 49417
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "STATUS3"
			.Attributes = ""
			' STATUS3 is named, as STATUS3__ followed by a field, in the PMIC_SCOPE item of
			' RETENTION_CTL1, RETENTION_CTL2, AHC_CTL1, LLC_CTL1 and TRIM_CTRL4 to TRIM_CTRL6.
			' Renaming or removing this entry leaves those scope strings naming a register the
			' block no longer has.
			.DefaultValue = 7
			.DefaultValueIPCAT = 7
			.RegisterValue = 0
			' STATUS3 uses the low four bits (mask 15) and resets to 7, which sets bits 2, 1 and
			' 0.
			.BitsUsedMask = 15
			.ReadMask = 15
			.WriteMask = 0
			.FullAddress = 49418
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "STATUS4"
			' STATUS4 is the only STATUS entry with PMIC_REALPIN. Per block that item appears on
			' four entries: REVISION3, REVISION4, STATUS4 and EN_CTL, the last one combined with
			' PMIC_GANGED.
			.Attributes = "PMIC_REALPIN"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			' STATUS4 mask 154 = 0x9A covers bits 7, 4, 3 and 1.
			.BitsUsedMask = 154
			.ReadMask = 154
			.WriteMask = 0
			.FullAddress = 49419
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			' No_Doc is True for TRIM_CAL_STATUS, RETENTION_CTL1 and RETENTION_CTL2, and for every
			' entry from BYPASS_CTL1 onward except OCP_CTL1 and PD_CTL. The pattern is the same in
			' all three blocks.
			.No_Doc = True
			.Name = "TRIM_CAL_STATUS"
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			' Bit 7 only (128). TRIM_CAL_CLR at offset 239 writes the same bit position.
			.BitsUsedMask = 128
			.ReadMask = 128
			.WriteMask = 0
			' Offset 12 (0x0C). Offsets 13 to 15 have no entry, so the interrupt group begins at
			' 0x10.
			.FullAddress = 49420
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			' INT_RT_STS resets to 0 and is read-only. Of the ten interrupt entries at offsets
			' 0x10 to 0x1D, four have WriteMask 0: this one, INT_SET_TYPE, INT_POLARITY_HIGH and
			' INT_SELF_CLEARING.
			.Name = "INT_RT_STS"
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			' From here through INT_EN_CLR the interrupt entries use bit 1 only (mask 2).
			' INT_MID_SEL uses two bits (mask 3), and INT_PRIORITY and INT_SELF_CLEARING use bit 0
			' (mask 1).
			.BitsUsedMask = 2
			.ReadMask = 2
			.WriteMask = 0
			' Offset 0x10 (49424), the first entry of RegisterType 1.
			.FullAddress = 49424
			.ReadWriteAttribute = 0
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "INT_SET_TYPE"
			.Attributes = ""
			' INT_SET_TYPE and INT_POLARITY_HIGH reset with bit 1 set (2) but have WriteMask 0, so
			' both are read-only in this map. INT_POLARITY_LOW, two addresses on, is the writable
			' one.
			.DefaultValue = 2
			.DefaultValueIPCAT = 2
			.RegisterValue = 0
			.BitsUsedMask = 2
			.ReadMask = 2
			.WriteMask = 0
			.FullAddress = 49425
			.ReadWriteAttribute = 0
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "INT_POLARITY_HIGH"
			.Attributes = ""
			.DefaultValue = 2
			.DefaultValueIPCAT = 2
			.RegisterValue = 0
			.BitsUsedMask = 2
			.ReadMask = 2
			.WriteMask = 0
			' 49426 = 49408 + 18 (0x12). Offsets 0x10 to 0x16 are seven consecutive addresses,
			' 49424 to 49430, each holding an entry; the first offset in the interrupt range with
			' none is 0x17.
			.FullAddress = 49426
			.ReadWriteAttribute = 0
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "INT_POLARITY_LOW"
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 2
			.ReadMask = 2
			' Writable on bit 1 only, with reset value 0 and ReadWriteAttribute 1.
			.WriteMask = 2
			.FullAddress = 49427
			.ReadWriteAttribute = 1
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "INT_LATCHED_CLR"
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			' Write-only entry: ReadMask and BitsUsedMask are 0 while WriteMask is 2, so only bit
			' 1 can be written. DefaultValue stays 0 and ReadWriteAttribute is 2 to match.
			.BitsUsedMask = 0
			.ReadMask = 0
			.WriteMask = 2
			' Offset 0x14 (20). Per block only two entries have ReadMask 0: this one and
			' TRIM_CAL_CLR at offset 239. Both carry ReadWriteAttribute 2 and BitsUsedMask 0, so
			' BitsUsedMask alone reports no bits for them although each has a writable bit.
			.FullAddress = 49428
			.ReadWriteAttribute = 2
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "INT_EN_SET"
			' Marked PMIC_SET_MASK. INT_EN_CLR at the next address names this entry in its
			' PMIC_CLR_MASK item. Both use mask 2, so a mask change here belongs on that entry
			' too.
			.Attributes = "PMIC_SET_MASK"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 2
			.ReadMask = 2
			.WriteMask = 2
			' Offset 21 (0x15). INT_EN_SET and INT_EN_CLR at offset 22 are neighbours with
			' identical masks, 2 for read, write and bits used, and both reset to 0. Only Name and
			' Attributes differ, and it is INT_EN_CLR whose Attributes point back at this entry.
			.FullAddress = 49429
			.ReadWriteAttribute = 1
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "INT_EN_CLR"
			' The text after the equals sign must match the Name of INT_EN_SET in this block
			' exactly. Renaming either entry means editing this string as well, in all three
			' blocks, because the map links the two registers only by that text.
			.Attributes = "PMIC_CLR_MASK=INT_EN_SET"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 2
			.ReadMask = 2
			.WriteMask = 2
			.FullAddress = 49430
			.ReadWriteAttribute = 1
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "INT_MID_SEL"
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 3
			.ReadMask = 3
			.WriteMask = 3
			' Offsets 23 to 25 have no entry. INT_MID_SEL sits at offset 26 (0x1A) and is the only
			' two-bit interrupt entry (mask 3).
			.FullAddress = 49434
			.ReadWriteAttribute = 1
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "INT_PRIORITY"
			' Unlike the other Attributes strings, this one separates its two items with a space
			' rather than a comma. It is the same text in all three blocks and should stay so.
			.Attributes = "SR=0 A=1"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 1
			.ReadMask = 1
			.WriteMask = 1
			' Offset 27 (0x1B), directly after INT_MID_SEL. INT_PRIORITY is one bit, bit 0,
			' readable and writable, resetting to 0.
			.FullAddress = 49435
			.ReadWriteAttribute = 1
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "INT_SELF_CLEARING"
			.Attributes = ""
			' Only three interrupt entries reset to a non-zero value: INT_SET_TYPE and
			' INT_POLARITY_HIGH to 2, and this one to 1, which sets its single used bit.
			.DefaultValue = 1
			.DefaultValueIPCAT = 1
			.RegisterValue = 0
			.BitsUsedMask = 1
			.ReadMask = 1
			.WriteMask = 0
			' Offset 28 has no entry. INT_SELF_CLEARING resets to 1 but has WriteMask 0, so it is
			' read-only.
			.FullAddress = 49437
			.ReadWriteAttribute = 0
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "ULS_VSET_LB"
			' Names ULS_VSET_UB, at the next address, as its partner. The low byte uses mask 248 =
			' 0xF8 (bits 7 to 3) and the partner uses mask 15 (bits 3 to 0). Read as high byte
			' times 256 plus low byte, the defaults give 7 times 256 plus 208 = 2000.
			.Attributes = "PMIC_LATCHED_WRITE=ULS_VSET_UB, PMIC_GANGED"
			.DefaultValue = 208
			.DefaultValueIPCAT = 208
			.RegisterValue = 0
			.BitsUsedMask = 248
			.ReadMask = 248
			.WriteMask = 248
			' Offsets 30 to 56 have no entry. ULS_VSET_LB at 0x39 (49465) opens RegisterType 2.
			.FullAddress = 49465
			.ReadWriteAttribute = 1
			.RegisterType = 2
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			' ULS_VSET_LB refers to this entry only by the text after PMIC_LATCHED_WRITE=, so the
			' Name here and that string must change together, in all three blocks. Nothing else in
			' the list ties the two entries to each other.
			.Name = "ULS_VSET_UB"
			' Upper half of the ULS_VSET pair. It uses only bits 3 to 0 (mask 15) and resets to 7.
			.Attributes = "PMIC_GANGED"
			.DefaultValue = 7
			.DefaultValueIPCAT = 7
			.RegisterValue = 0
			.BitsUsedMask = 15
			.ReadMask = 15
			.WriteMask = 15
			' 49466 = 49408 + 58 (0x3A), directly after ULS_VSET_LB at 0x39.
			.FullAddress = 49466
			.ReadWriteAttribute = 1
			.RegisterType = 2
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "STEPPER_CTL"
			.Attributes = "PMIC_GANGED"
			' STEPPER_CTL mask 131 = 0x83 covers bits 7, 1 and 0. Default 129 = 0x81 sets bits 7
			' and 0.
			.DefaultValue = 129
			.DefaultValueIPCAT = 129
			.RegisterValue = 0
			.BitsUsedMask = 131
			.ReadMask = 131
			.WriteMask = 131
			' Offset 59 (0x3B), the last RegisterType 2 entry. That group holds only three entries
			' per block, ULS_VSET_LB, ULS_VSET_UB and STEPPER_CTL, at offsets 57 to 59.
			.FullAddress = 49467
			.ReadWriteAttribute = 1
			.RegisterType = 2
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "VSET_LB"
			' Same pairing as ULS_VSET_LB, with VSET_UB at the next address and masks 248 and 15.
			' Read as high byte times 256 plus low byte, the defaults give 2 times 256 plus 240 =
			' 752.
			.Attributes = "PMIC_LATCHED_WRITE=VSET_UB, PMIC_GANGED"
			.DefaultValue = 240
			.DefaultValueIPCAT = 240
			.RegisterValue = 0
			.BitsUsedMask = 248
			.ReadMask = 248
			.WriteMask = 248
			' Offset 0x40 (49472), the first entry of RegisterType 3. Offsets 0x3C to 0x3F have no
			' entry.
			.FullAddress = 49472
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			' VSET_LB names this entry in its PMIC_LATCHED_WRITE item, so this Name has to stay
			' VSET_UB unless that string is edited with it.
			.Name = "VSET_UB"
			' Upper half of the VSET pair, bits 3 to 0 (mask 15), reset 2.
			.Attributes = "PMIC_GANGED"
			.DefaultValue = 2
			.DefaultValueIPCAT = 2
			.RegisterValue = 0
			.BitsUsedMask = 15
			.ReadMask = 15
			.WriteMask = 15
			' 49473 = 49408 + 65 (0x41). The two VSET pairs sit 7 apart: ULS_VSET_LB and
			' ULS_VSET_UB at offsets 57 and 58, VSET_LB and VSET_UB at 64 and 65.
			.FullAddress = 49473
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "VSET_VALID_LB"
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			' VSET_VALID_LB and VSET_VALID_UB are read-only at offsets 66 and 67. The low one uses
			' the whole byte (255), while VSET_LB uses only 248, so masks should not be copied
			' from one pair to the other.
			.BitsUsedMask = 255
			.ReadMask = 255
			.WriteMask = 0
			.FullAddress = 49474
			.ReadWriteAttribute = 0
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "VSET_VALID_UB"
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 15
			.ReadMask = 15
			.WriteMask = 0
			' Offset 67 (0x43). VSET_VALID_UB has the same four-bit mask as VSET_UB two addresses
			' back, but WriteMask 0, and it resets to 0 where VSET_UB resets to 2.
			.FullAddress = 49475
			.ReadWriteAttribute = 0
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			' MODE_CTL2 comes before MODE_CTL1 because its address is lower (offset 68 against
			' 69). Entries follow address order, not name order.
			.Name = "MODE_CTL2"
			.Attributes = "PMIC_GANGED"
			' MODE_CTL2 and MODE_CTL1 differ only in Name and address. Both carry PMIC_GANGED, are
			' read/write on mask 7 and reset to 7, which sets all three of their used bits.
			.DefaultValue = 7
			.DefaultValueIPCAT = 7
			.RegisterValue = 0
			.BitsUsedMask = 7
			.ReadMask = 7
			.WriteMask = 7
			.FullAddress = 49476
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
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
			' 49477 = 49408 + 69 (0x45), one above MODE_CTL2.
			.FullAddress = 49477
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "EN_CTL"
			' EN_CTL uses bit 7 alone (128), carries both PMIC_REALPIN and PMIC_GANGED, and resets
			' to 0.
			.Attributes = "PMIC_REALPIN, PMIC_GANGED"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 128
			.ReadMask = 128
			.WriteMask = 128
			' Offset 70 (0x46). Its WriteMask, 128, covers bit 7 and nothing else, the same single
			' bit its ReadMask and BitsUsedMask cover.
			.FullAddress = 49478
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "FOLLOW_HWEN"
			.Attributes = "PMIC_GANGED"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			' FOLLOW_HWEN is readable and writable across the whole byte (255) and resets to 0.
			.BitsUsedMask = 255
			.ReadMask = 255
			.WriteMask = 255
			' Offset 71 (0x47). FOLLOW_HWEN and RETENTION_CTL1 are the two whole-byte read/write
			' entries in RegisterType 3; VSET_VALID_LB also uses the whole byte but is read-only.
			.FullAddress = 49479
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "PBS_VOTE_CTL"
			' PMIC_GANGED appears on 15 entries per block: ULS_VSET_LB, ULS_VSET_UB, STEPPER_CTL,
			' VSET_LB, VSET_UB, MODE_CTL2, MODE_CTL1, EN_CTL, FOLLOW_HWEN, PBS_VOTE_CTL,
			' RETENTION_CTL1, RETENTION_CTL2, AHC_CTL1, BROADCAST_CFG and PD_CTL.
			.Attributes = "PMIC_GANGED"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			' PBS_VOTE_CTL uses bits 7 and 6 (192). Offset 72 has no entry.
			.BitsUsedMask = 192
			.ReadMask = 192
			.WriteMask = 192
			.FullAddress = 49481
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "RETENTION_CTL1"
			' RETENTION_CTL1 and RETENTION_CTL2 are scoped on STATUS3's RETENTION_PRESENT_PS
			' field, as is TRIM_CTRL4. The default 144 = 0x90 sets bits 7 and 4. Offset 74 has no
			' entry.
			.Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
			.DefaultValue = 144
			.DefaultValueIPCAT = 144
			.RegisterValue = 0
			.BitsUsedMask = 255
			.ReadMask = 255
			.WriteMask = 255
			' 49483 = 49408 + 75 (0x4B).
			.FullAddress = 49483
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "RETENTION_CTL2"
			.Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
			.DefaultValue = 1
			.DefaultValueIPCAT = 1
			.RegisterValue = 0
			' Two-bit register (mask 3) resetting to 1, with the same scope text as
			' RETENTION_CTL1.
			.BitsUsedMask = 3
			.ReadMask = 3
			.WriteMask = 3
			' Offset 76 (0x4C), the last RegisterType 3 entry. That group holds 11 entries per
			' block, from VSET_LB at 0x40 up to here.
			.FullAddress = 49484
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			' ESL_CTL is two bits (mask 3), read/write, resets to 0 and carries no Attributes
			' items.
			.Name = "ESL_CTL"
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 3
			.ReadMask = 3
			.WriteMask = 3
			' Offset 0x51 (49489) opens RegisterType 4, which runs to 0xDB. Offsets 77 to 80 have
			' no entry.
			.FullAddress = 49489
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "BYPASS_CTL1"
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			' BYPASS_CTL1 is one bit, bit 0. Offset 82 has no entry.
			.BitsUsedMask = 1
			.ReadMask = 1
			.WriteMask = 1
			' 49491 = 49408 + 83 (0x53).
			.FullAddress = 49491
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "AHC_CTL1"
			' AHC_CTL1 lists PMIC_GANGED last, while RETENTION_CTL1 lists it first, so item order
			' in Attributes varies between entries. Its scope on AHC_PRESENT_PS is shared with
			' TRIM_CTRL5. Offsets 84 to 95 have no entry.
			.Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_GANGED"
			.DefaultValue = 5
			.DefaultValueIPCAT = 5
			.RegisterValue = 0
			.BitsUsedMask = 255
			.ReadMask = 255
			.WriteMask = 255
			' Offset 96 (0x60). AHC_CTL1 is read/write on the whole byte and resets to 5 = 0x05,
			' which sets bits 2 and 0.
			.FullAddress = 49504
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "LLC_CTL1"
			' LLC_CTL1 is at 0x62 (offset 98); 0x61 has no entry. Its scope on LLC_PRESENT_PS is
			' shared with TRIM_CTRL6.
			.Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1)"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 255
			.ReadMask = 255
			.WriteMask = 255
			.FullAddress = 49506
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "LLC_CTL2"
			' LLC_CTL2 has empty Attributes. PMIC_ARRAY appears on seven entries per block,
			' RETENTION_CTL1, RETENTION_CTL2, AHC_CTL1, LLC_CTL1 and TRIM_CTRL4 to TRIM_CTRL6, and
			' each of those seven also carries a PMIC_SCOPE item on STATUS3.
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			' LLC_CTL2 mask 143 = 0x8F covers bit 7 and bits 3 to 0.
			.BitsUsedMask = 143
			.ReadMask = 143
			.WriteMask = 143
			' 49507 = 49408 + 99 (0x63), directly after LLC_CTL1.
			.FullAddress = 49507
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "FT_CTL1"
			.Attributes = ""
			' FT_CTL1 uses the whole byte and resets to 29 = 0x1D, which sets bits 4, 3, 2 and 0.
			.DefaultValue = 29
			.DefaultValueIPCAT = 29
			.RegisterValue = 0
			.BitsUsedMask = 255
			.ReadMask = 255
			.WriteMask = 255
			' Offset 100 (0x64). The next entry, MISC1, is 34 addresses further on.
			.FullAddress = 49508
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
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
			' MISC1 is at offset 0x86 (134). Offsets 101 to 133 have no entry.
			.FullAddress = 49542
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "OCP_CTL1"
			.Attributes = ""
			' Default 210 = 0xD2 lies inside mask 251 = 0xFB, which covers every bit except bit 2.
			' Every DefaultValue in this list lies inside its BitsUsedMask in the same way, so a
			' new default must clear any bit the mask leaves out.
			.DefaultValue = 210
			.DefaultValueIPCAT = 210
			.RegisterValue = 0
			.BitsUsedMask = 251
			.ReadMask = 251
			.WriteMask = 251
			' 49544 = 49408 + 136 (0x88). Offset 135 has no entry, so OCP_CTL1 sits two addresses
			' after MISC1.
			.FullAddress = 49544
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "OCP_CTL2"
			.Attributes = ""
			.DefaultValue = 196
			.DefaultValueIPCAT = 196
			.RegisterValue = 0
			' OCP_CTL2 mask 204 = 0xCC covers bits 7, 6, 3 and 2. Default 196 = 0xC4 sets bits 7,
			' 6 and 2.
			.BitsUsedMask = 204
			.ReadMask = 204
			.WriteMask = 204
			' Offset 137 (0x89). Both OCP entries are read/write; OCP_CTL1 uses seven bits (mask
			' 251) and OCP_CTL2 four (mask 204).
			.FullAddress = 49545
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "BROADCAST_CFG"
			.Attributes = "PMIC_GANGED"
			.DefaultValue = 1
			.DefaultValueIPCAT = 1
			.RegisterValue = 0
			' BROADCAST_CFG mask 217 = 0xD9 covers bits 7, 6, 4, 3 and 0. Default 1 sets only bit
			' 0.
			.BitsUsedMask = 217
			.ReadMask = 217
			.WriteMask = 217
			' Offset 139 (0x8B); offset 138 has no entry.
			.FullAddress = 49547
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "STATUS_DEB_CTL"
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			' STATUS_DEB_CTL mask 243 = 0xF3 covers bits 7 to 4, 1 and 0. Offsets 140 to 143 have
			' no entry.
			.BitsUsedMask = 243
			.ReadMask = 243
			.WriteMask = 243
			.FullAddress = 49552
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = False
			.Name = "PD_CTL"
			' PD_CTL is the last PMIC_GANGED entry in the block; none of the entries after it
			' carries that item.
			.Attributes = "PMIC_GANGED"
			.DefaultValue = 128
			.DefaultValueIPCAT = 128
			.RegisterValue = 0
			' PD_CTL mask 200 = 0xC8 covers bits 7, 6 and 3. Default 128 sets bit 7 only. It sits
			' at offset 0xA0 (160).
			.BitsUsedMask = 200
			.ReadMask = 200
			.WriteMask = 200
			.FullAddress = 49568
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "LOCKBIT_D1"
			' This is the register named by every PMIC_LOCKEDBYBIT=LOCKBIT_D1 item in the block:
			' PERPH_RESET_CTL1, 3 and 4, INT_TEST1, TEST1, TEST2, TEST6 and TRIM_CTRL1, 4, 5 and
			' 6. Its Name and those strings have to change together. It sits at offset 0xD1 (49408
			' + 209 = 49617).
			.Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			' LOCKBIT_D1 is two bits, 1 and 0 (mask 3), readable and writable, reset 0. Offsets
			' 161 to 208 have no entry, so it comes straight after PD_CTL in the list.
			.BitsUsedMask = 3
			.ReadMask = 3
			.WriteMask = 3
			.FullAddress = 49617
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "ILLEGAL_WRITE_STATUS"
			' Marked PMIC_LOCKBIT_STATUS. It is one readable and writable bit at offset 212.
			.Attributes = "PMIC_LOCKBIT_STATUS"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 1
			.ReadMask = 1
			.WriteMask = 1
			' 49620 = 49408 + 212 (0xD4). Offsets 210 and 211 have no entry.
			.FullAddress = 49620
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "PMIC_COST_SAVING"
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 1
			.ReadMask = 1
			' WriteMask 0 gives ReadWriteAttribute 0 below. PMIC_COST_SAVING is the only read-only
			' entry in RegisterType 4.
			.WriteMask = 0
			' PMIC_COST_SAVING is one read-only bit at offset 213.
			.FullAddress = 49621
			.ReadWriteAttribute = 0
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "PERPH_RESET_CTL1"
			' Offset 217 has no entry, so the PERPH_RESET_CTL numbering goes from 1 at offset 216
			' to 3 at offset 218.
			.Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 1
			.ReadMask = 1
			.WriteMask = 1
			' 49624 = 49408 + 216 (0xD8). Offsets 214 and 215 have no entry.
			.FullAddress = 49624
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "PERPH_RESET_CTL3"
			.Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
			.DefaultValue = 1
			.DefaultValueIPCAT = 1
			.RegisterValue = 0
			' PERPH_RESET_CTL3 mask 5 covers bits 2 and 0. Default 1 sets bit 0.
			.BitsUsedMask = 5
			.ReadMask = 5
			.WriteMask = 5
			.FullAddress = 49626
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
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
			' Offset 219 (0xDB), the last RegisterType 4 entry; that group holds 18 entries per
			' block, from ESL_CTL on. Offsets 220 to 223 have no entry before INT_TEST1.
			.FullAddress = 49627
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "INT_TEST1"
			.Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 192
			.ReadMask = 192
			.WriteMask = 192
			' Offset 0xE0 (49632) opens RegisterType 5. INT_TEST1 uses bits 7 and 6 (192).
			.FullAddress = 49632
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "INT_TEST_VAL"
			' INT_TEST_VAL, TEST4 and TEST5 carry no PMIC_LOCKEDBYBIT item, while INT_TEST1,
			' TEST1, TEST2 and TEST6 name LOCKBIT_D1.
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 3
			.ReadMask = 3
			.WriteMask = 3
			' Offset 225 (0xE1). INT_TEST_VAL is two bits (mask 3), read/write, reset 0.
			.FullAddress = 49633
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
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
			' Offset 226 (0xE2). TEST1 and TEST2, at 227, are both whole-byte read/write, reset 0,
			' and both name LOCKBIT_D1.
			.FullAddress = 49634
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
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
			.FullAddress = 49635
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			' Offset 228 has no entry, so TEST4 follows TEST2 at offset 229. TEST4 resets to 88 =
			' 0x58.
			.Name = "TEST4"
			.Attributes = ""
			.DefaultValue = 88
			.DefaultValueIPCAT = 88
			.RegisterValue = 0
			.BitsUsedMask = 255
			.ReadMask = 255
			.WriteMask = 255
			.FullAddress = 49637
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "TEST5"
			.Attributes = ""
			' TEST5 resets to 4, bit 2. TEST4 and TEST5 are the only TEST entries with a non-zero
			' default.
			.DefaultValue = 4
			.DefaultValueIPCAT = 4
			.RegisterValue = 0
			.BitsUsedMask = 255
			.ReadMask = 255
			.WriteMask = 255
			' 49638 = 49408 + 230 (0xE6).
			.FullAddress = 49638
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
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
			' TEST6 is at offset 233, after an unlisted 231 and 232, and uses bits 7 and 6 (192).
			.FullAddress = 49641
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "TRIM_CAL_SEL"
			.Attributes = ""
			.DefaultValue = 64
			.DefaultValueIPCAT = 64
			.RegisterValue = 0
			' TRIM_CAL_SEL mask 127 covers bits 6 to 0. Default 64 sets bit 6 only.
			.BitsUsedMask = 127
			.ReadMask = 127
			.WriteMask = 127
			' Offset 238 (0xEE). Offsets 234 to 237 have no entry.
			.FullAddress = 49646
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "TRIM_CAL_CLR"
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			' Write-only on bit 7 (WriteMask 128, ReadMask 0), the same bit position
			' TRIM_CAL_STATUS reads at offset 12.
			.BitsUsedMask = 0
			.ReadMask = 0
			.WriteMask = 128
			' Offset 239 (0xEF), the last RegisterType 5 entry; that group holds nine entries per
			' block.
			.FullAddress = 49647
			.ReadWriteAttribute = 2
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "TRIM_NUM"
			.Attributes = ""
			' TRIM_NUM resets to 6, bits 2 and 1, inside its mask of 15.
			.DefaultValue = 6
			.DefaultValueIPCAT = 6
			.RegisterValue = 0
			.BitsUsedMask = 15
			.ReadMask = 15
			.WriteMask = 0
			' Offset 0xF0 (49648) opens RegisterType 6. TRIM_NUM is read-only in four bits and
			' resets to 6.
			.FullAddress = 49648
			.ReadWriteAttribute = 0
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "TRIM_CTRL1"
			.Attributes = "PMIC_LOCKEDBYBIT=LOCKBIT_D1"
			.DefaultValue = 16
			.DefaultValueIPCAT = 16
			.RegisterValue = 0
			' TRIM_CTRL1 and TRIM_CTRL4 share mask 31 (bits 4 to 0) and default 16 (bit 4).
			.BitsUsedMask = 31
			.ReadMask = 31
			.WriteMask = 31
			' Offset 241 (0xF1). From TRIM_NUM at 240 to TRIM_CTRL6 at 246 the seven addresses are
			' consecutive, each with an entry.
			.FullAddress = 49649
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "TRIM_CTRL2"
			.Attributes = ""
			' TRIM_CTRL2 and TRIM_CTRL3 share mask 15 and default 3 and carry no lock item.
			.DefaultValue = 3
			.DefaultValueIPCAT = 3
			.RegisterValue = 0
			.BitsUsedMask = 15
			.ReadMask = 15
			.WriteMask = 15
			' 49650 = 49408 + 242 (0xF2). TRIM_CTRL2 resets to 3, bits 1 and 0.
			.FullAddress = 49650
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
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
			.FullAddress = 49651
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "TRIM_CTRL4"
			' TRIM_CTRL4, TRIM_CTRL5 and TRIM_CTRL6 are scoped on RETENTION_PRESENT_PS,
			' AHC_PRESENT_PS and LLC_PRESENT_PS respectively, matching RETENTION_CTL1, AHC_CTL1
			' and LLC_CTL1, and are also locked by LOCKBIT_D1.
			.Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
			.DefaultValue = 16
			.DefaultValueIPCAT = 16
			.RegisterValue = 0
			.BitsUsedMask = 31
			.ReadMask = 31
			.WriteMask = 31
			' Offset 244 (0xF4). TRIM_CTRL4 repeats TRIM_CTRL1's masks and default but adds
			' PMIC_ARRAY and a scope ahead of its lock item.
			.FullAddress = 49652
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "TRIM_CTRL5"
			.Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__AHC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
			' Default 51 = 0x33 sets bits 5, 4, 1 and 0 in a full-byte register.
			.DefaultValue = 51
			.DefaultValueIPCAT = 51
			.RegisterValue = 0
			.BitsUsedMask = 255
			.ReadMask = 255
			.WriteMask = 255
			' 49653 = 49408 + 245 (0xF5).
			.FullAddress = 49653
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 43
			.ParentPeripheralName = "LDO01"
			.No_Doc = True
			.Name = "TRIM_CTRL6"
			.Attributes = "PMIC_ARRAY, PMIC_SCOPE=(STATUS3__LLC_PRESENT_PS==1), PMIC_LOCKEDBYBIT=LOCKBIT_D1"
			' TRIM_CTRL6 is two bits (mask 3) and resets to 1, bit 0.
			.DefaultValue = 1
			.DefaultValueIPCAT = 1
			.RegisterValue = 0
			.BitsUsedMask = 3
			.ReadMask = 3
			.WriteMask = 3
			' Offset 246 (0xF6), the highest LDO01 address. The next entry added, LDO02 REVISION1,
			' is at 49664, so 49655 to 49663 have no entry.
			.FullAddress = 49654
			.ReadWriteAttribute = 1
			' Per block the RegisterType groups 0 to 6 hold 11, 10, 3, 11, 18, 9 and 7 entries,
			' which add up to the 69 entries each block contributes.
			.RegisterType = 6
		End With
		' The 69th Add. LDO01 now fills list indices 0 to 68; LDO02 takes 69 to 137 and LDO03 138
		' to 206.
		lstLDORegisters.Add(objBadgerRegister)


		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			' Apart from IPCAT_Id 44, ParentPeripheralName LDO02 and FullAddress, every value in
			' this block matches the LDO01 entry of the same name, in the same order.
			.IPCAT_Id = 44
			.ParentPeripheralName = "LDO02"
			.No_Doc = False
			' List index 69, the first LDO02 entry. Because the blocks list the same names in the
			' same order, an LDO01 entry at index i has its LDO02 twin at i + 69 and its LDO03
			' twin at i + 138.
			.Name = "REVISION1"
			.Attributes = "PMIC_CONSTANT"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 7
			.ReadMask = 7
			.WriteMask = 0
			' 49664 = 0xC200, the LDO01 base plus 256. Every LDO02 address is its LDO01
			' counterpart plus 256.
			.FullAddress = 49664
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49665 = 49409 + 256, REVISION2's LDO01 address moved up by one block.
			.FullAddress = 49665
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			.FullAddress = 49666
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49667 = 49664 + 3 (0xC203), the last of the four LDO02 REVISION entries.
			.FullAddress = 49667
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49668 = 49664 + 4 (0xC204), 256 above LDO01's PERPH_TYPE at 49412.
			.FullAddress = 49668
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			.FullAddress = 49669
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49672 = 49664 + 8, which is LDO01's 49416 plus 256 and LDO03's 49928 minus 256. As
			' in LDO01, 49670 and 49671 have no entry.
			.FullAddress = 49672
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			.FullAddress = 49673
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
			.ParentPeripheralName = "LDO02"
			.No_Doc = False
			.Name = "STATUS3"
			.Attributes = ""
			.DefaultValue = 7
			.DefaultValueIPCAT = 7
			.RegisterValue = 0
			.BitsUsedMask = 15
			.ReadMask = 15
			.WriteMask = 0
			' 49674 = 0xC20A, offset 10 of LDO02, and 256 above LDO01's STATUS3 at 49418.
			.FullAddress = 49674
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			.FullAddress = 49675
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49676 = 49664 + 12. In LDO02 the write-only bit at the same position is TRIM_CAL_CLR
			' at 49903 = 49664 + 239.
			.FullAddress = 49676
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49680 = 0xC210, and 49677 to 49679 have no entry. The LDO02 interrupt entries run
			' from here to INT_SELF_CLEARING at 49693.
			.FullAddress = 49680
			.ReadWriteAttribute = 0
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			.FullAddress = 49681
			.ReadWriteAttribute = 0
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49682 = 49664 + 18, read-only and resetting to 2 like its LDO01 twin.
			.FullAddress = 49682
			.ReadWriteAttribute = 0
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49683 = 49664 + 19. It is the only LDO02 polarity entry with a non-zero WriteMask.
			.FullAddress = 49683
			.ReadWriteAttribute = 1
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49684 = 49428 + 256, the LDO02 copy of the write-only interrupt entry.
			.FullAddress = 49684
			.ReadWriteAttribute = 2
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49685 = 49664 + 21; the INT_EN_CLR entry at 49686 names this one.
			.FullAddress = 49685
			.ReadWriteAttribute = 1
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
			.ParentPeripheralName = "LDO02"
			.No_Doc = False
			.Name = "INT_EN_CLR"
			' Must match the LDO02 INT_EN_SET Name, as in LDO01. Because the names are the same in
			' every block, this text alone does not say which block's INT_EN_SET it means.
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
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49690 = 49664 + 26 (0xC21A); 49687 to 49689 have no entry.
			.FullAddress = 49690
			.ReadWriteAttribute = 1
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
			.ParentPeripheralName = "LDO02"
			.No_Doc = False
			.Name = "INT_PRIORITY"
			' Same space-separated text as the LDO01 INT_PRIORITY entry.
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
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49693 = 49664 + 29 (0xC21D), the last LDO02 RegisterType 1 entry; 49692 has no
			' entry.
			.FullAddress = 49693
			.ReadWriteAttribute = 0
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
			.ParentPeripheralName = "LDO02"
			.No_Doc = False
			.Name = "ULS_VSET_LB"
			' Paired with ULS_VSET_UB at 49722, with the same masks and the same 2000 combined
			' default as in LDO01.
			.Attributes = "PMIC_LATCHED_WRITE=ULS_VSET_UB, PMIC_GANGED"
			.DefaultValue = 208
			.DefaultValueIPCAT = 208
			.RegisterValue = 0
			.BitsUsedMask = 248
			.ReadMask = 248
			.WriteMask = 248
			.FullAddress = 49721
			.ReadWriteAttribute = 1
			.RegisterType = 2
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49722 = 49664 + 58 (0xC23A). ULS_VSET_LB in this block names this entry by text, as
			' in LDO01.
			.FullAddress = 49722
			.ReadWriteAttribute = 1
			.RegisterType = 2
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49723 = 49664 + 59 (0xC23B), the last LDO02 RegisterType 2 entry. 49724 to 49727
			' have no entry.
			.FullAddress = 49723
			.ReadWriteAttribute = 1
			.RegisterType = 2
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
			.ParentPeripheralName = "LDO02"
			.No_Doc = False
			.Name = "VSET_LB"
			' Paired with VSET_UB at 49729. Read as high byte times 256 plus low byte, the
			' defaults give 752, as in LDO01.
			.Attributes = "PMIC_LATCHED_WRITE=VSET_UB, PMIC_GANGED"
			.DefaultValue = 240
			.DefaultValueIPCAT = 240
			.RegisterValue = 0
			.BitsUsedMask = 248
			.ReadMask = 248
			.WriteMask = 248
			.FullAddress = 49728
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49729 = 49664 + 65 (0xC241), directly after VSET_LB at 49728.
			.FullAddress = 49729
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49730 = 49664 + 66. VSET_VALID_LB and VSET_VALID_UB stay read-only in LDO02 as well.
			.FullAddress = 49730
			.ReadWriteAttribute = 0
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			.FullAddress = 49731
			.ReadWriteAttribute = 0
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
			.ParentPeripheralName = "LDO02"
			.No_Doc = False
			.Name = "MODE_CTL2"
			' MODE_CTL2 again comes first here because its address, 49732, is lower than that of
			' MODE_CTL1.
			.Attributes = "PMIC_GANGED"
			.DefaultValue = 7
			.DefaultValueIPCAT = 7
			.RegisterValue = 0
			.BitsUsedMask = 7
			.ReadMask = 7
			.WriteMask = 7
			.FullAddress = 49732
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49733 = 49664 + 69 (0xC245), one above MODE_CTL2.
			.FullAddress = 49733
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49734 = 0xC246, offset 70. EN_CTL is the only LDO02 entry carrying both PMIC_REALPIN
			' and PMIC_GANGED.
			.FullAddress = 49734
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			.FullAddress = 49735
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49737 = 49664 + 73; 49736 has no entry.
			.FullAddress = 49737
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
			.ParentPeripheralName = "LDO02"
			.No_Doc = True
			.Name = "RETENTION_CTL1"
			' Scope text names STATUS3 of this block, the entry at 49674.
			.Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
			.DefaultValue = 144
			.DefaultValueIPCAT = 144
			.RegisterValue = 0
			.BitsUsedMask = 255
			.ReadMask = 255
			.WriteMask = 255
			.FullAddress = 49739
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49740 = 49664 + 76 (0xC24C), the last LDO02 RegisterType 3 entry.
			.FullAddress = 49740
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49745 = 49664 + 81 (0xC251); 49741 to 49744 have no entry.
			.FullAddress = 49745
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49747 = 49664 + 83; 49746 has no entry.
			.FullAddress = 49747
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49760 = 49664 + 96 (0xC260); 49748 to 49759 have no entry.
			.FullAddress = 49760
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49762 = 49664 + 98; 49761 has no entry.
			.FullAddress = 49762
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			.FullAddress = 49763
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49764 = 49664 + 100 (0xC264). The next LDO02 entry, MISC1 at 49798, is 34 addresses
			' on.
			.FullAddress = 49764
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49798 = 49664 + 134 (0xC286).
			.FullAddress = 49798
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49800 = 49664 + 136 (0xC288); 49799 has no entry.
			.FullAddress = 49800
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			.FullAddress = 49801
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49803 = 49664 + 139 (0xC28B); 49802 has no entry.
			.FullAddress = 49803
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49808 = 49664 + 144 (0xC290); 49804 to 49807 have no entry.
			.FullAddress = 49808
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49824 = 49664 + 160 (0xC2A0); 49809 to 49823 have no entry.
			.FullAddress = 49824
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
			.ParentPeripheralName = "LDO02"
			.No_Doc = True
			.Name = "LOCKBIT_D1"
			' LOCKBIT_D1 of LDO02 at 49873, 0xD1 above this block's base. The LDO02 entries with
			' PMIC_LOCKEDBYBIT=LOCKBIT_D1 name it.
			.Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 3
			.ReadMask = 3
			.WriteMask = 3
			.FullAddress = 49873
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49876 = 49664 + 212 (0xC2D4); 49874 and 49875 have no entry.
			.FullAddress = 49876
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49877 = 49664 + 213, read-only like its LDO01 twin.
			.FullAddress = 49877
			.ReadWriteAttribute = 0
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49880 = 49664 + 216 (0xC2D8); 49878 and 49879 have no entry.
			.FullAddress = 49880
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49882 = 49664 + 218; 49881 has no entry.
			.FullAddress = 49882
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49883 = 49664 + 219 (0xC2DB), the last LDO02 RegisterType 4 entry.
			.FullAddress = 49883
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49888 = 49664 + 224 (0xC2E0); 49884 to 49887 have no entry.
			.FullAddress = 49888
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			.FullAddress = 49889
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49890 = 49664 + 226, one above INT_TEST_VAL at 49889.
			.FullAddress = 49890
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			.FullAddress = 49891
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49893 = 49664 + 229; 49892 has no entry.
			.FullAddress = 49893
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			.FullAddress = 49894
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49897 = 49664 + 233 (0xC2E9); 49895 and 49896 have no entry.
			.FullAddress = 49897
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49902 = 49664 + 238 (0xC2EE); 49898 to 49901 have no entry.
			.FullAddress = 49902
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
			.ParentPeripheralName = "LDO02"
			.No_Doc = True
			.Name = "TRIM_CAL_CLR"
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 0
			.ReadMask = 0
			' Write-only bit 7, the same pattern as TRIM_CAL_CLR in LDO01.
			.WriteMask = 128
			' 49903 = 49664 + 239 (0xC2EF), the last LDO02 RegisterType 5 entry.
			.FullAddress = 49903
			.ReadWriteAttribute = 2
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49904 = 49664 + 240 (0xC2F0), the first of LDO02's seven consecutive RegisterType 6
			' addresses.
			.FullAddress = 49904
			.ReadWriteAttribute = 0
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			.FullAddress = 49905
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			.FullAddress = 49906
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			.FullAddress = 49907
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49908 = 49664 + 244, carrying the same scope and lock text as LDO01's TRIM_CTRL4.
			.FullAddress = 49908
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			.FullAddress = 49909
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 44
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
			' 49910 = 49664 + 246 = 0xC2F6, the highest LDO02 address. LDO03 begins at 49920, so
			' 49911 to 49919 have no entry.
			.FullAddress = 49910
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		' The 138th Add; LDO02 now fills indices 69 to 137.
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			' LDO03 uses IPCAT_Id 45. Every other value except the name and the address matches
			' the LDO01 entry of the same name.
			.IPCAT_Id = 45
			.ParentPeripheralName = "LDO03"
			.No_Doc = False
			' List index 138, the first LDO03 entry. The three REVISION1 entries sit at indices 0,
			' 69 and 138 and at addresses 49408, 49664 and 49920.
			.Name = "REVISION1"
			.Attributes = "PMIC_CONSTANT"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 7
			.ReadMask = 7
			.WriteMask = 0
			' 49920 = 0xC300, the LDO01 base plus 512. Every LDO03 address is its LDO01
			' counterpart plus 512.
			.FullAddress = 49920
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49921 = 49920 + 1 = 49665 + 256.
			.FullAddress = 49921
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 49922
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 49923
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49924 = 49920 + 4 (0xC304).
			.FullAddress = 49924
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 49925
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49928 = 49920 + 8; 49926 and 49927 have no entry.
			.FullAddress = 49928
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 49929
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49930 = 49920 + 10 (0xC30A), the LDO03 STATUS3, 512 above LDO01's at 49418.
			.FullAddress = 49930
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 49931
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49932 = 49920 + 12. LDO03's TRIM_CAL_CLR, at 50159, writes the same bit position.
			.FullAddress = 49932
			.ReadWriteAttribute = 0
			.RegisterType = 0
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49936 = 0xC310; 49933 to 49935 have no entry.
			.FullAddress = 49936
			.ReadWriteAttribute = 0
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 49937
			.ReadWriteAttribute = 0
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 49938
			.ReadWriteAttribute = 0
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49939 = 49920 + 19, the writable polarity entry of LDO03.
			.FullAddress = 49939
			.ReadWriteAttribute = 1
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49940 = 49920 + 20, write-only as in the other two blocks.
			.FullAddress = 49940
			.ReadWriteAttribute = 2
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49941 = 49920 + 21 (0xC315).
			.FullAddress = 49941
			.ReadWriteAttribute = 1
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
			.ParentPeripheralName = "LDO03"
			.No_Doc = False
			.Name = "INT_EN_CLR"
			' Must match the Name of INT_EN_SET at 49941 in this block.
			.Attributes = "PMIC_CLR_MASK=INT_EN_SET"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 2
			.ReadMask = 2
			.WriteMask = 2
			.FullAddress = 49942
			.ReadWriteAttribute = 1
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49946 = 49920 + 26 (0xC31A); 49943 to 49945 have no entry.
			.FullAddress = 49946
			.ReadWriteAttribute = 1
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 49947
			.ReadWriteAttribute = 1
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49949 = 49920 + 29 (0xC31D); 49948 has no entry. This is the last LDO03 RegisterType
			' 1 entry.
			.FullAddress = 49949
			.ReadWriteAttribute = 0
			.RegisterType = 1
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
			.ParentPeripheralName = "LDO03"
			.No_Doc = False
			.Name = "ULS_VSET_LB"
			' Paired with ULS_VSET_UB at 49978, with masks 248 and 15 as in the other blocks.
			.Attributes = "PMIC_LATCHED_WRITE=ULS_VSET_UB, PMIC_GANGED"
			.DefaultValue = 208
			.DefaultValueIPCAT = 208
			.RegisterValue = 0
			.BitsUsedMask = 248
			.ReadMask = 248
			.WriteMask = 248
			' 49977 = 49920 + 57 (0xC339); 49950 to 49976 have no entry.
			.FullAddress = 49977
			.ReadWriteAttribute = 1
			.RegisterType = 2
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49978 = 49920 + 58, the entry ULS_VSET_LB at 49977 names.
			.FullAddress = 49978
			.ReadWriteAttribute = 1
			.RegisterType = 2
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49979 = 49920 + 59 (0xC33B), the last LDO03 RegisterType 2 entry.
			.FullAddress = 49979
			.ReadWriteAttribute = 1
			.RegisterType = 2
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
			.ParentPeripheralName = "LDO03"
			.No_Doc = False
			.Name = "VSET_LB"
			' Paired with VSET_UB at 49985, with the same 752 combined default.
			.Attributes = "PMIC_LATCHED_WRITE=VSET_UB, PMIC_GANGED"
			.DefaultValue = 240
			.DefaultValueIPCAT = 240
			.RegisterValue = 0
			.BitsUsedMask = 248
			.ReadMask = 248
			.WriteMask = 248
			' 49984 = 49920 + 64 (0xC340); 49980 to 49983 have no entry.
			.FullAddress = 49984
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49985 = 49920 + 65, the entry VSET_LB at 49984 names.
			.FullAddress = 49985
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 49986
			.ReadWriteAttribute = 0
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49987 = 49920 + 67, read-only like VSET_VALID_LB at 49986.
			.FullAddress = 49987
			.ReadWriteAttribute = 0
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
			.ParentPeripheralName = "LDO03"
			.No_Doc = False
			' Address order again puts MODE_CTL2 (49988) ahead of MODE_CTL1 (49989).
			.Name = "MODE_CTL2"
			.Attributes = "PMIC_GANGED"
			.DefaultValue = 7
			.DefaultValueIPCAT = 7
			.RegisterValue = 0
			.BitsUsedMask = 7
			.ReadMask = 7
			.WriteMask = 7
			.FullAddress = 49988
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 49989
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49990 = 49920 + 70 (0xC346).
			.FullAddress = 49990
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 49991
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49993 = 49920 + 73; 49992 has no entry.
			.FullAddress = 49993
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
			.ParentPeripheralName = "LDO03"
			.No_Doc = True
			.Name = "RETENTION_CTL1"
			' Scope refers to the LDO03 STATUS3 entry at 49930.
			.Attributes = "PMIC_GANGED, PMIC_ARRAY, PMIC_SCOPE=(STATUS3__RETENTION_PRESENT_PS==1)"
			.DefaultValue = 144
			.DefaultValueIPCAT = 144
			.RegisterValue = 0
			.BitsUsedMask = 255
			.ReadMask = 255
			.WriteMask = 255
			' 49995 = 49920 + 75; 49994 has no entry.
			.FullAddress = 49995
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 49996 = 49920 + 76 (0xC34C), the last LDO03 RegisterType 3 entry.
			.FullAddress = 49996
			.ReadWriteAttribute = 1
			.RegisterType = 3
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50001 = 49920 + 81 (0xC351); 49997 to 50000 have no entry.
			.FullAddress = 50001
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 50003
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50016 = 49920 + 96 (0xC360); 50004 to 50015 have no entry.
			.FullAddress = 50016
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50018 = 49920 + 98; 50017 has no entry.
			.FullAddress = 50018
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 50019
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50020 = 49920 + 100 (0xC364).
			.FullAddress = 50020
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50054 = 49920 + 134 (0xC386), 34 addresses after FT_CTL1.
			.FullAddress = 50054
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50056 = 49920 + 136; 50055 has no entry.
			.FullAddress = 50056
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 50057
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50059 = 49920 + 139; 50058 has no entry.
			.FullAddress = 50059
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50064 = 49920 + 144 (0xC390).
			.FullAddress = 50064
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50080 = 49920 + 160 (0xC3A0), the last PMIC_GANGED entry in LDO03.
			.FullAddress = 50080
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
			.ParentPeripheralName = "LDO03"
			.No_Doc = True
			.Name = "LOCKBIT_D1"
			' LDO03's LOCKBIT_D1 at 50129, named by every PMIC_LOCKEDBYBIT item in this block.
			.Attributes = "PMIC_LOCKBIT, PMIC_WRITE_ONCE"
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 3
			.ReadMask = 3
			.WriteMask = 3
			.FullAddress = 50129
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50132 = 49920 + 212 (0xC3D4).
			.FullAddress = 50132
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50133 = 49920 + 213, read-only.
			.FullAddress = 50133
			.ReadWriteAttribute = 0
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50136 = 49920 + 216 (0xC3D8).
			.FullAddress = 50136
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 50138
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50139 = 49920 + 219 (0xC3DB), the last LDO03 RegisterType 4 entry.
			.FullAddress = 50139
			.ReadWriteAttribute = 1
			.RegisterType = 4
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50144 = 49920 + 224 (0xC3E0); 50140 to 50143 have no entry.
			.FullAddress = 50144
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 50145
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50146 = 49920 + 226.
			.FullAddress = 50146
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 50147
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50149 = 49920 + 229; 50148 has no entry.
			.FullAddress = 50149
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 50150
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50153 = 49920 + 233 (0xC3E9); 50151 and 50152 have no entry.
			.FullAddress = 50153
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50158 = 49920 + 238 (0xC3EE); 50154 to 50157 have no entry.
			.FullAddress = 50158
			.ReadWriteAttribute = 1
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
			.ParentPeripheralName = "LDO03"
			.No_Doc = True
			.Name = "TRIM_CAL_CLR"
			.Attributes = ""
			.DefaultValue = 0
			.DefaultValueIPCAT = 0
			.RegisterValue = 0
			.BitsUsedMask = 0
			.ReadMask = 0
			' Write-only bit 7, matching TRIM_CAL_CLR in the other two blocks.
			.WriteMask = 128
			' 50159 = 49920 + 239 (0xC3EF), the last LDO03 RegisterType 5 entry.
			.FullAddress = 50159
			.ReadWriteAttribute = 2
			.RegisterType = 5
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50160 = 49920 + 240 (0xC3F0). From here to TRIM_CTRL6 at 50166 the addresses are
			' consecutive.
			.FullAddress = 50160
			.ReadWriteAttribute = 0
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50161 = 49920 + 241.
			.FullAddress = 50161
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 50162
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			.FullAddress = 50163
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50164 = 49920 + 244.
			.FullAddress = 50164
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' 50165 = 49920 + 245.
			.FullAddress = 50165
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		lstLDORegisters.Add(objBadgerRegister)

		objBadgerRegister = New BadgerRegister
		With objBadgerRegister
			.IPCAT_Id = 45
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
			' Last entry, at 50166 = 0xC3F6, the highest address in the list, so the sorted order
			' ends here.
			.ReadWriteAttribute = 1
			.RegisterType = 6
		End With
		' The 207th and final Add; LDO03 now fills indices 138 to 206. The Return that follows
		' hands back this same list object.
		lstLDORegisters.Add(objBadgerRegister)

		' Returns the list this call built. It holds the three blocks in address order, with 207
		' entries.
		Return lstLDORegisters
	End Function
End Class
