''' <summary>
''' Sets one bit field of a register value.
''' </summary>
Public Class clsBitManipulation

    ''' <summary>
    ''' Returns intValue with the field replaced by bytIndex. bytStartingBit is the field's highest
    ''' bit and the field runs down from it: (7, 4) is bits 7:4 and (7, 8) is the whole byte. Bits
    ''' of bytIndex that don't fit in the field are dropped; bits outside the field are kept.
    ''' Example: &amp;HFF with (7, 4) and index 3 gives &amp;H3F.
    ''' </summary>
    Public Function UpdateValue(ByVal intValue As Integer, ByVal bytStartingBit As Byte, ByVal bytNumOfBits As Byte, ByVal bytIndex As Byte) As Integer
        Dim intLowBit As Integer = CInt(bytStartingBit) - CInt(bytNumOfBits) + 1
        Dim intMask As Integer = ((1 << bytNumOfBits) - 1) << intLowBit
        Return (intValue And Not intMask) Or ((CInt(bytIndex) << intLowBit) And intMask)
    End Function

End Class
