''' <summary>
''' Divides a 256-address peripheral register block into named inclusive ranges, each exposed as a
''' Start/End pair of read-only properties. The values are fixed field initializers with no setters,
''' so every instance reports the same map. The status, interrupt, reserved, control, test and trim
''' ranges cover 0x00 to 0xFF with no gaps.
''' </summary>
Public Class clsPeripheralMapping
    ''' <summary>
    ''' Each pair is inclusive at both ends. Status 0x00 to 0x0F is 16 addresses. Adding Interrupt
    ''' 16, Reserved 32, Control 160, Test 16 and Trim 16 gives 256 in total.
    ''' </summary>
    Private _intStatus_Start As Integer = &H0, _intStatus_End As Integer = &HF
    Private _intInterrupt_Start As Integer = &H10, _intInterrupt_End As Integer = &H1F
    Private _intReserved_Start As Integer = &H20, _intReserved_End As Integer = &H3F
    ''' <summary>
    ''' Control overlaps the next three pairs. CommandFTRIM 0x40-0x4F (16), Config 0x50-0xCF (128)
    ''' and ControlFTRIM 0xD0-0xDF (16) sum to Control's 160, so any Control address also falls in
    ''' exactly one of them.
    ''' </summary>
    Private _intControl_Start As Integer = &H40, _intControl_End As Integer = &HDF
    Private _intCommandFTRIM_Start As Integer = &H40, _intCommandFTRIM_End As Integer = &H4F
    Private _intConfig_Start As Integer = &H50, _intConfig_End As Integer = &HCF
    Private _intControlFTRIM_Start As Integer = &HD0, _intControlFTRIM_End As Integer = &HDF
    Private _intTest_Start As Integer = &HE0, _intTest_End As Integer = &HEF
    Private _intTrim_Start As Integer = &HF0, _intTrim_End As Integer = &HFF

    ''' <summary>
    ''' Because the End values belong to their range, loops driven by these getters need to run to
    ''' End inclusive, for example For a = StatusStart To StatusEnd.
    ''' </summary>
    Public ReadOnly Property StatusStart() As Integer
        Get
            Return _intStatus_Start
        End Get
    End Property
    Public ReadOnly Property StatusEnd() As Integer
        Get
            Return _intStatus_End
        End Get
    End Property
    Public ReadOnly Property InterruptStart() As Integer
        Get
            Return _intInterrupt_Start
        End Get
    End Property
    Public ReadOnly Property InterruptEnd() As Integer
        Get
            Return _intInterrupt_End
        End Get
    End Property
    Public ReadOnly Property ReservedStart() As Integer
        Get
            Return _intReserved_Start
        End Get
    End Property
    Public ReadOnly Property ReservedEnd() As Integer
        Get
            Return _intReserved_End
        End Get
    End Property
    Public ReadOnly Property ControlStart() As Integer
        Get
            Return _intControl_Start
        End Get
    End Property
    Public ReadOnly Property ControlEnd() As Integer
        Get
            Return _intControl_End
        End Get
    End Property
    Public ReadOnly Property CommandFTRIMStart() As Integer
        Get
            Return _intCommandFTRIM_Start
        End Get
    End Property
    Public ReadOnly Property CommandFTRIMEnd() As Integer
        Get
            Return _intCommandFTRIM_End
        End Get
    End Property
    Public ReadOnly Property ConfigStart() As Integer
        Get
            Return _intConfig_Start
        End Get
    End Property
    Public ReadOnly Property ConfigEnd() As Integer
        Get
            Return _intConfig_End
        End Get
    End Property
    Public ReadOnly Property ControlFTRIMStart() As Integer
        Get
            Return _intControlFTRIM_Start
        End Get
    End Property
    Public ReadOnly Property ControlFTRIMEnd() As Integer
        Get
            Return _intControlFTRIM_End
        End Get
    End Property
    Public ReadOnly Property TestStart() As Integer
        Get
            Return _intTest_Start
        End Get
    End Property
    Public ReadOnly Property TestEnd() As Integer
        Get
            Return _intTest_End
        End Get
    End Property
    ''' <summary>
    ''' TrimEnd is 0xFF, the last address of the block and the upper bound of gintPeripheralSize
    ''' minus one.
    ''' </summary>
    Public ReadOnly Property TrimStart() As Integer
        Get
            Return _intTrim_Start
        End Get
    End Property
    Public ReadOnly Property TrimEnd() As Integer
        Get
            Return _intTrim_End
        End Get
    End Property
End Class
