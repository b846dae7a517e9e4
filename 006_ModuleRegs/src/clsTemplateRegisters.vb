Imports BadgerInterfaces
Imports BadgerInterfaces.Interfaces


''' <summary>
''' Holds one shared list of 130 register templates, all inside the block from FullAddress 0x1D300
''' to 0x1D3FF. The constructor is private, so GetRegs is the only way to get an instance.
''' </summary>
Public Class clsTemplateRegisters
    ''' <summary>
    ''' Set on the first GetRegs call and never cleared by this class. Every later caller gets the
    ''' same object and the same list.
    ''' </summary>
    Private Shared _TemplateRegisters As clsTemplateRegisters
    ''' <summary>
    ''' The constructor fills this once. After that, only the TemplateRegisters setter changes it.
    ''' </summary>
    Private _lstTemplateRegisters As List(Of IBadgerRegister)
    ''' <summary>
    ''' Creates the instance on first use and returns that same instance on every later call. The
    ''' register list is therefore built once and then reused.
    ''' </summary>
    Public Shared Function GetRegs() As clsTemplateRegisters
        ' This checks only the instance, not the list. If a caller has set TemplateRegisters to
        ' Nothing or to another list, later calls return that state and do not rebuild the
        ' templates.
        If _TemplateRegisters Is Nothing Then
            _TemplateRegisters = New clsTemplateRegisters
        End If
        Return _TemplateRegisters
    End Function

    ''' <summary>
    ''' Private so that code outside the class cannot make a second copy with its own list.
    ''' </summary>
    Private Sub New()
        ' Builds the whole list at construction, so the first GetRegs call pays for creating all
        ' 130 entries.
        _lstTemplateRegisters = GetRegisters()
    End Sub

    ''' <summary>
    ''' Returns the live list, not a copy. Adding, removing or editing entries through it changes
    ''' what every later GetRegs caller sees.
    ''' </summary>
    Public Property TemplateRegisters As List(Of IBadgerRegister)
        Get
            Return _lstTemplateRegisters
        End Get
        Set(value As List(Of IBadgerRegister))
            ' Replaces the list for all callers because the instance is shared. A Nothing value is
            ' stored as given.
            _lstTemplateRegisters = value
        End Set
    End Property

    ''' <summary>
    ''' Builds a new list on every call, but only the constructor calls it. Entries are added in
    ''' strictly ascending FullAddress order, so no two share an address. Every entry has FTrim,
    ''' Sec_Lock_Access, BitsUsedMask and RegisterValue at 0, No_Doc False and ReadWriteAttribute
    ''' "0". Only Name, FullAddress and RegisterType differ from entry to entry.
    ''' </summary>
    Private Function GetRegisters() As List(Of IBadgerRegister)
        Dim lstBadgerRegisters As New List(Of IBadgerRegister)
        ' One variable is reused for every entry. Each New creates a separate object, so
        ' reassigning the variable does not change entries already added to the list.
        Dim BadgerReg As BadgerRegister

'NOTE: Descriptions may be invalid because of lack of document formatting information.
'Register REVISION1 RevNum: 0 FullAddress: 0x01D300 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "REVISION1", .FullAddress = 119552, .RegisterType = "0", .ReadWriteAttribute = "0"}
' FullAddress is the decimal form of the hex address in the comment above each entry. For example,
' 0x01D300 is 1*65536 + 13*4096 + 3*256 = 119552. Keep the two in step when editing an entry.
lstBadgerRegisters.Add(BadgerReg)

'Register REVISION2 RevNum: 0 FullAddress: 0x01D301 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "REVISION2", .FullAddress = 119553, .RegisterType = "0", .ReadWriteAttribute = "0"}
' REVISION1 through PERPH_SUBTYPE take the six consecutive addresses 119552 to 119557. Addresses
' 0x1D306 and 0x1D307 have no entry, and the list resumes at LED_STATUS1, 0x1D308 (119560).
lstBadgerRegisters.Add(BadgerReg)

'Register REVISION3 RevNum: 0 FullAddress: 0x01D302 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "REVISION3", .FullAddress = 119554, .RegisterType = "0", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register REVISION4 RevNum: 0 FullAddress: 0x01D303 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "REVISION4", .FullAddress = 119555, .RegisterType = "0", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register PERPH_TYPE RevNum: 0 FullAddress: 0x01D304 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "PERPH_TYPE", .FullAddress = 119556, .RegisterType = "0", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register PERPH_SUBTYPE RevNum: 0 FullAddress: 0x01D305 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "PERPH_SUBTYPE", .FullAddress = 119557, .RegisterType = "0", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED_STATUS1 RevNum: 0 FullAddress: 0x01D308 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED_STATUS1", .FullAddress = 119560, .RegisterType = "0", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED_STATUS2 RevNum: 0 FullAddress: 0x01D309 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED_STATUS2", .FullAddress = 119561, .RegisterType = "0", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED_STATUS3 RevNum: 0 FullAddress: 0x01D30A Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED_STATUS3", .FullAddress = 119562, .RegisterType = "0", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED1_IRAMP_STATUS RevNum: 0 FullAddress: 0x01D30B Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED1_IRAMP_STATUS", .FullAddress = 119563, .RegisterType = "0", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED2_IRAMP_STATUS RevNum: 0 FullAddress: 0x01D30C Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED2_IRAMP_STATUS", .FullAddress = 119564, .RegisterType = "0", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED3_IRAMP_STATUS RevNum: 0 FullAddress: 0x01D30D Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED3_IRAMP_STATUS", .FullAddress = 119565, .RegisterType = "0", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register INT_RT_STS RevNum: 0 FullAddress: 0x01D310 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "INT_RT_STS", .FullAddress = 119568, .RegisterType = "1", .ReadWriteAttribute = "0"}
' INT_RT_STS opens the RegisterType "1" run at 0x1D310 (119568). The twelve entries before it,
' 0x1D300 to 0x1D30D, all carry RegisterType "0". Addresses 0x1D30E and 0x1D30F have no entry.
lstBadgerRegisters.Add(BadgerReg)

'Register INT_SET_TYPE RevNum: 0 FullAddress: 0x01D311 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "INT_SET_TYPE", .FullAddress = 119569, .RegisterType = "1", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register INT_POLARITY_HIGH RevNum: 0 FullAddress: 0x01D312 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "INT_POLARITY_HIGH", .FullAddress = 119570, .RegisterType = "1", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register INT_POLARITY_LOW RevNum: 0 FullAddress: 0x01D313 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "INT_POLARITY_LOW", .FullAddress = 119571, .RegisterType = "1", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register INT_LATCHED_CLR RevNum: 0 FullAddress: 0x01D314 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "INT_LATCHED_CLR", .FullAddress = 119572, .RegisterType = "1", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register INT_EN_SET RevNum: 0 FullAddress: 0x01D315 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "INT_EN_SET", .FullAddress = 119573, .RegisterType = "1", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register INT_EN_CLR RevNum: 0 FullAddress: 0x01D316 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "INT_EN_CLR", .FullAddress = 119574, .RegisterType = "1", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register INT_LATCHED_STS RevNum: 0 FullAddress: 0x01D318 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "INT_LATCHED_STS", .FullAddress = 119576, .RegisterType = "1", .ReadWriteAttribute = "0"}
' INT_LATCHED_STS sits at 0x1D318 (119576) and follows INT_EN_CLR at 0x1D316. 0x1D317 has no
' entry, so the type "1" run from 0x1D310 to 0x1D31B holds 11 entries, not 12.
lstBadgerRegisters.Add(BadgerReg)

'Register INT_PENDING_STS RevNum: 0 FullAddress: 0x01D319 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "INT_PENDING_STS", .FullAddress = 119577, .RegisterType = "1", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register INT_MID_SEL RevNum: 0 FullAddress: 0x01D31A Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "INT_MID_SEL", .FullAddress = 119578, .RegisterType = "1", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register INT_PRIORITY RevNum: 0 FullAddress: 0x01D31B Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "INT_PRIORITY", .FullAddress = 119579, .RegisterType = "1", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED1_SAFETY_TIMER RevNum: 0 FullAddress: 0x01D340 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED1_SAFETY_TIMER", .FullAddress = 119616, .RegisterType = "3", .ReadWriteAttribute = "0"}
' LED1_SAFETY_TIMER opens the RegisterType "3" run at 0x1D340 (119616). That is an offset of 0x40,
' or 64, from the block base 119552. Nothing sits between 0x1D31C and 0x1D33F. The type "3" run
' holds 78 entries and ends at PERPH_RESET_CTL4, 0x1D3DB.
lstBadgerRegisters.Add(BadgerReg)

'Register LED2_SAFETY_TIMER RevNum: 0 FullAddress: 0x01D341 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED2_SAFETY_TIMER", .FullAddress = 119617, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED3_SAFETY_TIMER RevNum: 0 FullAddress: 0x01D342 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED3_SAFETY_TIMER", .FullAddress = 119618, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED1_ITARGET RevNum: 0 FullAddress: 0x01D343 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED1_ITARGET", .FullAddress = 119619, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED2_ITARGET RevNum: 0 FullAddress: 0x01D344 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED2_ITARGET", .FullAddress = 119620, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED3_ITARGET RevNum: 0 FullAddress: 0x01D345 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED3_ITARGET", .FullAddress = 119621, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register ENABLE_CONTROL RevNum: 0 FullAddress: 0x01D346 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "ENABLE_CONTROL", .FullAddress = 119622, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED_IRESOLUTION RevNum: 0 FullAddress: 0x01D347 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED_IRESOLUTION", .FullAddress = 119623, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register STROBE_CFG RevNum: 0 FullAddress: 0x01D348 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "STROBE_CFG", .FullAddress = 119624, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED1_STROBE_CTRL RevNum: 0 FullAddress: 0x01D349 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED1_STROBE_CTRL", .FullAddress = 119625, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED2_STROBE_CTRL RevNum: 0 FullAddress: 0x01D34A Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED2_STROBE_CTRL", .FullAddress = 119626, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED3_STROBE_CTRL RevNum: 0 FullAddress: 0x01D34B Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED3_STROBE_CTRL", .FullAddress = 119627, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register EN_LED_CTRL RevNum: 0 FullAddress: 0x01D34C Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "EN_LED_CTRL", .FullAddress = 119628, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED1_HDRM_PRGM RevNum: 0 FullAddress: 0x01D34D Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED1_HDRM_PRGM", .FullAddress = 119629, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED2_HDRM_PRGM RevNum: 0 FullAddress: 0x01D34E Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED2_HDRM_PRGM", .FullAddress = 119630, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED3_HDRM_PRGM RevNum: 0 FullAddress: 0x01D34F Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED3_HDRM_PRGM", .FullAddress = 119631, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED_HDRM_AUTO_MODE RevNum: 0 FullAddress: 0x01D350 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED_HDRM_AUTO_MODE", .FullAddress = 119632, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register WARMUP_DELAY RevNum: 0 FullAddress: 0x01D351 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "WARMUP_DELAY", .FullAddress = 119633, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register ISC_DELAY RevNum: 0 FullAddress: 0x01D352 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "ISC_DELAY", .FullAddress = 119634, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register THERMAL_RAMP_DN_RATE RevNum: 0 FullAddress: 0x01D355 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "THERMAL_RAMP_DN_RATE", .FullAddress = 119637, .RegisterType = "3", .ReadWriteAttribute = "0"}
' THERMAL_RAMP_DN_RATE is at 0x1D355 (119637) and follows ISC_DELAY at 0x1D352. 0x1D353 and
' 0x1D354 have no entry.
lstBadgerRegisters.Add(BadgerReg)

'Register THERMAL_THRSH1 RevNum: 0 FullAddress: 0x01D356 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "THERMAL_THRSH1", .FullAddress = 119638, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register THERMAL_THRSH2 RevNum: 0 FullAddress: 0x01D357 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "THERMAL_THRSH2", .FullAddress = 119639, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register THERMAL_THRSH3 RevNum: 0 FullAddress: 0x01D358 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "THERMAL_THRSH3", .FullAddress = 119640, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register THERMAL_HYSTERESIS RevNum: 0 FullAddress: 0x01D359 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "THERMAL_HYSTERESIS", .FullAddress = 119641, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register THERMAL_DEBOUNCE RevNum: 0 FullAddress: 0x01D35A Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "THERMAL_DEBOUNCE", .FullAddress = 119642, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register RGLR_RAMP_RATE RevNum: 0 FullAddress: 0x01D35B Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "RGLR_RAMP_RATE", .FullAddress = 119643, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register ALT_RAMP_DN_RATE RevNum: 0 FullAddress: 0x01D35C Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "ALT_RAMP_DN_RATE", .FullAddress = 119644, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register STROBE_DEBOUNCE RevNum: 0 FullAddress: 0x01D35D Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "STROBE_DEBOUNCE", .FullAddress = 119645, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register MASK_DEBOUNCE RevNum: 0 FullAddress: 0x01D35E Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "MASK_DEBOUNCE", .FullAddress = 119646, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register FAULT_DEBOUNCE RevNum: 0 FullAddress: 0x01D35F Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "FAULT_DEBOUNCE", .FullAddress = 119647, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register VPH_DROOP_CFG RevNum: 0 FullAddress: 0x01D360 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "VPH_DROOP_CFG", .FullAddress = 119648, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register VPH_DROOP_THRESHOLD RevNum: 0 FullAddress: 0x01D361 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "VPH_DROOP_THRESHOLD", .FullAddress = 119649, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register VPH_DROOP_DEBOUNCE RevNum: 0 FullAddress: 0x01D362 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "VPH_DROOP_DEBOUNCE", .FullAddress = 119650, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register BCL_CFG RevNum: 0 FullAddress: 0x01D363 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "BCL_CFG", .FullAddress = 119651, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register MASK_GP_CFG RevNum: 0 FullAddress: 0x01D365 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "MASK_GP_CFG", .FullAddress = 119653, .RegisterType = "3", .ReadWriteAttribute = "0"}
' MASK_GP_CFG is at 0x1D365 (119653) and follows BCL_CFG at 0x1D363. 0x1D364 has no entry.
lstBadgerRegisters.Add(BadgerReg)

'Register BOB_ILIMIT_CFG RevNum: 0 FullAddress: 0x01D366 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "BOB_ILIMIT_CFG", .FullAddress = 119654, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register ILED_GRT_THRESHOLD RevNum: 0 FullAddress: 0x01D367 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "ILED_GRT_THRESHOLD", .FullAddress = 119655, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register MAIN_MITIGATION_ICLAMP_LOW RevNum: 0 FullAddress: 0x01D368 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "MAIN_MITIGATION_ICLAMP_LOW", .FullAddress = 119656, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register MAIN_MITIGATION_ICLAMP_MID RevNum: 0 FullAddress: 0x01D369 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "MAIN_MITIGATION_ICLAMP_MID", .FullAddress = 119657, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register SUB_MITIGATION_ICLAMP_LOW RevNum: 0 FullAddress: 0x01D36A Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "SUB_MITIGATION_ICLAMP_LOW", .FullAddress = 119658, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register SUB_MITIGATION_ICLAMP_MID RevNum: 0 FullAddress: 0x01D36B Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "SUB_MITIGATION_ICLAMP_MID", .FullAddress = 119659, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register HDRM_SHR_SNS_WIDTH RevNum: 0 FullAddress: 0x01D36C Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "HDRM_SHR_SNS_WIDTH", .FullAddress = 119660, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register VG_GRT_2VT_DEBOUNCE RevNum: 0 FullAddress: 0x01D36D Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "VG_GRT_2VT_DEBOUNCE", .FullAddress = 119661, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register MITIGATION_SEL RevNum: 0 FullAddress: 0x01D36E Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "MITIGATION_SEL", .FullAddress = 119662, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register MITIGATION_SW RevNum: 0 FullAddress: 0x01D36F Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "MITIGATION_SW", .FullAddress = 119663, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register PREEMPTIVE_LMH_LEVEL RevNum: 0 FullAddress: 0x01D370 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "PREEMPTIVE_LMH_LEVEL", .FullAddress = 119664, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register MULTI_STROBE_CTRL RevNum: 0 FullAddress: 0x01D371 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "MULTI_STROBE_CTRL", .FullAddress = 119665, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LPG_INPUT_CTRL RevNum: 0 FullAddress: 0x01D372 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LPG_INPUT_CTRL", .FullAddress = 119666, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED1_IDESTROBE_VAL RevNum: 0 FullAddress: 0x01D373 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED1_IDESTROBE_VAL", .FullAddress = 119667, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED2_IDESTROBE_VAL RevNum: 0 FullAddress: 0x01D374 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED2_IDESTROBE_VAL", .FullAddress = 119668, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED3_IDESTROBE_VAL RevNum: 0 FullAddress: 0x01D375 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED3_IDESTROBE_VAL", .FullAddress = 119669, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register CURRENT_DERATE_EN RevNum: 0 FullAddress: 0x01D376 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "CURRENT_DERATE_EN", .FullAddress = 119670, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register THERMAL_DERATE_EN RevNum: 0 FullAddress: 0x01D377 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "THERMAL_DERATE_EN", .FullAddress = 119671, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register CAL_STATUS1 RevNum: 0 FullAddress: 0x01D378 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "CAL_STATUS1", .FullAddress = 119672, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register CAL_STATUS2 RevNum: 0 FullAddress: 0x01D379 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "CAL_STATUS2", .FullAddress = 119673, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED1_VDS_TRIM_CAL_VALUE RevNum: 0 FullAddress: 0x01D37A Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED1_VDS_TRIM_CAL_VALUE", .FullAddress = 119674, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED2_VDS_TRIM_CAL_VALUE RevNum: 0 FullAddress: 0x01D37B Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED2_VDS_TRIM_CAL_VALUE", .FullAddress = 119675, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED3_VDS_TRIM_CAL_VALUE RevNum: 0 FullAddress: 0x01D37C Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED3_VDS_TRIM_CAL_VALUE", .FullAddress = 119676, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED1_MAIN_TRIM_CAL_VALUE RevNum: 0 FullAddress: 0x01D380 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED1_MAIN_TRIM_CAL_VALUE", .FullAddress = 119680, .RegisterType = "3", .ReadWriteAttribute = "0"}
' LED1_MAIN_TRIM_CAL_VALUE is at 0x1D380 (119680) and follows LED3_VDS_TRIM_CAL_VALUE at 0x1D37C.
' 0x1D37D to 0x1D37F have no entry.
lstBadgerRegisters.Add(BadgerReg)

'Register LED2_MAIN_TRIM_CAL_VALUE RevNum: 0 FullAddress: 0x01D381 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED2_MAIN_TRIM_CAL_VALUE", .FullAddress = 119681, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED3_MAIN_TRIM_CAL_VALUE RevNum: 0 FullAddress: 0x01D382 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED3_MAIN_TRIM_CAL_VALUE", .FullAddress = 119682, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register TEMP_SNS_IBIAS_TRIM_CAL_VALUE RevNum: 0 FullAddress: 0x01D383 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "TEMP_SNS_IBIAS_TRIM_CAL_VALUE", .FullAddress = 119683, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register CAL_TIMER_CTL RevNum: 0 FullAddress: 0x01D384 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "CAL_TIMER_CTL", .FullAddress = 119684, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register CHOPPING RevNum: 0 FullAddress: 0x01D385 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "CHOPPING", .FullAddress = 119685, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register AHM_TRIM_FB_DEBOUNCE RevNum: 0 FullAddress: 0x01D386 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "AHM_TRIM_FB_DEBOUNCE", .FullAddress = 119686, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register CHICKEN_BITS RevNum: 0 FullAddress: 0x01D387 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "CHICKEN_BITS", .FullAddress = 119687, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register VREG_READY_CFG RevNum: 0 FullAddress: 0x01D388 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "VREG_READY_CFG", .FullAddress = 119688, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register scbO_DERATE_THRESHOLD RevNum: 0 FullAddress: 0x01D389 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "scbO_DERATE_THRESHOLD", .FullAddress = 119689, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register scbO_DERATE_CFG RevNum: 0 FullAddress: 0x01D38A Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "scbO_DERATE_CFG", .FullAddress = 119690, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register scbO_DERATE_DEBOUNCE RevNum: 0 FullAddress: 0x01D38B Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "scbO_DERATE_DEBOUNCE", .FullAddress = 119691, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register USB_PRESENT_DERATE_CFG RevNum: 0 FullAddress: 0x01D38C Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "USB_PRESENT_DERATE_CFG", .FullAddress = 119692, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register CAL_CTL1 RevNum: 0 FullAddress: 0x01D38D Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "CAL_CTL1", .FullAddress = 119693, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register CAL_CTL2 RevNum: 0 FullAddress: 0x01D38E Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "CAL_CTL2", .FullAddress = 119694, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register CAL_REQUEST RevNum: 0 FullAddress: 0x01D38F Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "CAL_REQUEST", .FullAddress = 119695, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LOCKBIT_D1 RevNum: 0 FullAddress: 0x01D3D1 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LOCKBIT_D1", .FullAddress = 119761, .RegisterType = "3", .ReadWriteAttribute = "0"}
' LOCKBIT_D1 is at 0x1D3D1 (119761) and follows CAL_REQUEST at 0x1D38F (119695). The 65 addresses
' from 0x1D390 to 0x1D3D0 have no entry, the largest gap in the list.
lstBadgerRegisters.Add(BadgerReg)

'Register PERPH_RESET_CTL2 RevNum: 0 FullAddress: 0x01D3D9 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "PERPH_RESET_CTL2", .FullAddress = 119769, .RegisterType = "3", .ReadWriteAttribute = "0"}
' PERPH_RESET_CTL2 is at 0x1D3D9 (119769). 0x1D3D2 to 0x1D3D8 have no entry, so there is no
' PERPH_RESET_CTL1 in this list.
lstBadgerRegisters.Add(BadgerReg)

'Register PERPH_RESET_CTL3 RevNum: 0 FullAddress: 0x01D3DA Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "PERPH_RESET_CTL3", .FullAddress = 119770, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register PERPH_RESET_CTL4 RevNum: 0 FullAddress: 0x01D3DB Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "PERPH_RESET_CTL4", .FullAddress = 119771, .RegisterType = "3", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register INT_TEST1 RevNum: 0 FullAddress: 0x01D3E0 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "INT_TEST1", .FullAddress = 119776, .RegisterType = "4", .ReadWriteAttribute = "0"}
' INT_TEST1 opens the RegisterType "4" run at 0x1D3E0 (119776), after a gap from 0x1D3DC to
' 0x1D3DF. The run holds 13 consecutive entries through TIMER_DISA_MITIGATION_CLAMP at 0x1D3EC.
' RegisterType "2" is not used by any entry.
lstBadgerRegisters.Add(BadgerReg)

'Register INT_TEST_VAL RevNum: 0 FullAddress: 0x01D3E1 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "INT_TEST_VAL", .FullAddress = 119777, .RegisterType = "4", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register TEST1 RevNum: 0 FullAddress: 0x01D3E2 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "TEST1", .FullAddress = 119778, .RegisterType = "4", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register TEST2 RevNum: 0 FullAddress: 0x01D3E3 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "TEST2", .FullAddress = 119779, .RegisterType = "4", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register TEST3 RevNum: 0 FullAddress: 0x01D3E4 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "TEST3", .FullAddress = 119780, .RegisterType = "4", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register TEST4 RevNum: 0 FullAddress: 0x01D3E5 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "TEST4", .FullAddress = 119781, .RegisterType = "4", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register TEST5 RevNum: 0 FullAddress: 0x01D3E6 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "TEST5", .FullAddress = 119782, .RegisterType = "4", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register TEST6 RevNum: 0 FullAddress: 0x01D3E7 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "TEST6", .FullAddress = 119783, .RegisterType = "4", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register TEST7 RevNum: 0 FullAddress: 0x01D3E8 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "TEST7", .FullAddress = 119784, .RegisterType = "4", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register TEST8 RevNum: 0 FullAddress: 0x01D3E9 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "TEST8", .FullAddress = 119785, .RegisterType = "4", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register TEST9 RevNum: 0 FullAddress: 0x01D3EA Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "TEST9", .FullAddress = 119786, .RegisterType = "4", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register TEST10 RevNum: 0 FullAddress: 0x01D3EB Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "TEST10", .FullAddress = 119787, .RegisterType = "4", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register TIMER_DISA_MITIGATION_CLAMP RevNum: 0 FullAddress: 0x01D3EC Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "TIMER_DISA_MITIGATION_CLAMP", .FullAddress = 119788, .RegisterType = "4", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register TRIM_NUM RevNum: 0 FullAddress: 0x01D3F0 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "TRIM_NUM", .FullAddress = 119792, .RegisterType = "5", .ReadWriteAttribute = "0"}
' TRIM_NUM opens the RegisterType "5" run at 0x1D3F0 (119792), after a gap from 0x1D3ED to
' 0x1D3EF. The run fills all sixteen addresses up to 0x1D3FF with no gap. FTrim is still 0 on
' these entries, the same as on every other entry.
lstBadgerRegisters.Add(BadgerReg)

'Register TEMP_SNS_MAINAMP1_TRIM RevNum: 0 FullAddress: 0x01D3F1 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "TEMP_SNS_MAINAMP1_TRIM", .FullAddress = 119793, .RegisterType = "5", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register IREF_TC_MAINAMP2_TRIM RevNum: 0 FullAddress: 0x01D3F2 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "IREF_TC_MAINAMP2_TRIM", .FullAddress = 119794, .RegisterType = "5", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED1_IREF_TRIM_HI RevNum: 0 FullAddress: 0x01D3F3 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED1_IREF_TRIM_HI", .FullAddress = 119795, .RegisterType = "5", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED1_IREF_TRIM_MID RevNum: 0 FullAddress: 0x01D3F4 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED1_IREF_TRIM_MID", .FullAddress = 119796, .RegisterType = "5", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED1_IREF_TRIM_LO RevNum: 0 FullAddress: 0x01D3F5 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED1_IREF_TRIM_LO", .FullAddress = 119797, .RegisterType = "5", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED1_VDS_TRIM RevNum: 0 FullAddress: 0x01D3F6 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED1_VDS_TRIM", .FullAddress = 119798, .RegisterType = "5", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED2_IREF_TRIM_HI RevNum: 0 FullAddress: 0x01D3F7 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED2_IREF_TRIM_HI", .FullAddress = 119799, .RegisterType = "5", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED2_IREF_TRIM_MID RevNum: 0 FullAddress: 0x01D3F8 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED2_IREF_TRIM_MID", .FullAddress = 119800, .RegisterType = "5", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED2_IREF_TRIM_LO RevNum: 0 FullAddress: 0x01D3F9 Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED2_IREF_TRIM_LO", .FullAddress = 119801, .RegisterType = "5", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED2_VDS_TRIM RevNum: 0 FullAddress: 0x01D3FA Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED2_VDS_TRIM", .FullAddress = 119802, .RegisterType = "5", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED3_IREF_TRIM_HI RevNum: 0 FullAddress: 0x01D3FB Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED3_IREF_TRIM_HI", .FullAddress = 119803, .RegisterType = "5", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED3_IREF_TRIM_MID RevNum: 0 FullAddress: 0x01D3FC Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED3_IREF_TRIM_MID", .FullAddress = 119804, .RegisterType = "5", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED3_IREF_TRIM_LO RevNum: 0 FullAddress: 0x01D3FD Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED3_IREF_TRIM_LO", .FullAddress = 119805, .RegisterType = "5", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED3_VDS_TRIM RevNum: 0 FullAddress: 0x01D3FE Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED3_VDS_TRIM", .FullAddress = 119806, .RegisterType = "5", .ReadWriteAttribute = "0"}
lstBadgerRegisters.Add(BadgerReg)

'Register LED3_MAINAMP_TRIM RevNum: 0 FullAddress: 0x01D3FF Rev History:  Values are 0x00 to 0xFF
BadgerReg = New BadgerRegister With {.FTrim = 0, .No_Doc = False, .Sec_Lock_Access = 0, .BitsUsedMask = 0, .RegisterValue = 0, .Name = "LED3_MAINAMP_TRIM", .FullAddress = 119807, .RegisterType = "5", .ReadWriteAttribute = "0"}
' LED3_MAINAMP_TRIM at 0x1D3FF (119807) is the last and highest address. 119807 - 119552 = 255, so
' every entry's offset from the block base fits in one byte.
lstBadgerRegisters.Add(BadgerReg)


        ' The list holds 130 entries: 12 of type "0", 11 of type "1", 78 of type "3", 13 of type
        ' "4" and 16 of type "5". No two entries share a Name or a FullAddress.
        Return lstBadgerRegisters

    End Function
End Class
