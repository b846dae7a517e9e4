Imports BadgerInterfaces.Interfaces

''' <summary>
''' The FTS map that clsFTSRegisters_V6F and clsFTSRegisters_V6J both take (FTS_SW.vb). Both
''' variants' Globals give the same base and count.
''' </summary>
Public Class clsFTSRegisters

    Public Function GetRegisters() As List(Of IBadgerRegister)
        ' Placeholder map: the tree holds no register data for this module.
        Return clsPlaceholderRegisters.GetRegisters("FTS", CInt(clsFTSGlobals_V6F.FTS_Count), clsFTSGlobals_V6F.ModuleBaseAddress)
    End Function

End Class
