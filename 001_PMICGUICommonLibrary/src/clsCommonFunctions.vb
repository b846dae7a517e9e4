''' <summary>
''' Checksum and number formatting shared by the register modules and the controller.
''' </summary>
Public Class clsCommonFunctions

    ''' <summary>
    ''' 16-bit rotate-left-and-XOR checksum over Source, as upper-case hex without leading zeros
    ''' (callers pad). The same routine as the sequencer's script checksum. An empty array gives "0".
    ''' </summary>
    Public Function SemiCRC(ByRef Source() As Integer) As String
        Dim CRC As Integer
        Dim MSBit As Integer
        Dim Index As Long
        For Index = 0 To UBound(Source)
            MSBit = 0
            ' Bit 15 is carried round into bit 0.
            If (CRC \ &H8000L) <> 0 Then MSBit = 1
            ' + binds tighter than Xor: rotate left by one, then XOR the next value.
            CRC = ((CRC * 2) And &HFFFFL) + MSBit Xor Source(Index)
        Next
        Return Hex(CRC)
    End Function

    ''' <summary>
    ''' The whole part of dblValue written in base intBase (2 to 36), digits only with no padding:
    ''' 5 in base 2 gives "101", 255 in base 16 gives "FF" and 0 gives "0".
    ''' </summary>
    Public Function ConvertDecToBaseN(ByVal dblValue As Double, ByVal intBase As Integer) As String
        Const strDigits As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        Dim lngValue As Long = CLng(Fix(dblValue))
        Dim strResult As String = ""
        Do
            strResult = strDigits.Chars(CInt(lngValue Mod intBase)) & strResult
            lngValue = lngValue \ intBase
        Loop While lngValue > 0
        Return strResult
    End Function

End Class
