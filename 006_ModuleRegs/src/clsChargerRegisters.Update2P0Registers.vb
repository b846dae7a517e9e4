' Adds Update2P0Registers to clsChargerRegisters; its body is empty, so calling it changes
' nothing.
Option Explicit On
Imports BI = BadgerInterfaces.BadgerInterfaces
Partial Public Class clsChargerRegisters
    Public Sub Update2P0Registers()
    End Sub
End Class
