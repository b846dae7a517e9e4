' Holds process-wide settings and identity tables for a register-access GUI. Const groups describe
' each supported device variant. Public Shared fields carry run-time state such as detected
' revisions, bus speeds and access mode. Nested enums name the bus kinds, access modes and slave
' IDs. Every member is shared, so all code in the process reads and writes the same copy, and
' nothing here orders or locks those accesses.
Imports ProjectLibraries.Interfaces.Common

Public Class clsGlobals
    ''' <summary>
    ''' Four parallel Const groups follow, keyed by the same suffix (none, B, V6F, V6J, V8D, V8G,
    ''' V8I, K, PMRK, CAM1, CAM2, Luminous, V8F): part name, internal name, channel suffix and
    ''' identifier register value. A new variant needs one entry in each group. Luminous has no
    ''' channel suffix constant, so code that builds names from all four groups cannot treat it like
    ''' the others.
    ''' </summary>
    Public Const gstrPartName As String = "PM8550"
    Public Const gstrPartNameB As String = "PMIH010x"
    Public Const gstrPartNameV6F As String = "PM8550VS"
    Public Const gstrPartNameV6J As String = "PM8550VS"
    Public Const gstrPartNameV8D As String = "PM8550VE"
    Public Const gstrPartNameV8G As String = "PM8550VE"
    Public Const gstrPartNameV8I As String = "PM8550VE"
    Public Const gstrPartNameK As String = "PMK8550"
    Public Const gstrPartNamePMRK As String = "PMR735D" 'outdated not used
    Public Const gstrPartNameCAM1 As String = "PM8010"
    Public Const gstrPartNameCAM2 As String = "PM8010"
    Public Const gstrPartNameLuminous As String = "PMD802X" '"The PMD801X is retired, so make this name PMD802X to reflect the latest revision. Part will still be identified using SID 4."
    Public Const gstrPartNameV8F As String = "PM8550VE" 'This needs to be addressed and appropriate PMIC selected
    Public Const gstrInternalName As String = "HUMU"
    Public Const gstrInternalNameB As String = "KIHOLO"
    Public Const gstrInternalNameV6F As String = "VOODOO_V6_F"
    Public Const gstrInternalNameV6J As String = "VOODOO_V6_J"
    Public Const gstrInternalNameV8D As String = "VOODOO_V8_D"
    Public Const gstrInternalNameV8G As String = "VOODOO_V8_G"
    Public Const gstrInternalNameV8I As String = "VOODOO_V8_I"
    Public Const gstrInternalNameK As String = "AZURA"
    Public Const gstrInternalNamePMRK As String = "NALOJR_K" 'outdated not used
    Public Const gstrInternalNameCAM1 As String = "ALRINOR2_M"
    Public Const gstrInternalNameCAM2 As String = "ALRINOR2_N"
    Public Const gstrInternalNameLuminous As String = "LUMINOUS"
    Public Const gstrInternalNameV8F As String = "VOODOO_V8_F"
    Public Const gstrChannelSuffix As String = "B" ' <--- SMEU
    Public Const gstrChannelSuffixB As String = "H"
    Public Const gstrChannelSuffixV6F As String = "F"
    Public Const gstrChannelSuffixV6J As String = "J"
    Public Const gstrChannelSuffixV8D As String = "D"
    Public Const gstrChannelSuffixV8G As String = "G"
    Public Const gstrChannelSuffixV8I As String = "I"
    Public Const gstrChannelSuffixK As String = "A"
    Public Const gstrChannelSuffixPMRK As String = "K" 'outdated not used
    Public Const gstrChannelSuffixCAM1 As String = "M"
    Public Const gstrChannelSuffixCAM2 As String = "N"
    Public Const gstrChannelSuffixV8F As String = "F" 'This needs to be addressed to correct slave-ID/channel-ID
    ''' <summary>
    ''' Identifier values repeat across variants: 69 for V6F and V6J, 70 for every V8 entry and 65
    ''' for both CAM entries. These numbers alone therefore cannot tell those variants apart.
    ''' </summary>
    Public Const gintIdentifierRegisterValue As Integer = 73
    Public Const gintIdentifierRegisterValueB As Integer = 86
    Public Const gintIdentifierRegisterValueV6F As Integer = 69
    Public Const gintIdentifierRegisterValueV6J As Integer = 69
    Public Const gintIdentifierRegisterValueV8D As Integer = 70
    Public Const gintIdentifierRegisterValueV8G As Integer = 70
    Public Const gintIdentifierRegisterValueV8I As Integer = 70
    Public Const gintIdentifierRegisterValueK As Integer = 74
    Public Const gintIdentifierRegisterValuePMRK As Integer = 72 'outdated not used
    Public Const gintIdentifierRegisterValueCAM1 As Integer = 65
    Public Const gintIdentifierRegisterValueCAM2 As Integer = 65
    Public Const gintIdentifierRegisterValueLuminous As Integer = 87
    Public Const gintIdentifierRegisterValueV8F As Integer = 70 'This needs to be addressed and appropriate PMIC selected

    ''' <summary>
    ''' The IPCAT and DCE groups use a different suffix scheme (none, B, C) from the groups above,
    ''' so match entries by their own suffix, not by position. Const values are copied into the
    ''' compiled code of every assembly that reads them, so changing one means rebuilding those
    ''' assemblies.
    ''' </summary>
    Public Const gintIPCATPartId As Integer = &H0
    Public Const gintIPCATPartIdB As Integer = &H13C
    Public Const gintIPCATPartIdC As Integer = &H0
    Public Const gintIPCATPartVersionId As Integer = &H0
    Public Const gintIPCATPartVersionIdB As Integer = &H1462
    Public Const gintIPCATPartVersionIdC As Integer = &H0
    Public Const gintIPCATRevIdModuleId As Integer = &H0
    Public Const gintIPCATRevIdModuleIdB As Integer = &H40B4F0
    Public Const gintIPCATRevIdModuleIdC As Integer = &H31
    Public Const gstrPartNameDisplay As String = "PM8750"

    Public Const gstrDCE_PartName As String = "Humu"
    Public Const gstrDCE_SiliconVer As String = "1.0"
    Public Const gstrDCE_SlaveOffset As String = "0"
    Public Const gstrDCE_PartNameB As String = "Voodoo6"
    Public Const gstrDCE_SiliconVerB As String = "1.0"
    Public Const gstrDCE_SlaveOffsetB As String = "0"
    Public Const gstrDCE_PartNameC As String = "Kiholo"
    Public Const gstrDCE_SiliconVerC As String = "1.0"
    Public Const gstrDCE_SlaveOffsetC As String = "0"

    ''' <summary>
    ''' Run-time state starts here. Unlike the Const values, these are ordinary shared fields whose
    ''' initial values last until some code assigns them.
    ''' </summary>
    Public Shared gstrDongleFWVersion As String = ""
    Public Shared gblnEVB_SKEW_1S As Boolean = False
    ''' <summary>
    ''' The RevId strings start as eight X characters and keep that text until assigned. The
    ''' PartRevision strings below have no initializer and start as Nothing, so readers must allow
    ''' for both forms.
    ''' </summary>
    Public Shared gstrRevId As String = "XXXXXXXX"
    Public Shared gstrRevIdB As String = "XXXXXXXX"
    Public Shared gstrRevIdC As String = "XXXXXXXX"
    Public Shared gstrRevIdK As String = "XXXXXXXX"
    Public Shared gstrPartRevision As String
    Public Shared gstrPartRevisionB As String
    Public Shared gstrPartRevisionC As String
    Public Shared gstrPartRevisionK As String
    Public Shared gstrPartRevisionX As String
    ''' <summary>
    ''' The SBL identifiers and dates are kept as text, not numbers, in two sets: a default set and
    ''' one with the Lum suffix.
    ''' </summary>
    Public Shared gstrSBL_ID_0 As String = "18"
    Public Shared gstrSBL_ID_1 As String = "0D"
    Public Shared gstrSBL_Date As String = "04172024"
    Public Shared gstrSBL_ID_Lum_0 As String = "0D"
    Public Shared gstrSBL_ID_Lum_1 As String = "0C"
    Public Shared gstrSBL_Date_Lum As String = "10012024"
    Public Shared gblnSleep As Boolean = False
    Public Shared gintI2CSpeed As Integer = 2
    Public Shared gblnSambaMode As Boolean = False
    Public Shared gblnReadingFromHexFile As Boolean = False
    Public Shared gintMaxNumOfPointsInChart As Integer = 1000
    Public Shared gintUIUpdateDelay As Integer = 5
    Public Shared gstrBCSWIFEnabled As Boolean = False
    Public Shared gblnDongle_Seq_Available As Boolean = False

    ''' <summary>
    ''' Indexed by GUI_Access_Mode values. The eight entries line up with members 0 through 7, so
    ''' NONE (7) maps to the empty string. Reordering or extending only one of the two shifts every
    ''' lookup.
    ''' </summary>
    Public Shared GUI_Access_Mode_Internal() As String = {"CUST", "ENGG", "VOOC", "XMDC", "SSAFC", "CUST4", "OLED", ""}
    Public Enum GUI_Access_Mode
        CUSTOMER = 0
        ENGINEERING = 1
        CUSTOMER_EXTENDED1 = 2
        CUSTOMER_EXTENDED2 = 3
        CUSTOMER_EXTENDED3 = 4
        CUSTOMER_EXTENDED4 = 5
        CUSTOMER_EXTENDED5 = 6
        NONE = 7
    End Enum

    ''' <summary>
    ''' Starts at CUSTOMER (0), which maps to "CUST" in the array above.
    ''' </summary>
    Public Shared GUIAccessMode As GUI_Access_Mode = GUI_Access_Mode.CUSTOMER

    ''' <summary>
    ''' VB sizes arrays by upper bound, so this holds three flags, indices 0 to 2, all False at
    ''' start.
    ''' </summary>
    Public Shared PartDetected(2) As Boolean

    ''' <summary>
    ''' Fields without an initializer start at their type default: False, 0, Nothing, or the zero
    ''' member of an enum, which is I2CLevel._5P0 for gintI2CLevel.
    ''' </summary>
    Public Shared gblnRead As Boolean
    Public Shared gintSPMISpeed As Integer
    Public Shared gblnEnableSeq As Boolean
    Public Shared gblnFastSPMI As Boolean
    Public Shared gintI2CSpeedHW As Integer
    Public Shared gintI2CLevel As I2CLevel

    Public Shared gblnI2CHW As Boolean
    Public Shared gintTFDIOSelect As Integer
    Public Shared gintTFSeqSelect As Integer
    Public Shared gblnDisableOverRiding As Boolean

    ''' <summary>
    ''' Matches the 256 addresses 0x00 to 0xFF covered by the ranges in clsPeripheralMapping.
    ''' </summary>
    Public Const gintPeripheralSize As Integer = 256

    Public Shared glngLogCounter As Long 'TESTDATA
    Public Shared gblnFGScratchpadReadsTimedOut As Boolean
    Public Shared gstrLogFileName_Scratchpad As String 'TESTDATA
    Public Shared gblnFGCycleStretched As Boolean
    Public Shared gTimeReadTimeStamp As DateTime ' This is to set time-stamp for each reads only to be used with Scratchpad report
    Public Shared gstrFTRIMNum As String
    Public Shared gstrBCSWMessage As String
    Public Shared gblnHighlightControls As Boolean
    ''' <summary>
    ''' These default to their zero members: V2_BITBANG for both bus types and I2C for the protocol.
    ''' </summary>
    Public Shared gSPMIType As SPMIType
    Public Shared gI2CType As I2CType
    Public Shared gProtocolTypeSelected As ProtocolType

    ''' <summary>
    ''' Nothing until assigned, so any call through it before then raises NullReferenceException.
    ''' </summary>
    Public Shared objTF4P0_RegAccess As IRegisterAccess

    'NOT_USED_YET
#Disable Warning BC42507
    Public Enum Charger_Config
#Enable Warning BC42507
        ''' <summary>
        ''' Members begin with an underscore because VB identifiers cannot start with a digit.
        ''' I2CLevel uses the same form.
        ''' </summary>
        _1S1P = 0
        _2S = 1
        _1S2P = 2
    End Enum

    ''' <summary>
    ''' I2CType and SPMIType share some member names but give them different numbers (TF1P5 is 2
    ''' here and 1 in SPMIType). Convert between them by name, not by integer cast.
    ''' </summary>
    Public Enum I2CType
        V2_BITBANG = 0
        V2_HW = 1
        TF1P5 = 2
        TF4P0 = 3
        V3_BITBANG = 4
    End Enum

    Public Enum SPMIType
        V2_BITBANG = 0
        TF1P5 = 1
        TF3P0 = 2
        TF4P0 = 3
        FPGA = 4
    End Enum

    Public Enum I2CLevel
        _5P0 = 0
        _3P3 = 1
        _1P8 = 2
        _UNKNOWN_AND_NOT_5P0 = 3
    End Enum

    ''' <summary>
    ''' Inside a Structure, Dim declares public fields, so both strings are freely writable and
    ''' start as Nothing.
    ''' </summary>
    Public Structure PBS_File_Import
        Dim Data As String
        Dim Comments As String
    End Structure

    Public Enum ProtocolType
        I2C = 0
        SPMI = 1
    End Enum

    ''' <summary>
    ''' Values are not contiguous (2 and 11 have no member), so casting an arbitrary integer to this
    ''' enum can yield an unnamed value. LUMINOUS = 4 matches the SID named in the Luminous
    ''' part-name comment.
    ''' </summary>
    Public Enum SPMI_SID
        AZURA = 0
        HUMU = 1
        VOODOO8D = 3
        LUMINOUS = 4
        VOODOOXF = 5
        VOODOO8G = 6
        KIHOLO = 7
        VOODOO8I = 8
        VOODOO6J = 9
        NALOJRK = 10
        ALRINOR2M = 12
        ALRINOR2N = 13
    End Enum
End Class
