Imports BadgerInterfaces.Interfaces

''' <summary>
''' Builds the placeholder register map of a module whose register data the tree does not hold
''' (FTS, GPIO, Haptics, Charger, Alrinor LDO): one read-write byte register for every offset &amp;H00
''' to &amp;HFF of each peripheral, named from the peripheral and the offset, and typed by offset group.
''' </summary>
Public Class clsPlaceholderRegisters

    ''' <summary>
    ''' Peripherals strPrefix01, strPrefix02, ... one page (&amp;H100) apart from lngBaseAddress, so
    ''' ("LDO", 2, &amp;H4000) gives LDO01 at &amp;H4000 and LDO02 at &amp;H4100.
    ''' </summary>
    Public Shared Function GetRegisters(ByVal strPrefix As String, ByVal intCount As Integer, ByVal lngBaseAddress As Long) As List(Of IBadgerRegister)
        Dim strNames(intCount - 1) As String
        Dim lngBases(intCount - 1) As Long
        For intPeripheral As Integer = 0 To intCount - 1
            strNames(intPeripheral) = strPrefix & (intPeripheral + 1).ToString("00")
            lngBases(intPeripheral) = lngBaseAddress + intPeripheral * &H100
        Next
        Return GetRegisters(strNames, lngBases)
    End Function

    ''' <summary>
    ''' One register per offset of each named peripheral at its base, in ascending address order
    ''' per peripheral. Example: HAPTICS_CFG at &amp;HF000 gives HAPTICS_CFG_47 at &amp;HF047, type 3.
    ''' </summary>
    Public Shared Function GetRegisters(ByVal strNames() As String, ByVal lngBases() As Long) As List(Of IBadgerRegister)
        Dim lstRegisters As New List(Of IBadgerRegister)
        Dim objRegisterType As New PMICGUI_Common_Library.BadgerRegisterType
        For intPeripheral As Integer = 0 To strNames.Length - 1
            For intOffset As Integer = &H0 To &HFF
                Dim brtType As BadgerRegisterTypes = objRegisterType.GetRegisterTypeFromAddress(intOffset)
                lstRegisters.Add(New BadgerRegister With {.ParentPeripheralName = strNames(intPeripheral), .No_Doc = False,
                    .Name = strNames(intPeripheral) & "_" & Hex(intOffset).PadLeft(2, "0"c), .Attributes = "",
                    .BitsUsedMask = &HFF, .ReadMask = &HFF, .WriteMask = &HFF, .FullAddress = lngBases(intPeripheral) + intOffset,
                    .ReadWriteAttribute = AccessType.Read_Write, .RegisterType = brtType})
            Next
        Next
        Return lstRegisters
    End Function

End Class
