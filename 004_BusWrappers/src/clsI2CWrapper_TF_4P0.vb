#Region "Imports"


Imports ProjectLibraries
Imports ProjectLibraries.Interfaces
Imports ProjectLibraries.Interfaces.Badger
Imports System.Threading
Imports ProjectLibraries.Interfaces.Common
Imports BadgerInterfaces.Interfaces
#End Region

Partial Public Class clsI2CWrapper_TF_4P0
    Implements CommunicationProtocol

#Region "TF Bus Properties"
    ''' <summary>
    ''' Single shared instance handed out by GetI2CWrapper. The constructor is private, so no other
    ''' instance can be made.
    ''' </summary>
    Private Shared objI2CWrapper As clsI2CWrapper_TF_4P0
    ''' <summary>
    ''' Shared, so the access object given to the first GetI2CWrapper call serves every read and
    ''' write for the life of the process.
    ''' </summary>
    Private Shared _objTF4P0_RegAccess As ProjectLibraries.Interfaces.Common.IRegisterAccess
    Private SRAM_WORD_SIZE As Integer = 2           '2 bytes per word
#End Region
#Region "UseSPMII2CSyncLock (Fab3)"
    ''' <summary>
    ''' Shared flag. Setting it through any reference switches every later call between the locked
    ''' and unlocked paths.
    ''' </summary>
    Private Shared _UseSPMII2CSyncLock As Boolean
    Public Property UseSPMII2CSyncLock As Boolean Implements CommunicationProtocol.UseSPMII2CSyncLock
        Get
            Return _UseSPMII2CSyncLock
        End Get
        Set(value As Boolean)
            _UseSPMII2CSyncLock = value
        End Set
    End Property

    ''' <summary>
    ''' Private sync lock object used for SPMI comms, prevents background clicking while threaded routine is working
    ''' </summary>
    Private Shared oRWRegistersLockI2CTF As New Object
#End Region

#Region "TF Bus Constructor"

    ''' <summary>
    ''' Only GetI2CWrapper calls this, and only once, because the instance is cached.
    ''' </summary>
    Private Sub New(ByVal oRegAccessParam As ProjectLibraries.Interfaces.Common.IRegisterAccess)
        _objTF4P0_RegAccess = oRegAccessParam
    End Sub
#End Region
#Region "Link with TF Bus"
    ''' <summary>
    ''' Returns the cached wrapper. Only the first call uses oRegAccessParam; later calls ignore it,
    ''' even if it differs or the first one was Nothing. The message box blocks until it is
    ''' dismissed.
    ''' </summary>
    Public Shared Function GetI2CWrapper(ByVal oRegAccessParam As ProjectLibraries.Interfaces.Common.IRegisterAccess) As clsI2CWrapper_TF_4P0
        If IsNothing(objI2CWrapper) Then
            Dim is_null As String

            If oRegAccessParam Is Nothing Then
                is_null = "NULL"
            Else
                is_null = "NOT null"
            End If
            MsgBox("Making new TF I2C wrapper in GetI2CWrapper method, register access object is " + is_null)
            objI2CWrapper = New clsI2CWrapper_TF_4P0(oRegAccessParam)
        Else

        End If

        Return objI2CWrapper
    End Function
#End Region
#Region "TF Bus Functions"
    ''' <summary>
    ''' The register access reports no error status, so these are always False.
    ''' </summary>
    Public ReadOnly Property ReadError As Boolean Implements CommunicationProtocol.ReadError
        Get
            Return False
        End Get
    End Property

    Public ReadOnly Property WriteError As Boolean Implements CommunicationProtocol.WriteError
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' The Integer 1 converts to True, so this adapter always reports a connected dongle.
    ''' </summary>
    Public Function DongleConnected() As Boolean Implements CommunicationProtocol.DongleConnected
        Return 1
    End Function
#Region "Overloaded Read Routines (I2C implementation)"
    ' READ routines:
    ' From address (BadgerRegisterType) 
    ' From address & count (array of BadgerRegisterType)
    ' Return values read
    Private Function GetSIDPID(ByVal SID_Mask As Integer, ByVal intSID As Integer, ByVal intPID As Integer) As Long
        ' Shifts bind tighter than Or in VB. Example: SID &H2, mask 0 and PID &H10 give ((&H2 <<
        ' 8) Or &H10) << 8 = &H21000. The low byte stays 0, so callers add the register offset
        ' there.
        Return ((intSID Or SID_Mask) << 8 Or intPID) << 8
    End Function

    ''' <summary>
    ''' Returns a one-byte array holding the low 8 bits of the register, or an empty array if the
    ''' read throws. The exception is shown in a message box, not rethrown.
    ''' </summary>
    Public Function ReadByte(SID_Mask As Integer, ByVal br As IBadgerRegister) As Byte() Implements CommunicationProtocol.ReadByte
        Dim intValuesRead(-1) As Byte
        ' Both branches do the same work. The locked one shares one static lock object with
        ' ReadPage, WriteByte and WritePage.
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockI2CTF
                Try
                    Dim intRegisterAddress As Long = br.FullAddress
                    intRegisterAddress = intRegisterAddress And &H1FFFF      'Extract the register address (0-root)
                    ' Full address layout: slave id from bit 16 up, peripheral id in bits 8-15,
                    ' register offset in bits 0-7.
                    Dim intSID As Integer = br.FullAddress >> 16
                    Dim intPID As Integer = (br.FullAddress >> 8) And &HFF
                    Dim intRegOffset As Integer = br.FullAddress And &HFF
                    Dim intCompleteAddress As Long = GetSIDPID(SID_Mask, intSID, intPID)
                    Dim intRetVal As Integer
                    ' The access object is not checked for Nothing here, so a null access object
                    ' throws and lands in the Catch below.
                    intRetVal = _objTF4P0_RegAccess.ReadRegister(intCompleteAddress + intRegOffset)
                    ' The array only grows after the read returns, so a failed read leaves it
                    ' empty.
                    ReDim intValuesRead(0)
                    intValuesRead(0) = intRetVal And &HFF
                Catch ex As Exception
                    MsgBox(ex.Message + ": " + ex.StackTrace)
                End Try
            End SyncLock
        Else
            Try
                Dim intRegisterAddress As Long = br.FullAddress
                intRegisterAddress = intRegisterAddress And &H1FFFF      'Extract the register address (0-root)
                Dim intSID As Integer = br.FullAddress >> 16
                Dim intPID As Integer = (br.FullAddress >> 8) And &HFF
                Dim intRegOffset As Integer = br.FullAddress And &HFF
                Dim intCompleteAddress As Long = GetSIDPID(SID_Mask, intSID, intPID)
                Dim intRetVal As Integer
                intRetVal = _objTF4P0_RegAccess.ReadRegister(intCompleteAddress + intRegOffset)
                ReDim intValuesRead(0)
                intValuesRead(0) = intRetVal And &HFF
            Catch ex As Exception
                MsgBox(ex.Message + ": " + ex.StackTrace)
            End Try
        End If
        Return intValuesRead
    End Function

    ''' <summary>
    ''' intBus is not used. This overload always goes through ReadPage2.
    ''' </summary>
    Public Function ReadPage(SID_Mask As Integer, lngFullAddress As Long, intCount As Integer, intBus As Integer) As Byte() Implements CommunicationProtocol.ReadPage
        Return ReadPage2(SID_Mask, lngFullAddress, intCount)
    End Function

    ''' <summary>
    ''' The register access reaches one bus, so the second-bus page calls go to that bus.
    ''' </summary>
    Public Function ReadPage2(SID_Mask As Integer, lngFullAddress As Long, intCount As Integer) As Byte() Implements CommunicationProtocol.ReadPage2
        Return ReadPage(SID_Mask, lngFullAddress, intCount)
    End Function

    ''' <summary>
    ''' Reads intCount consecutive registers, at most 31. A count of 0 returns an empty array.
    ''' Exceptions are shown in a message box, not rethrown, and an empty array is returned.
    ''' </summary>
    Public Function ReadPage(SID_Mask As Integer, lngFullAddress As Long, intCount As Integer) As Byte() Implements CommunicationProtocol.ReadPage
        Dim intValuesRead(-1) As Byte           'Array of SRAM values to be read
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockI2CTF
                Try
                    ' Larger requests silently return only 31 bytes.
                    If intCount > 31 Then intCount = 31
                    'Upper three bytes (16 MSBs) are the Slave Id
                    Dim intSID As Integer = lngFullAddress >> 16        'This is the 7bit slave address and its correwsponding complements
                    'lower 16 bits are the ePeripheralId
                    Dim intPID As Integer = (lngFullAddress >> 8) And &HFF        'This is the 8-bit Peripheral ID
                    Dim intRegisterOffset As Integer = lngFullAddress And &HFF      'Up to 8 bytes can be read beginning at this address
                    Dim intCompleteAddress As Long = GetSIDPID(SID_Mask, intSID, intPID)
                    If Not IsNothing(_objTF4P0_RegAccess) Then      'Move register values to intValuesRead array
                        ' Sized before the loop. A read that throws partway empties the array
                        ' again in the Catch below.
                        ReDim intValuesRead(intCount - 1)
                        For i As Integer = 0 To intCount - 1
                            ' Offset plus i is added, not wrapped at &HFF. Offset &HF0 with 31
                            ' reads reaches &H10E, which carries into the peripheral byte.
                            Dim intRetVal As Integer = _objTF4P0_RegAccess.ReadRegister(intCompleteAddress + intRegisterOffset + i)
                            intValuesRead(i) = intRetVal And &HFF
                        Next
                    Else
                        MsgBox("TF4P0_RegAccess object empty")
                    End If
                Catch ex As Exception
                    ReDim intValuesRead(-1)
                    MsgBox(ex.Message + ": " + ex.StackTrace)
                End Try
            End SyncLock
        Else
            Try
                If intCount > 31 Then intCount = 31
                'Upper three bytes (16 MSBs) are the Slave Id
                Dim intSID As Integer = lngFullAddress >> 16        'This is the 7bit slave address and its correwsponding complements
                'lower 16 bits are the ePeripheralId
                Dim intPID As Integer = (lngFullAddress >> 8) And &HFF        'This is the 8-bit Peripheral ID
                Dim intRegisterOffset As Integer = lngFullAddress And &HFF      'Up to 8 bytes can be read beginning at this address
                Dim intCompleteAddress As Long = GetSIDPID(SID_Mask, intSID, intPID)
                If Not IsNothing(_objTF4P0_RegAccess) Then      'Move register values to intValuesRead array
                    ReDim intValuesRead(intCount - 1)
                    For i As Integer = 0 To intCount - 1
                        Dim intRetVal As Integer = _objTF4P0_RegAccess.ReadRegister(intCompleteAddress + intRegisterOffset + i)
                        intValuesRead(i) = intRetVal And &HFF
                    Next
                Else
                    MsgBox("TF4P0_RegAccess object empty")
                End If
            Catch ex As Exception
                ReDim intValuesRead(-1)
                MsgBox(ex.Message + ": " + ex.StackTrace)
            End Try
        End If
        Return intValuesRead
    End Function
    ''' <summary>
    ''' Writes br.RegisterValue to the composed address. Any exception, including one from the
    ''' access object, is shown in a message box, not rethrown.
    ''' </summary>
    Public Sub WriteByte(SID_Mask As Integer, ByVal br As IBadgerRegister) Implements CommunicationProtocol.WriteByte
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockI2CTF
                Try
                    Dim intDataArray(0) As Integer
                    Dim intRegisterAddress As Long = br.FullAddress
                    intRegisterAddress = intRegisterAddress And &H1FFFF      'Extract the register address (0-root)
                    Dim intSID As Integer = br.FullAddress >> 16
                    Dim intPID As Integer = (br.FullAddress >> 8) And &HFF
                    Dim intRegOffset As Integer = br.FullAddress And &HFF
                    Dim intCompleteAddress As Long = GetSIDPID(SID_Mask, intSID, intPID)
                    If Not IsNothing(_objTF4P0_RegAccess) Then
                        _objTF4P0_RegAccess.WriteRegister(intCompleteAddress + intRegOffset, br.RegisterValue)
                    Else
                        MsgBox("TF4P0_RegAccess object empty")
                    End If
                Catch ex As Exception
                    MsgBox(ex.Message + ": " + ex.StackTrace)
                End Try
            End SyncLock
        Else
            Try
                Dim intDataArray(0) As Integer
                Dim intRegisterAddress As Long = br.FullAddress
                intRegisterAddress = intRegisterAddress And &H1FFFF      'Extract the register address (0-root)
                Dim intSID As Integer = br.FullAddress >> 16
                Dim intPID As Integer = (br.FullAddress >> 8) And &HFF
                Dim intRegOffset As Integer = br.FullAddress And &HFF
                Dim intCompleteAddress As Long = GetSIDPID(SID_Mask, intSID, intPID)
                If Not IsNothing(_objTF4P0_RegAccess) Then
                    _objTF4P0_RegAccess.WriteRegister(intCompleteAddress + intRegOffset, br.RegisterValue)
                Else
                    MsgBox("TF4P0_RegAccess object empty")
                End If
            Catch ex As Exception
                MsgBox(ex.Message + ": " + ex.StackTrace)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' intBus is not used. This overload always goes through WritePage2.
    ''' </summary>
    Public Sub WritePage(SID_Mask As Integer, lngFullAddress As Long, intDataArray() As Integer, intBus As Integer) Implements CommunicationProtocol.WritePage
        WritePage2(SID_Mask, lngFullAddress, intDataArray)
    End Sub

    Public Sub WritePage2(SID_Mask As Integer, lngFullAddress As Long, intDataArray() As Integer) Implements CommunicationProtocol.WritePage2
        WritePage(SID_Mask, lngFullAddress, intDataArray)
    End Sub

    ''' <summary>
    ''' Writes each element to consecutive registers in ascending order. intDataArray must not be
    ''' Nothing, since Length is read before any check. More than 31 elements writes nothing.
    ''' </summary>
    Public Sub WritePage(SID_Mask As Integer, lngFullAddress As Long, intDataArray() As Integer) Implements CommunicationProtocol.WritePage
        Dim intWriteLengthReq As Integer = intDataArray.Length
        If intWriteLengthReq > 31 Then
            MsgBox("Max page size is 32 words")
            Exit Sub
        End If
        Dim intSID As Integer = lngFullAddress >> 16            'This is the 7bit slave address and its correwsponding complements
        Dim intPID As Integer = (lngFullAddress >> 8) And &HFF        'This is the 8-bit Peripheral ID
        Dim intRegisterOffset As Integer = lngFullAddress And &HFF      'Up to 8 bytes can be read beginning at this address

        ' There is no Try here, unlike the byte routines. A failing WriteRegister propagates to
        ' the caller, and earlier registers stay written.
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockI2CTF
                Dim intCompleteAddress As Long = GetSIDPID(SID_Mask, intSID, intPID)
                If Not IsNothing(_objTF4P0_RegAccess) Then
                    For i As Integer = 0 To intDataArray.Length - 1
                        _objTF4P0_RegAccess.WriteRegister(intCompleteAddress + intRegisterOffset + i, intDataArray(i))
                    Next
                Else
                    MsgBox("TF4P0_RegAccess object empty")
                End If
            End SyncLock
        Else
            Dim intCompleteAddress As Long = GetSIDPID(SID_Mask, intSID, intPID)
            If Not IsNothing(_objTF4P0_RegAccess) Then
                For i As Integer = 0 To intDataArray.Length - 1
                    _objTF4P0_RegAccess.WriteRegister(intCompleteAddress + intRegisterOffset + i, intDataArray(i))
                Next
            Else
                MsgBox("TF4P0_RegAccess object empty")
            End If
        End If
    End Sub
    ''' <summary>
    ''' br is written before br1. WriteByte shows its own exceptions in a message box without
    ''' rethrowing them, so a failed first write does not stop the second.
    ''' </summary>
    Public Sub Write2Bytes(SID_Mask As Integer, ByVal br As IBadgerRegister, ByVal br1 As IBadgerRegister) Implements CommunicationProtocol.Write2Bytes
        Try
            WriteByte(SID_Mask, br)
            WriteByte(SID_Mask, br1)
        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "Changeover routines"
    ''' <summary>
    ''' The mask passed on is taken from the same full address by
    ''' clsSPMIWrapper.ExtractSIDFromCompleteAddress.
    ''' </summary>
    Public Function ReadByte(ByVal br As IBadgerRegister) As Byte() Implements CommunicationProtocol.ReadByte
        Dim ui_Sid As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(br.FullAddress)
        Return ReadByte(ui_Sid, br)
    End Function

    Public Function ReadPage(lngFullAddress As Long, intCount As Integer) As Byte() Implements CommunicationProtocol.ReadPage
        Dim ui_Sid As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(lngFullAddress)
        Return ReadPage(ui_Sid, lngFullAddress, intCount)
    End Function
    Public Sub WriteByte(ByVal br As IBadgerRegister) Implements CommunicationProtocol.WriteByte
        Dim ui_Sid As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(br.FullAddress)
        WriteByte(ui_Sid, br)
    End Sub

    Public Sub WritePage(lngFullAddress As Long, intDataArray() As Integer) Implements CommunicationProtocol.WritePage
        Dim ui_Sid As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(lngFullAddress)
        WritePage(ui_Sid, lngFullAddress, intDataArray)
    End Sub

    Public Function ReadPage2(lngFullAddress As Long, intCount As Integer) As Byte() Implements CommunicationProtocol.ReadPage2
        Dim ui_Sid As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(lngFullAddress)
        Return ReadPage2(ui_Sid, lngFullAddress, intCount)
    End Function

    Public Sub WritePage2(lngFullAddress As Long, intDataArray() As Integer) Implements CommunicationProtocol.WritePage2
        Dim ui_Sid As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(lngFullAddress)
        WritePage2(ui_Sid, lngFullAddress, intDataArray)
    End Sub

    ''' <summary>
    ''' Does nothing on this bus.
    ''' </summary>
    Public Sub SEC_ACCESS_UNLOCK(SID_Mask As Integer, intPeripheralId As Integer) Implements CommunicationProtocol.SEC_ACCESS_UNLOCK
        Try
        Catch ex As Exception
        End Try

        Return
    End Sub


    ''' <summary>
    ''' -1 tells the caller no slave was found. FindNextSlaveAddress returns the same.
    ''' </summary>
    Public Function FindSlaveAddress(blnShowMsg As Boolean, Optional blnFindNext As Boolean = False, Optional intGUISelectedIndex As Integer = 0) As Integer Implements CommunicationProtocol.FindSlaveAddress
        Return -1
    End Function
    Public Function FindNextSlaveAddress(intGUISelectedIndex As Integer) As Integer Implements CommunicationProtocol.FindNextSlaveAddress
        Return -1
    End Function
    ''' <summary>
    ''' Always reports an acknowledge, whatever slave id is given.
    ''' </summary>
    Public Function CheckForAck(ByVal intSlaveId As Integer) As Integer Implements CommunicationProtocol.CheckForAck
        Return 1
    End Function

    ''' <summary>
    ''' Masks to 17 bits first, so the result is {SID, low 16 bits}. Example: &amp;H12345 gives {1,
    ''' &amp;H2345}.
    ''' </summary>
    Public Function GetSlaveAddressFromFullAddress(lngFullAddress As Long) As Integer() Implements CommunicationProtocol.GetSlaveAddressFromFullAddress
        lngFullAddress = lngFullAddress And &H1FFFF      'Extract the register address (0-root)
        Dim intSID As Integer = lngFullAddress >> 16        'This is the 7bit slave address and its correwsponding complements
        'lower 16 bits are the ePeripheralId
        Dim intPID As Integer = lngFullAddress And &HFFFF
        Dim res = New Integer(1) {}
        res(0) = intSID
        res(1) = intPID
        Return res
    End Function

    ''' <summary>
    ''' Returns Nothing, not an empty list, so callers must check before iterating.
    ''' </summary>
    Public Function Seq_Run(lstInput As Object) As List(Of Long) Implements CommunicationProtocol.Seq_Run
        Return Nothing
    End Function

    Public Sub Set_SPMI_VIO_1p2V() Implements CommunicationProtocol.Set_SPMI_VIO_1p2V

    End Sub
#End Region
#End Region

End Class
