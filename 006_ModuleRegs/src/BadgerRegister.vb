' Describes one register and implements IBadgerRegister: its full address, access attribute, type,
' values, masks, defaults, flags and field list. Most members only store and return values. The
' logic sits in GridColor, IsSummitTrimRegister and GetField. GridColor chooses a display color
' from the low address byte, using one of two schemes selected by FTrim. Its fixed scheme defers
' to IsSummitTrimRegister for the top 16 addresses, and that check in turn depends on No_Doc.
' Fields must be assigned before GetField is used.
Imports System.Drawing
Imports BadgerInterfaces.Interfaces
Imports PMICGUI_Common_Library

Public Class BadgerRegister
    Implements BadgerInterfaces.Interfaces.IBadgerRegister

    Private _Name As String
    ''' <summary>
    ''' Only the low 8 bits are consulted here, by GridColor and IsSummitTrimRegister, so the
    ''' base-address part never affects colour or trim classification.
    ''' </summary>
    Private _FullAddress As Long 'contains base address of parent peripheral + local register address (from xml file)
    ''' <summary>
    ''' FTRim, Trim, Control, Status, Config, Command
    ''' </summary>
    ''' <remarks></remarks>
    Private _Type As BadgerInterfaces.Interfaces.BadgerRegisterTypes
    Private _ReadWriteAttrib As BadgerInterfaces.Interfaces.AccessType
    ''' <summary>
    ''' The Integer and Long values below are separate fields; setting one does not update the
    ''' other.
    ''' </summary>
    Private _Value As Integer
    Private _ValueLong As Long
    Private _BitsUsedMask As Integer
    Private _Color As System.Drawing.Color
    Private _lstFields As List(Of BadgerInterfaces.Interfaces.IBadgerField)

    Private _Sec_Locked As Integer 'Block the register
    Private _No_Doc As Boolean 'No_Doc register

    ''' <summary>
    ''' The value is treated as a Boolean in GridColor, so any nonzero value, for example 1 or -1,
    ''' selects the mapping-based colour scheme.
    ''' </summary>
    Private _FTrim As Integer


    Public Property FTrim As Integer
        Get
            Return _FTrim
        End Get
        Set(ByVal value As Integer)
            _FTrim = value
        End Set
    End Property


    ''' <summary>
    ''' True = Not_Doc flag is set
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property No_Doc As Boolean Implements IBadgerRegister.No_Doc
        Get
            Return _No_Doc
        End Get
        Set(ByVal value As Boolean)
            _No_Doc = value
        End Set
    End Property

    Public Property Sec_Lock_Access As Integer Implements IBadgerRegister.Sec_Lock_Access 'Lock type from xml:FY16_LC1_ecs_read.xml:: if the register is locked (SecureAccess, BlockWrite, BlockAll)
        Get
            Return _Sec_Locked
        End Get
        Set(ByVal value As Integer)
            _Sec_Locked = value
        End Set
    End Property

    ''' <summary>
    ''' This mask, like ReadMask and WriteMask, is only stored; nothing in this class combines it
    ''' with RegisterValue.
    ''' </summary>
    Public Property BitsUsedMask As Integer Implements IBadgerRegister.BitsUsedMask
        Get
            Return _BitsUsedMask
        End Get
        Set(ByVal value As Integer)
            _BitsUsedMask = value
        End Set
    End Property
    ''' <summary>
    ''' Color to use in register grid
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property GridColor As System.Drawing.Color 'based on register address space (Status, Control, Config, Interrupt, Test, Trim, CFG, etc...)
        Get
            ' Integer-to-Boolean conversion: zero takes the fixed-range branch, and every other
            ' value takes the mapping branch.
            If _FTrim Then
                ' A new mapping object is created on every read of this property. The range bounds
                ' tested below come from its properties.
                Dim objPeripheralMapping As New clsPeripheralMapping

                ' Select Case tests the ranges top to bottom and stops at the first match, so
                ' where ranges overlap, the earlier case wins. If no range matches, the getter
                ' ends without Return and yields the default Color, which is Color.Empty.
                Select Case (_FullAddress And &HFF)
                    Case objPeripheralMapping.StatusStart To objPeripheralMapping.StatusEnd
                        Return Color.LightCyan
                    Case objPeripheralMapping.InterruptStart To objPeripheralMapping.InterruptEnd
                        Return Color.LightGreen
                    Case objPeripheralMapping.ReservedStart To objPeripheralMapping.ReservedEnd
                        Return Color.White
                    Case objPeripheralMapping.CommandFTRIMStart To objPeripheralMapping.CommandFTRIMEnd
                        Return Color.LightSkyBlue
                    Case objPeripheralMapping.ConfigStart To objPeripheralMapping.ConfigEnd
                        Return Color.LightGoldenrodYellow
                    Case objPeripheralMapping.ControlFTRIMStart To objPeripheralMapping.ControlFTRIMEnd
                        Return Color.LightBlue
                    Case objPeripheralMapping.TestStart To objPeripheralMapping.TestEnd
                        Return Color.LightGray
                    Case objPeripheralMapping.TrimStart To objPeripheralMapping.TrimEnd
                        Return Color.LightPink
                End Select
            Else
                ' The fixed ranges 0-15, 16-31, 32-63, 64-223, 224-239 and 240-255 cover every
                ' byte value, so this branch always returns a colour. Example: FullAddress &H20115
                ' masks to &H15 = 21, which falls in 16-31 and gives LightGreen.
                Select Case (_FullAddress And &HFF)
                    Case 0 To 15
                        Return Color.LightCyan
                    Case 16 To 31
                        Return Color.LightGreen
                    Case 32 To 63
                        Return Color.White
                    Case 64 To 223
                        Return Color.LightSkyBlue
                    Case 224 To 239
                        Return Color.LightGray
                    Case 240 To 255
                        ' The low byte is already known to be &HF0-&HFF here, so this test reduces
                        ' to No_Doc. For example, &HF4 with No_Doc True gives DarkKhaki, and with
                        ' No_Doc False gives LightGoldenrodYellow.
                        If IsSummitTrimRegister Then
                            Return Color.DarkKhaki
                        End If
                        Return Color.LightGoldenrodYellow
                End Select
            End If
        End Get
    End Property

    Public Property RegisterValue As Integer Implements IBadgerRegister.RegisterValue
        Get
            Return _Value
        End Get
        Set(ByVal value As Integer)
            _Value = value
        End Set
    End Property

    Public Property RegisterValueLong As Long Implements IBadgerRegister.RegisterValueLong
        Get
            Return _ValueLong
        End Get
        Set(ByVal value As Long)
            _ValueLong = value
        End Set
    End Property

    Public Property Name As String Implements IBadgerRegister.Name
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property

    Public Property FullAddress As Long Implements IBadgerRegister.FullAddress
        Get
            Return _FullAddress
        End Get
        Set(ByVal value As Long)
            _FullAddress = value
        End Set
    End Property

    Public Property RegisterType As BadgerInterfaces.Interfaces.BadgerRegisterTypes Implements IBadgerRegister.RegisterType
        Get
            Return _Type
        End Get
        Set(ByVal value As BadgerInterfaces.Interfaces.BadgerRegisterTypes)
            _Type = value
        End Set
    End Property

    Public Property ReadWriteAttribute As BadgerInterfaces.Interfaces.AccessType Implements IBadgerRegister.ReadWriteAttribute
        Get
            Return _ReadWriteAttrib
        End Get
        Set(ByVal value As BadgerInterfaces.Interfaces.AccessType)
            _ReadWriteAttrib = value
        End Set
    End Property

    Public Property Fields As System.Collections.Generic.List(Of BadgerInterfaces.Interfaces.IBadgerField) Implements IBadgerRegister.Fields
        Get
            Return _lstFields
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of BadgerInterfaces.Interfaces.IBadgerField))
            _lstFields = value
        End Set
    End Property

    Public ReadOnly Property GetField(strFieldName As String) As BadgerInterfaces.Interfaces.IBadgerField Implements IBadgerRegister.GetField
        Get
            ' Each element is cast to BadgerField as the loop runs, so an IBadgerField of another
            ' class raises InvalidCastException. The match ignores case and the first hit wins.
            ' The result is Nothing when no field matches, and a Nothing Fields list makes the
            ' loop throw.
            For Each fld As BadgerField In _lstFields
                If fld.Name.ToUpper = strFieldName.ToUpper Then
                    Return fld
                End If
            Next
            Return Nothing
        End Get
    End Property


    Public ReadOnly Property IsSummitTrimRegister As Boolean Implements IBadgerRegister.IsSummitTrimRegister
        Get
            ' The result is True only when both conditions hold: the low byte is &HF0-&HFF and
            ' No_Doc is set. Example: &H201F3 with No_Doc True gives True, while &H201E3 gives
            ' False whatever No_Doc holds.
            Select Case (_FullAddress And &HFF)
                Case &HF0 To &HFF
                    If _No_Doc Then
                        Return True
                    Else
                        Return False
                    End If
                Case Else
                    Return False
            End Select

        End Get
    End Property

    ''' <summary>
    ''' A read-only view of the same flag that the No_Doc property sets.
    ''' </summary>
    Public ReadOnly Property IsNoDocRegister As Boolean Implements IBadgerRegister.IsNoDocRegister
        Get
            Return _No_Doc
        End Get
    End Property

    Private _ParentPeripheralName As String
    ''' <summary>
    ''' ex: LDO1
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ParentPeripheralName As String Implements IBadgerRegister.ParentPeripheralName
        Get
            Return _ParentPeripheralName
        End Get
        Set(ByVal value As String)
            _ParentPeripheralName = value
        End Set
    End Property


    Private _Attributes As String
    Public Property Attributes As String Implements IBadgerRegister.Attributes
        Get
            Return _Attributes
        End Get
        Set(ByVal value As String)
            _Attributes = value
        End Set
    End Property


    ''' <summary>
    ''' This default is held apart from DefaultValue. Neither default is copied into RegisterValue
    ''' by this class.
    ''' </summary>
    Private _DefaultValueIPCAT As Integer
    Public Property DefaultValueIPCAT As Integer Implements IBadgerRegister.DefaultValueIPCAT
        Get
            Return _DefaultValueIPCAT
        End Get
        Set(ByVal value As Integer)
            _DefaultValueIPCAT = value
        End Set
    End Property

    Private _DefaultValue As Integer
    Public Property DefaultValue As Integer Implements IBadgerRegister.DefaultValue
        Get
            Return _DefaultValue
        End Get
        Set(ByVal value As Integer)
            _DefaultValue = value
        End Set
    End Property


    Private _IPCAT_Id As Integer
    Public Property IPCAT_Id As Integer Implements IBadgerRegister.IPCAT_Id
        Get
            Return _IPCAT_Id
        End Get
        Set(ByVal value As Integer)
            _IPCAT_Id = value
        End Set
    End Property

    Private _ReadMask As Integer
    Public Property ReadMask As Integer Implements IBadgerRegister.ReadMask
        Get
            Return _ReadMask
        End Get
        Set(ByVal value As Integer)
            _ReadMask = value
        End Set
    End Property

    Private _WriteMask As Integer
    Public Property WriteMask As Integer Implements IBadgerRegister.WriteMask
        Get
            Return _WriteMask
        End Get
        Set(ByVal value As Integer)
            _WriteMask = value
        End Set
    End Property

End Class
