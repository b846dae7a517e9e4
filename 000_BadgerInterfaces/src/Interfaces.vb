Namespace Interfaces

    ''' <summary>
    ''' Register group by offset within a peripheral's 256-byte space. The tables name the same
    ''' seven groups in several spellings, so each group value carries all of them.
    ''' </summary>
    Public Enum BadgerRegisterTypes
        ' 0x00-0x0F
        Common = 0
        ''' <summary>
        ''' Every spelling in a group has the same number as the group's first name, so values
        ''' compare equal whichever spelling set them; Enum.ToString on such a value may return any
        ''' of its names, so compare by value, not by name text.
        ''' </summary>
        Unique_Register_Or_Security = 0
        Common_Registers = 0
        NORMAL = 0
        ''' <summary>
        ''' The letters A to G stand for groups 0 to 6, in address order.
        ''' </summary>
        A = 0
        ' 0x10-0x1F
        IntRt = 1
        INTERRUPT = 1
        INT_Registers = 1
        B = 1
        ' 0x20-0x3F
        Periph_Rst = 2
        Slow_Control_Register = 2
        VS_LDOSMPS_Registers = 2
        CONFIG = 2
        C = 2
        ' 0x40-0x4F
        Pmic_Array = 3
        Fast_Control_Register = 3
        VSET_Reg_Category = 3
        ARRAY = 3
        D = 3
        ' 0x50-0xDF
        Pmic_Ctrl = 4
        Current_Regulator_Register = 4
        BYPASS_Reg_Category = 4
        FUNCTIONAL = 4
        ''' <summary>
        ''' An extra spelling that also means group 4, offsets 0x50-0xDF.
        ''' </summary>
        OTP_SBL = 4
        E = 4
        ' 0xE0-0xEF
        Pmic_Dbg_Ctrl = 5
        Test_Register = 5
        Test_Registers = 5
        INT_TEST = 5
        F = 5
        ' 0xF0-0xFF
        Pmic_Trim = 6
        Trim_Register = 6
        Trim_Registers = 6
        TRIM_CODE = 6
        MFG_ID = 6
        G = 6
        ' Selectors that name no offset group
        All = 7
        General = 8
        Summit = 9
        Configuration = 10
        Data = 11
    End Enum

    ''' <summary>
    ''' 0 read-only, 1 read-write, 2 write-only or cleared on write.
    ''' </summary>
    Public Enum AccessType
        R = 0
        READ_ONLY = 0
        ''' <summary>
        ''' Square brackets let the keywords ReadOnly and WriteOnly be used as member names.
        ''' </summary>
        [ReadOnly] = 0
        RW = 1
        READ_WRITE = 1
        ReadWrite = 1
        ''' <summary>
        ''' W has value 1, the same as RW, so a register marked W counts as read-write; value 2
        ''' comes only from C, WRITE_ONLY, WriteOnly or ReadClear.
        ''' </summary>
        W = 1
        C = 2
        WRITE_ONLY = 2
        [WriteOnly] = 2
        ReadClear = 2
    End Enum

    ''' <summary>
    ''' A named choice within a field, found through IBadgerField.GetSetting by name.
    ''' </summary>
    Public Interface IBadgerSetting
        Property Name As String
        Property Index As Integer
        Property Description As String
    End Interface

    Public Interface IBadgerField
        Property Name As String
        Property StartingBit As Integer
        Property NumberOfBits As Integer
        Property DefaultValue As Integer
        Property Description As String
        Property Settings As List(Of IBadgerSetting)
        ''' <summary>
        ''' A read-only property that takes an argument, so callers write field.GetSetting("name")
        ''' as if it were an indexer.
        ''' </summary>
        ReadOnly Property GetSetting(strSettingName As String) As IBadgerSetting
    End Interface

    Public Interface IBadgerRegister
        Property RegisterValue As Integer
        Property RegisterValueLong As Long
        Property Name As String
        ''' <summary>
        ''' The low byte is the offset within the peripheral that
        ''' BadgerRegisterType.GetRegisterTypeFromAddress maps to a group; the placeholder map
        ''' builds it as base plus offset, for example &amp;HF000 + &amp;H47.
        ''' </summary>
        Property FullAddress As Long
        Property RegisterType As BadgerRegisterTypes
        Property ReadWriteAttribute As AccessType
        Property Fields As List(Of IBadgerField)
        ReadOnly Property GetField(strFieldName As String) As IBadgerField
        ReadOnly Property IsSummitTrimRegister As Boolean
        ReadOnly Property IsNoDocRegister As Boolean
        Property ParentPeripheralName As String
        Property Attributes As String
        Property DefaultValueIPCAT As Integer
        Property DefaultValue As Integer
        Property IPCAT_Id As Integer
        Property ReadMask As Integer
        Property WriteMask As Integer
        Property Sec_Lock_Access As Integer
        Property No_Doc As Boolean
        Property BitsUsedMask As Integer
    End Interface

    ''' <summary>
    ''' What every bus wrapper offers: register and page access by full address, with or without a
    ''' slave-ID mask, slave discovery and the sequencer.
    ''' </summary>
    Public Interface CommunicationProtocol
        Property UseSPMII2CSyncLock As Boolean
        ReadOnly Property ReadError As Boolean
        ReadOnly Property WriteError As Boolean
        Function DongleConnected() As Boolean
        Function GetSlaveAddressFromFullAddress(lngFullAddress As Long) As Integer()
        ''' <summary>
        ''' Each read and write has two forms, with and without SID_Mask; the forms without it take
        ''' only the register or the full address.
        ''' </summary>
        Function ReadByte(SID_Mask As Integer, br As IBadgerRegister) As Byte()
        Function ReadByte(br As IBadgerRegister) As Byte()
        Function ReadPage(SID_Mask As Integer, lngFullAddress As Long, intCount As Integer, intBus As Integer) As Byte()
        Function ReadPage(SID_Mask As Integer, lngFullAddress As Long, intCount As Integer) As Byte()
        Function ReadPage(lngFullAddress As Long, intCount As Integer) As Byte()
        Function ReadPage2(SID_Mask As Integer, lngFullAddress As Long, intCount As Integer) As Byte()
        Function ReadPage2(lngFullAddress As Long, intCount As Integer) As Byte()
        Sub WriteByte(SID_Mask As Integer, br As IBadgerRegister)
        Sub WriteByte(br As IBadgerRegister)
        Sub WritePage(SID_Mask As Integer, lngFullAddress As Long, intDataArray() As Integer, intBus As Integer)
        Sub WritePage(SID_Mask As Integer, lngFullAddress As Long, intDataArray() As Integer)
        Sub WritePage(lngFullAddress As Long, intDataArray() As Integer)
        Sub WritePage2(SID_Mask As Integer, lngFullAddress As Long, intDataArray() As Integer)
        Sub WritePage2(lngFullAddress As Long, intDataArray() As Integer)
        Sub Write2Bytes(SID_Mask As Integer, br As IBadgerRegister, br1 As IBadgerRegister)
        Sub SEC_ACCESS_UNLOCK(SID_Mask As Integer, intPeripheralId As Integer)
        ''' <summary>
        ''' Both optional arguments can be left out, so FindSlaveAddress(True) is a valid first
        ''' search; FindNextSlaveAddress takes the GUI index directly.
        ''' </summary>
        Function FindSlaveAddress(blnShowMsg As Boolean, Optional blnFindNext As Boolean = False, Optional intGUISelectedIndex As Integer = 0) As Integer
        Function FindNextSlaveAddress(intGUISelectedIndex As Integer) As Integer
        Function CheckForAck(intSlaveId As Integer) As Integer
        Function Seq_Run(lstInput As Object) As List(Of Long)
        Sub Set_SPMI_VIO_1p2V()
    End Interface

    ''' <summary>
    ''' A module form as the controller and the controls see it. Form_Name must equal the form's
    ''' Name; DictGrid maps a full register address to its grid row.
    ''' </summary>
    Public Interface IPMICGUI_Form
        ReadOnly Property Form_Name As String
        ReadOnly Property TabMain As TabControl
        ''' <summary>
        ''' The Badger controls cast FindForm to this interface and write their hover text into this
        ''' label on every mouse move.
        ''' </summary>
        ReadOnly Property RegBitMouseMoveLabel As Label
        Property GUIChecksum As String
        ReadOnly Property DictGrid As Dictionary(Of Long, Integer)
        ReadOnly Property RadioBin As RadioButton
        ReadOnly Property RadioDec As RadioButton
        ReadOnly Property RadioHex As RadioButton
        ReadOnly Property GridRegs As DataGridView
    End Interface

End Namespace

Namespace Properties

    ''' <summary>
    ''' SecureRegister is the only member and has value 1, so a variable of this type that is never
    ''' set holds 0, which has no name.
    ''' </summary>
    Public Enum eSecureRegisterClass
        SecureRegister = 1
    End Enum

End Namespace
