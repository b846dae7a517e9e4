Imports BadgerInterfaces.Interfaces

Public Class clsBadgerGlobals

    ''' <summary>
    ''' One register group and the inclusive range of register offsets (low address byte) it
    ''' covers within a peripheral.
    ''' </summary>
    Public Structure BadgerRegisterTypeStructure
        Dim RegisterType As BadgerRegisterTypes
        Dim StartOffset As Integer
        Dim EndOffset As Integer
    End Structure

End Class

''' <summary>
''' Flags read unqualified by the register modules.
''' </summary>
Public Module modBadgerGlobals
    ''' <summary>
    ''' True keeps no-doc registers out of the dump files (Samba mode writes them all).
    ''' </summary>
    Public gblnEnableNoDocProtect As Boolean = True
End Module

''' <summary>
''' Item type of a control's item list (IBadgerControlProps.ControlItems).
''' </summary>
Public Class BadgerList
End Class
