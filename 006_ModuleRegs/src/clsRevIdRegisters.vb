Imports BadgerInterfaces.Interfaces

''' <summary>
''' Holds the REVID register list as a single shared instance, built on the first call to GetRegs.
''' </summary>
Public Class clsRevIdRegisters

    ''' <summary>
    ''' Stays Nothing until the first GetRegs call, then holds the one instance for as long as the
    ''' process runs. No shown code sets it back to Nothing, so the register list is built at most
    ''' once.
    ''' </summary>
    Private Shared _RevIdRegisters As clsRevIdRegisters
    ''' <summary>
    ''' Filled by the constructor from GetRegisters and replaced only through the RevIdRegisters
    ''' setter. Because the owning instance is shared, whatever list this field holds is the one
    ''' every caller sees.
    ''' </summary>
    Private _lstRevidRegisters As List(Of IBadgerRegister)


    ''' <summary>
    ''' The first call builds the list. Every later call returns the same object, so changes made to
    ''' its list are seen by all callers.
    ''' </summary>
    Public Shared Function GetRegs() As clsRevIdRegisters
        ' Only the first call finds Nothing and constructs. For example, the first call builds the
        ' 26-entry list, and a second call skips this branch and returns that same object,
        ' including any edits callers have made since.
        If _RevIdRegisters Is Nothing Then
            ' If GetRegisters threw inside the constructor, this assignment would not happen, so
            ' the field would stay Nothing and the next call would try again.
            _RevIdRegisters = New clsRevIdRegisters()
        End If
        Return _RevIdRegisters
    End Function

    ''' <summary>
    ''' The constructor is private, so GetRegs is the only way to get an instance.
    ''' </summary>
    Private Sub New()
        ' GetRegisters is called only here, and the constructor runs only from GetRegs, so the 26
        ' BadgerRegister objects are created once rather than on each lookup.
        _lstRevidRegisters = GetRegisters()
    End Sub
    
    ''' <summary>
    ''' The getter hands out the stored List itself, not a copy, so adding, removing or changing
    ''' entries through it alters the shared list. Assigning a new list swaps it for all later
    ''' readers, while callers that kept the old reference go on seeing the old list.
    ''' </summary>
    Public Property RevIdRegisters As List(Of IBadgerRegister)
        Get
            ' There is no null check, so the getter returns whatever the field holds, including a
            ' list a caller assigned.
            Return _lstRevidRegisters
        End Get
        Set(value As List(Of IBadgerRegister))
            ' GetRegs never rebuilds after construction, so assigning Nothing here leaves the
            ' getter returning Nothing until another list is assigned.
            _lstRevidRegisters = value
        End Set
    End Property

    ''' <summary>
    ''' Builds 26 registers in ascending FullAddress order: 256 to 261, 336, 337, 465, 468, and 496
    ''' to 511. Every entry uses IPCAT_Id 3999826 and ParentPeripheralName "REVID", the same text as
    ''' clsREVIDGlobals.strModuleName. In every entry ReadMask equals BitsUsedMask.
    ''' </summary>
    Private Function GetRegisters() As List(Of IBadgerRegister)

        ' Each call creates a fresh list. It is filled strictly in the order of the Add calls
        ' below, so list index and FullAddress rise together.
        Dim returnList As New List(Of IBadgerRegister)

        ' REVISION1 to REVISION4 sit at 256 to 259 (&H100 to &H103). They are Read_Only with
        ' WriteMask 0, so none of their bits are writable. RegisterValue starts at 0 and is
        ' separate from DefaultValue, as REVISION4 (default 1) shows.
        Dim reg1 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "REVISION1", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 256, .ReadWriteAttribute = AccessType.Read_Only, .RegisterType = BadgerRegisterTypes.Normal
            }
       
            ' REVISION1 becomes index 0. Each Add appends, so an entry's position in the list is
            ' fixed by the order of these calls.
            returnList.Add(reg1)
      
        ' REVISION2 at 257 (&H101) and REVISION3 at 258 (&H102) match REVISION1 in every field
        ' except Name and FullAddress.
        Dim reg2 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "REVISION2", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 257, .ReadWriteAttribute = AccessType.Read_Only, .RegisterType = BadgerRegisterTypes.Normal
            }
       
            returnList.Add(reg2)

        Dim reg3 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "REVISION3", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 258, .ReadWriteAttribute = AccessType.Read_Only, .RegisterType = BadgerRegisterTypes.Normal
            }
       
            returnList.Add(reg3)

        ' For the six Normal entries, FullAddress is 256 plus the list index: REVISION4 is index
        ' 3, so 256 + 3 = 259.
        Dim reg4 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "REVISION4", .Attributes = "", .DefaultValue = 1, .DefaultValueIPCAT = 1,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 259, .ReadWriteAttribute = AccessType.Read_Only, .RegisterType = BadgerRegisterTypes.Normal
            }
       
            ' After this Add the list holds four entries, all Read_Only with WriteMask 0.
            returnList.Add(reg4)

        ' PERPH_TYPE and PERPH_SUBTYPE complete the Normal block at 260 and 261. DefaultValue and
        ' DefaultValueIPCAT hold the same value in every entry.
        Dim reg5 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "PERPH_TYPE", .Attributes = "", .DefaultValue = 81, .DefaultValueIPCAT = 81,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 260, .ReadWriteAttribute = AccessType.Read_Only, .RegisterType = BadgerRegisterTypes.Normal
            }
       
            ' PERPH_TYPE is index 4 at 260 (&H104). Its DefaultValue 81 fits within the 8-bit
            ' BitsUsedMask of 255, as every default in this list fits within its own mask.
            returnList.Add(reg5)

        Dim reg6 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "PERPH_SUBTYPE", .Attributes = "", .DefaultValue = 53, .DefaultValueIPCAT = 53,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 261, .ReadWriteAttribute = AccessType.Read_Only, .RegisterType = BadgerRegisterTypes.Normal
            }
       
            ' PERPH_SUBTYPE at 261 (&H105) closes the Normal block. The next address used is 336,
            ' so 262 to 335 have no entry in this list.
            returnList.Add(reg6)

        ' SBL_ID_0 and SBL_ID_1 at 336 and 337 are the first OTP_SBL entries. All eight bits are
        ' set in both the read and write masks.
        Dim reg7 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "SBL_ID_0", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 336, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.OTP_SBL
            }
       
            ' SBL_ID_0 is index 6 at 336 (&H150). ReadWriteAttribute and the masks are set
            ' independently: the access here is Write_Only, while ReadMask still covers all eight
            ' bits.
            returnList.Add(reg7)

        Dim reg8 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "SBL_ID_1", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 337, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.OTP_SBL
            }
       
            ' SBL_ID_1 at 337 (&H151) is index 7. It matches SBL_ID_0 in every field except Name
            ' and FullAddress.
            returnList.Add(reg8)

        ' LOCKBIT_D1 uses only the low two bits (mask 3). It and ILLEGAL_WRITE_STATUS are the only
        ' entries with No_Doc True.
        Dim reg9 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = True, .Name = "LOCKBIT_D1", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0,  .RegisterValue = 0, .BitsUsedMask = 3, .ReadMask = 3, .WriteMask = 3, .FullAddress = 465, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.OTP_SBL
            }
       
            ' LOCKBIT_D1 is index 8 at 465 (&H1D1). With BitsUsedMask 3, a value ANDed with that
            ' mask keeps only bits 0 and 1; for example, 6 (binary 110) becomes 2 (binary 10).
            returnList.Add(reg9)

        ' This uses a single bit (mask 1), so only values 0 and 1 fit.
        Dim reg10 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = True, .Name = "ILLEGAL_WRITE_STATUS", .Attributes = "", .DefaultValue = 0, .DefaultValueIPCAT = 0,  .RegisterValue = 0, .BitsUsedMask = 1, .ReadMask = 1, .WriteMask = 1, .FullAddress = 468, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.OTP_SBL
            }
       
            ' ILLEGAL_WRITE_STATUS is index 9 at 468 (&H1D4) and is the last OTP_SBL entry.
            ' Addresses 466, 467 and 469 to 495 have no entry.
            returnList.Add(reg10)

        ' TRIM_NUM at 496 is the only MFG_ID entry with WriteMask 0 and AccessType Read_Only.
        Dim reg11 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "TRIM_NUM", .Attributes = "", .DefaultValue = 15, .DefaultValueIPCAT = 15,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 0, .FullAddress = 496, .ReadWriteAttribute = AccessType.Read_Only, .RegisterType = BadgerRegisterTypes.MFG_ID
            }
       
            ' TRIM_NUM is index 10 at 496 (&H1F0), with DefaultValue 15 (&H0F). From here to the
            ' end, FullAddress equals 486 plus the list index, for example 486 + 10 = 496.
            returnList.Add(reg11)

        ' Addresses 497 to 511 form a contiguous run of 15 MFG_ID registers. Each is full width,
        ' Write_Only, and defaults to 255.
        Dim reg12 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "TP_REV", .Attributes = "", .DefaultValue = 255, .DefaultValueIPCAT = 255,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 497, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.MFG_ID
            }
       
            ' TP_REV is index 11 at 497 (&H1F1). As in every entry that defaults to 255,
            ' RegisterValue is initialised to 0 here rather than to the default.
            returnList.Add(reg12)

        Dim reg13 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "FAB_ID", .Attributes = "", .DefaultValue = 255, .DefaultValueIPCAT = 255,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 498, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.MFG_ID
            }
       
            returnList.Add(reg13)

        Dim reg14 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "WAFER_ID", .Attributes = "", .DefaultValue = 255, .DefaultValueIPCAT = 255,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 499, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.MFG_ID
            }
       
            ' The entries from 498 to 511 differ from TP_REV only in Name and FullAddress, and
            ' each address is one more than the previous entry's.
            returnList.Add(reg14)

        Dim reg15 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "X_COORD", .Attributes = "", .DefaultValue = 255, .DefaultValueIPCAT = 255,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 500, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.MFG_ID
            }
       
            returnList.Add(reg15)

        Dim reg16 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "Y_COORD", .Attributes = "", .DefaultValue = 255, .DefaultValueIPCAT = 255,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 501, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.MFG_ID
            }
       
            returnList.Add(reg16)

        ' The LOT_ID entries take consecutive addresses 502 to 510 in list order. The address
        ' steps by one per entry whatever the digits in the name.
        Dim reg17 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "LOT_ID_11_10", .Attributes = "", .DefaultValue = 255, .DefaultValueIPCAT = 255,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 502, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.MFG_ID
            }
       
            returnList.Add(reg17)

        Dim reg18 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "LOT_ID_10_09", .Attributes = "", .DefaultValue = 255, .DefaultValueIPCAT = 255,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 503, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.MFG_ID
            }
       
            returnList.Add(reg18)

        Dim reg19 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "LOT_ID_09_08", .Attributes = "", .DefaultValue = 255, .DefaultValueIPCAT = 255,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 504, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.MFG_ID
            }
       
            returnList.Add(reg19)

        Dim reg20 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "LOT_ID_07_06", .Attributes = "", .DefaultValue = 255, .DefaultValueIPCAT = 255,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 505, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.MFG_ID
            }
       
            ' LOT_ID_07_06 is index 19, so its address is 486 + 19 = 505.
            returnList.Add(reg20)

        Dim reg21 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "LOT_ID_06_05", .Attributes = "", .DefaultValue = 255, .DefaultValueIPCAT = 255,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 506, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.MFG_ID
            }
       
            returnList.Add(reg21)

        Dim reg22 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "LOT_ID_05_04", .Attributes = "", .DefaultValue = 255, .DefaultValueIPCAT = 255,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 507, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.MFG_ID
            }
       
            returnList.Add(reg22)

        Dim reg23 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "LOT_ID_03_02", .Attributes = "", .DefaultValue = 255, .DefaultValueIPCAT = 255,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 508, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.MFG_ID
            }
       
            returnList.Add(reg23)

        Dim reg24 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "LOT_ID_02_01", .Attributes = "", .DefaultValue = 255, .DefaultValueIPCAT = 255,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 509, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.MFG_ID
            }
       
            returnList.Add(reg24)

        Dim reg25 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "LOT_ID_01_00", .Attributes = "", .DefaultValue = 255, .DefaultValueIPCAT = 255,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 510, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.MFG_ID
            }
       
            ' LOT_ID_01_00 at 510 (&H1FE) is the last LOT_ID entry, at index 24.
            returnList.Add(reg25)

        Dim reg26 As New BadgerRegister With {.IPCAT_Id = 3999826, .ParentPeripheralName = "REVID", .No_Doc = False, .Name = "MFG_ID_SPARE", .Attributes = "", .DefaultValue = 255, .DefaultValueIPCAT = 255,  .RegisterValue = 0, .BitsUsedMask = 255, .ReadMask = 255, .WriteMask = 255, .FullAddress = 511, .ReadWriteAttribute = AccessType.Write_Only, .RegisterType = BadgerRegisterTypes.MFG_ID
            }
       
            ' MFG_ID_SPARE at 511 (&H1FF) is index 25 and the last entry, which gives a Count of
            ' 26. It also closes the 15-register run that began at 497 (511 - 497 + 1 = 15).
            returnList.Add(reg26)

        ' The list holds 26 entries in address order. Inserting a register out of order breaks
        ' that ordering.
        Return returnList
    End Function

End Class
