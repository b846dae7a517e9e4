Imports PMICGUIControls

Public Class BadgerMainTests

    Private Shared Function Field(startBit As Byte, numBits As Byte) As clsBadgerMain.BadgerSettings
        Return New clsBadgerMain.BadgerSettings With {.Register = &H40, .StartingBit = startBit, .NumOfBits = numBits}
    End Function

    ''' <summary>
    ''' Runs as the program does: one register's fields sorted by the constructor's comparer. No form
    ''' is needed, so the instance comes from the private constructor.
    ''' </summary>
    Private Shared Function MissingBits(ParamArray fields() As clsBadgerMain.BadgerSettings) As String
        Dim bm = CType(Activator.CreateInstance(GetType(clsBadgerMain), True), clsBadgerMain)
        Dim lst As New List(Of clsBadgerMain.BadgerSettings)(fields)
        lst.Sort(New clsBadgerMain.SortRegisterBitHelper)
        Return bm.FindMissingBits(lst)
    End Function

    <Fact>
    Public Sub FindMissingBits_ListsUncoveredBitsAboveBetweenAndBelowTheFields()
        ' Bits 6:5, 3 and 1 are covered: 7 above, 4 and 2 between, 0 below.
        Assert.Equal("7420", MissingBits(Field(1, 1), Field(6, 2), Field(3, 1)))
        ' Bits 7:4 covered: everything below the last field is missing.
        Assert.Equal("3210", MissingBits(Field(7, 4)))
        ' Bits 7:1 and 0 covered: nothing is missing, bit 0 included.
        Assert.Equal("", MissingBits(Field(7, 7), Field(0, 1)))
    End Sub

End Class
