Imports BadgerInterfaces.Interfaces

''' <summary>
''' Register groups of a peripheral's 256-byte space, by offset, from clsPeripheralMapping.
''' </summary>
Public Class BadgerRegisterType

    ''' <summary>
    ''' The seven groups in address order: status 0x00-0F, interrupt 0x10-1F, reserved 0x20-3F,
    ''' command 0x40-4F, config and control 0x50-DF, test 0xE0-EF and trim 0xF0-FF.
    ''' </summary>
    Public Function GetRegisterTypes() As List(Of clsBadgerGlobals.BadgerRegisterTypeStructure)
        Dim map As New clsPeripheralMapping
        Dim lst As New List(Of clsBadgerGlobals.BadgerRegisterTypeStructure)
        lst.Add(NewType(BadgerRegisterTypes.Common, map.StatusStart, map.StatusEnd))
        lst.Add(NewType(BadgerRegisterTypes.IntRt, map.InterruptStart, map.InterruptEnd))
        lst.Add(NewType(BadgerRegisterTypes.Periph_Rst, map.ReservedStart, map.ReservedEnd))
        lst.Add(NewType(BadgerRegisterTypes.Pmic_Array, map.CommandFTRIMStart, map.CommandFTRIMEnd))
        lst.Add(NewType(BadgerRegisterTypes.Pmic_Ctrl, map.ConfigStart, map.ControlFTRIMEnd))
        lst.Add(NewType(BadgerRegisterTypes.Pmic_Dbg_Ctrl, map.TestStart, map.TestEnd))
        lst.Add(NewType(BadgerRegisterTypes.Pmic_Trim, map.TrimStart, map.TrimEnd))
        Return lst
    End Function

    ''' <summary>
    ''' The group of a full address, by its low byte: &amp;HC141 gives offset &amp;H41, Pmic_Array.
    ''' </summary>
    Public Function GetRegisterTypeFromAddress(ByVal lngAddress As Long) As BadgerRegisterTypes
        Dim intOffset As Integer = CInt(lngAddress And &HFF)
        For Each brt In GetRegisterTypes()
            If intOffset >= brt.StartOffset And intOffset <= brt.EndOffset Then Return brt.RegisterType
        Next
    End Function

    Private Function NewType(ByVal brt As BadgerRegisterTypes, ByVal intStart As Integer, ByVal intEnd As Integer) As clsBadgerGlobals.BadgerRegisterTypeStructure
        Dim s As New clsBadgerGlobals.BadgerRegisterTypeStructure
        s.RegisterType = brt
        s.StartOffset = intStart
        s.EndOffset = intEnd
        Return s
    End Function

End Class
