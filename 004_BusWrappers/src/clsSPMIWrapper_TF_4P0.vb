' Passes register reads and writes from CommunicationProtocol callers to one shared
' IRegisterAccess, through the single instance that GetSPMIWrapper hands out. Each full address is
' split into a slave id (bits 16 and up), a peripheral id (bits 8 to 15) and a register (bits 0 to
' 7). GetSIDPID rebuilds a base address from the slave id ORed with the mask and the peripheral
' id, and the register is then added as an offset. A multi-byte transfer becomes one register
' access per byte at consecutive addresses, limited to 8 bytes. Overloads without a mask or with a
' bus number forward to the masked forms, and a shared lock serializes the accesses while
' UseSPMII2CSyncLock is set.
Imports BadgerInterfaces.Interfaces
Imports ProjectLibraries.Interfaces.Common
Imports SeqIF
Imports PmicViLibBase
Imports SPMIDongle


Partial Public Class clsSPMIWrapper_TF_4P0
    Implements CommunicationProtocol

    ''' <summary>
    ''' Instance returned by GetSPMIWrapper. It is created on the first call and returned unchanged
    ''' after that.
    ''' </summary>
    Private Shared objSPMIWrapper As clsSPMIWrapper_TF_4P0
    ''' <summary>
    ''' Register access used by every read and write. It is shared and assigned in the constructor,
    ''' so it holds whatever object was passed to the first GetSPMIWrapper call.
    ''' </summary>
    Private Shared _objTF4P0_RegAccess As IRegisterAccess
    Private SRAM_WORD_SIZE As Integer = 2 'BPM Terrain Fury
    ''' <summary>
    ''' Backed by a shared field, so the setting applies to every caller. While it is True, each
    ''' read and write holds oRWRegistersLockSPMITF for its whole transfer, so the per-byte accesses
    ''' of two transfers cannot interleave.
    ''' </summary>
    Public Property UseSPMII2CSyncLock As Boolean Implements CommunicationProtocol.UseSPMII2CSyncLock
        Get
            Return _UseSPMII2CSyncLock
        End Get
        Set(value As Boolean)
            _UseSPMII2CSyncLock = value
        End Set
    End Property
    Private Shared _UseSPMII2CSyncLock As Boolean
    Private Shared oRWRegistersLockSPMITF As New Object

    ''' <summary>
    ''' Private, so instances come only through GetSPMIWrapper.
    ''' </summary>
    Private Sub New(ByVal oRegAccessParam As IRegisterAccess)
        _objTF4P0_RegAccess = oRegAccessParam
    End Sub

    ''' <summary>
    ''' The first call creates the instance with oRegAccessParam. Later calls return that same
    ''' instance and ignore their argument, so another register access cannot be swapped in this
    ''' way. If the first call passes Nothing, reads afterwards return empty arrays.
    ''' </summary>
    Public Shared Function GetSPMIWrapper(ByVal oRegAccessParam As IRegisterAccess) As clsSPMIWrapper_TF_4P0
        Dim strNULL As String
        If IsNothing(objSPMIWrapper) Then
            If oRegAccessParam Is Nothing Then
                strNULL = "NULL"
            Else
                strNULL = "NOT null"
            End If
            objSPMIWrapper = New clsSPMIWrapper_TF_4P0(oRegAccessParam)
        Else

        End If
        Return objSPMIWrapper
    End Function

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
    ''' Reports True without probing any hardware.
    ''' </summary>
    Public Function DongleConnected() As Boolean Implements CommunicationProtocol.DongleConnected

        Return True

    End Function

    ''' <summary>
    ''' Builds the base address for a slave and peripheral with register 0. Shift binds tighter than
    ''' Or, so SID 1, mask 0 and PID &amp;H0D give (&amp;H100 Or &amp;H0D) &lt;&lt; 8 = &amp;H10D00,
    ''' and adding register &amp;H44 gives &amp;H10D44.
    ''' </summary>
    Private Function GetSIDPID(ByVal SID_Mask As Integer, ByVal intSID As Integer, ByVal intPID As Integer) As Int64
        Return ((intSID Or SID_Mask) << 8 Or intPID) << 8  'Add SID, Permanent PID and perm reg address
    End Function

    ''' <summary>
    ''' Returns a one-byte array holding the low 8 bits of the register at br.FullAddress. If any
    ''' step throws, including when the register access or br is Nothing, it returns an empty array
    ''' and discards the exception.
    ''' </summary>
    Public Function ReadByte(ByVal SID_Mask As Integer, ByVal br As IBadgerRegister) As Byte() Implements CommunicationProtocol.ReadByte

        Dim byData() As Byte = Nothing
        ReDim byData(-1)

        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMITF
                Try
                    Dim lngAddress As Int64 = br.FullAddress
                    lngAddress = lngAddress And &H1FFFF

                    ' The slave id takes every bit above bit 15. GetSlaveAddressFromFullAddress,
                    ' by contrast, keeps only bit 16.
                    Dim intSID As Integer = (br.FullAddress >> 16)
                    Dim intPID As Integer = ((br.FullAddress >> 8) And &HFF)
                    Dim intRegAddress As Integer = (br.FullAddress And &HFF)

                    Dim lngFullAddress = GetSIDPID(SID_Mask, intSID, intPID)
                    Dim intData As Int32 = _objTF4P0_RegAccess.ReadRegister(lngFullAddress + intRegAddress)

                    ReDim byData(1 - 1)
                    byData(0) = (intData And &HFF)

                Catch ex As Exception

                End Try
            End SyncLock
        Else
            ' Same steps as the locked branch, without taking the lock. Both branches have to be
            ' kept alike.
            Try
                Dim lngAddress As Int64 = br.FullAddress
                lngAddress = lngAddress And &H1FFFF

                Dim intSID As Integer = (br.FullAddress >> 16)
                Dim intPID As Integer = ((br.FullAddress >> 8) And &HFF)
                Dim intRegAddress As Integer = (br.FullAddress And &HFF)

                Dim lngFullAddress = GetSIDPID(SID_Mask, intSID, intPID)
                Dim intData As Int32 = _objTF4P0_RegAccess.ReadRegister(lngFullAddress + intRegAddress)

                ReDim byData(1 - 1)
                byData(0) = (intData And &HFF)

            Catch ex As Exception

            End Try
        End If

        Return byData

    End Function

    ''' <summary>
    ''' The bus number is ignored. The call reaches the three-argument ReadPage through ReadPage2.
    ''' </summary>
    Public Overloads Function ReadPage(ByVal SID_Mask As Integer, ByVal lngFullAddress As Int64, ByVal intCount As Integer, ByVal intBus As Integer) As Byte() Implements CommunicationProtocol.ReadPage
        ReadPage = ReadPage2(SID_Mask, lngFullAddress, intCount)
    End Function

    ''' <summary>
    ''' Reads intCount consecutive registers starting at the register byte of lngFullAddress, with
    ''' one ReadRegister call each, and keeps the low 8 bits of every value.
    ''' </summary>
    Public Overloads Function ReadPage(ByVal SID_Mask As Integer, ByVal lngFullAddress As Int64, ByVal intCount As Int32) As Byte() Implements CommunicationProtocol.ReadPage
        'intCount should be 1, 2, 4 or 8
        Dim intData As Integer
        Dim byData() As Byte = Nothing ' Allocate at most 8 bytes (max payload size for SPMI transaction)
        ReDim byData(-1)

        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMITF
                Try

                    ' Counts above 8 are cut to 8 rather than rejected, so a request for 12
                    ' returns 8 bytes. A count of 0 gives an empty array.
                    If intCount > 8 Then intCount = 8 'SPMI payload is 8 bytes, rest will be ignored

                    Dim intSID As Integer = (lngFullAddress >> 16)
                    Dim intPID As Integer = ((lngFullAddress >> 8) And &HFF)
                    Dim intRegAddress As Integer = (lngFullAddress And &HFF)

                    Dim lngTempAddress = GetSIDPID(SID_Mask, intSID, intPID)

                    If IsNothing(_objTF4P0_RegAccess) = False Then
                        ReDim byData(intCount - 1)
                        For intCntr = 0 To intCount - 1
                            ' The offset is added without wrapping at &HFF. Register &HFE with a
                            ' count of 4 reads &HFE and &HFF, then base + &H100 and base + &H101,
                            ' which fall into the next peripheral id.
                            intData = _objTF4P0_RegAccess.ReadRegister(lngTempAddress + intRegAddress + intCntr)
                            byData(intCntr) = (intData And &HFF)
                        Next
                    Else
                        ' When the register access is missing, a message box is shown and the
                        ' empty array allocated above is returned.
                        MsgBox("TF4P0_RegAccess object empty")
                    End If

                Catch ex As Exception
                    ' A failure partway through the loop discards the bytes already read, so the
                    ' caller gets an empty array rather than a partial one.
                    ReDim byData(-1)
                End Try
            End SyncLock
        Else
            ' Mirrors the locked branch. Keep both in step.
            Try

                If intCount > 8 Then intCount = 8 'SPMI payload is 8 bytes, rest will be ignored

                Dim intSID As Integer = (lngFullAddress >> 16)
                Dim intPID As Integer = ((lngFullAddress >> 8) And &HFF)
                Dim intRegAddress As Integer = (lngFullAddress And &HFF)

                Dim lngTempAddress = GetSIDPID(SID_Mask, intSID, intPID)

                If IsNothing(_objTF4P0_RegAccess) = False Then
                    ReDim byData(intCount - 1)
                    For intCntr = 0 To intCount - 1
                        intData = _objTF4P0_RegAccess.ReadRegister(lngTempAddress + intRegAddress + intCntr)
                        byData(intCntr) = (intData And &HFF)
                    Next
                Else
                    MsgBox("TF4P0_RegAccess object empty")
                End If

            Catch ex As Exception
                ReDim byData(-1)
            End Try
        End If

        Return byData

    End Function

    ''' <summary>
    ''' Writes br.RegisterValue to the one register addressed by br.FullAddress, which is split and
    ''' rebuilt the same way as in ReadByte.
    ''' </summary>
    Public Sub WriteByte(ByVal SID_Mask As Integer, ByVal br As IBadgerRegister) Implements CommunicationProtocol.WriteByte

        ' Errors are shown in a message box, not rethrown.
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMITF
                Try
                    Dim lngAddress As Int64 = br.FullAddress
                    lngAddress = lngAddress And &H1FFFF

                    Dim intSID As Integer = (br.FullAddress >> 16)
                    Dim intPID As Integer = ((br.FullAddress >> 8) And &HFF)
                    Dim intRegAddress As Integer = (br.FullAddress And &HFF)

                    Dim lngFullAddress = GetSIDPID(SID_Mask, intSID, intPID)
                    If IsNothing(_objTF4P0_RegAccess) = False Then
                        _objTF4P0_RegAccess.WriteRegister(lngFullAddress + intRegAddress, br.RegisterValue)
                    Else
                        MsgBox("TF4P0_RegAccess object empty")
                    End If

                Catch ex As Exception
                    MsgBox(ex.Message + ": " + ex.StackTrace)
                End Try
            End SyncLock
        Else
            Try
                Dim lngAddress As Int64 = br.FullAddress
                lngAddress = lngAddress And &H1FFFF

                Dim intSID As Integer = (br.FullAddress >> 16)
                Dim intPID As Integer = ((br.FullAddress >> 8) And &HFF)
                Dim intRegAddress As Integer = (br.FullAddress And &HFF)

                Dim lngFullAddress = GetSIDPID(SID_Mask, intSID, intPID)
                If IsNothing(_objTF4P0_RegAccess) = False Then
                    _objTF4P0_RegAccess.WriteRegister(lngFullAddress + intRegAddress, br.RegisterValue)
                Else
                    MsgBox("TF4P0_RegAccess object empty")
                End If

            Catch ex As Exception
                MsgBox(ex.Message + ": " + ex.StackTrace)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' The bus number is ignored. The call reaches the three-argument WritePage through WritePage2.
    ''' </summary>
    Public Overloads Sub WritePage(ByVal SID_Mask As Integer, ByVal lngFullAddress As Int64, ByVal intDataArray() As Integer, ByVal intBus As Integer) Implements CommunicationProtocol.WritePage
        WritePage2(SID_Mask, lngFullAddress, intDataArray)
    End Sub

    ''' <summary>
    ''' Writes each element of intDataArray to consecutive registers starting at the register byte
    ''' of lngFullAddress, with one WriteRegister call per element.
    ''' </summary>
    Public Overloads Sub WritePage(ByVal SID_Mask As Integer, ByVal lngFullAddress As Int64, ByVal intDataArray() As Integer) Implements CommunicationProtocol.WritePage
        ' intDataArray must not be Nothing. Length is read outside any Try, so the exception
        ' reaches the caller.
        Dim intByteCount As Integer = intDataArray.Length
        ' An array longer than 8 is dropped whole, with no write and no message, whereas ReadPage
        ' truncates. An empty array writes nothing.
        If intByteCount > 8 Then Exit Sub

        Dim intSID As Integer = (lngFullAddress >> 16)
        Dim intPID As Integer = ((lngFullAddress >> 8) And &HFF)
        Dim intRegAddress As Integer = (lngFullAddress And &HFF)

        ' Neither branch has a Try. A WriteRegister exception reaches the caller after the earlier
        ' elements have been written, and SyncLock still releases the lock when that happens.
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMITF
                Dim lngTempAddress = GetSIDPID(SID_Mask, intSID, intPID)

                If IsNothing(_objTF4P0_RegAccess) = False Then
                    For intCntr = 0 To intDataArray.Length - 1
                        _objTF4P0_RegAccess.WriteRegister(lngTempAddress + intRegAddress + intCntr, intDataArray(intCntr))
                    Next
                Else
                    MsgBox("TF4P0_RegAccess object empty")
                End If
            End SyncLock
        Else
            Dim lngTempAddress = GetSIDPID(SID_Mask, intSID, intPID)

            If IsNothing(_objTF4P0_RegAccess) = False Then
                For intCntr = 0 To intDataArray.Length - 1
                    _objTF4P0_RegAccess.WriteRegister(lngTempAddress + intRegAddress + intCntr, intDataArray(intCntr))
                Next
            Else
                MsgBox("TF4P0_RegAccess object empty")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes br before br1. WriteByte shows its own errors in a message box without rethrowing
    ''' them, so br1 is still written if br fails.
    ''' </summary>
    Public Sub Write2Bytes(ByVal SID_Mask As Integer, ByVal br As IBadgerRegister, ByVal br1 As IBadgerRegister) Implements CommunicationProtocol.Write2Bytes
        Try
            WriteByte(SID_Mask, br)
            WriteByte(SID_Mask, br1)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Derives the mask from the full address with clsSPMIWrapper.ExtractSIDFromCompleteAddress,
    ''' then forwards. The other overloads without a mask below do the same.
    ''' </summary>
    Public Function ReadByte(ByVal br As IBadgerRegister) As Byte() Implements CommunicationProtocol.ReadByte
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(br.FullAddress)
        ReadByte = ReadByte(SID_Mask, br)
    End Function

    Public Overloads Function ReadPage(ByVal lngFullAddress As Int64, ByVal intCount As Int32) As Byte() Implements CommunicationProtocol.ReadPage
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(lngFullAddress)
        ReadPage = ReadPage(SID_Mask, lngFullAddress, intCount)
    End Function

    Public Sub WriteByte(ByVal br As IBadgerRegister) Implements CommunicationProtocol.WriteByte
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(br.FullAddress)
        WriteByte(SID_Mask, br)
    End Sub

    Public Overloads Sub WritePage(ByVal lngFullAddress As Int64, ByVal intDataArray() As Integer) Implements CommunicationProtocol.WritePage
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(lngFullAddress)
        WritePage(SID_Mask, lngFullAddress, intDataArray)
    End Sub

    ''' <summary>
    ''' The register access reaches one SPMI bus, so the second-bus page calls go to that bus.
    ''' </summary>
    Public Function ReadPage2(ByVal SID_Mask As Integer, ByVal lngFullAddress As Int64, ByVal intCount As Int32) As Byte() Implements CommunicationProtocol.ReadPage2
        ReadPage2 = ReadPage(SID_Mask, lngFullAddress, intCount)
    End Function

    Public Function ReadPage2(ByVal lngFullAddress As Int64, ByVal intCount As Int32) As Byte() Implements CommunicationProtocol.ReadPage2
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(lngFullAddress)
        ReadPage2 = ReadPage2(SID_Mask, lngFullAddress, intCount)
    End Function

    Public Sub WritePage2(ByVal SID_Mask As Integer, ByVal lngFullAddress As Int64, ByVal intDataArray() As Integer) Implements CommunicationProtocol.WritePage2
        ' Forwards to the three-argument WritePage, which is also where the bus-numbered WritePage
        ' ends up.
        WritePage(SID_Mask, lngFullAddress, intDataArray)
    End Sub

    Public Sub WritePage2(ByVal lngFullAddress As Int64, ByVal intDataArray() As Integer) Implements CommunicationProtocol.WritePage2
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(lngFullAddress)
        WritePage2(SID_Mask, lngFullAddress, intDataArray)
    End Sub

    'INPUT: Permanent peripheral ID in Hex (eg. &H0D)
    Public Sub SEC_ACCESS_UNLOCK(ByVal SID_Mask As Integer, ByVal intPeripheralId As Integer) Implements CommunicationProtocol.SEC_ACCESS_UNLOCK

        Try
            'This function has a problem with Starship. Same communication code doesn't work on TF. Decided to write per usid.rhea

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Returns -1 for any arguments, and no bus scan is made.
    ''' </summary>
    Public Function FindSlaveAddress(ByVal blnShowMsg As Boolean, Optional blnFindNext As Boolean = False, Optional intGUISelectedIndex As Integer = 0) As Integer Implements CommunicationProtocol.FindSlaveAddress
        Return -1
    End Function

    Public Function FindNextSlaveAddress(intGUISelectedIndex As Integer) As Integer Implements CommunicationProtocol.FindNextSlaveAddress
        Return -1
    End Function

    ''' <summary>
    ''' Reports ACK for any slave id without a bus transaction.
    ''' </summary>
    Public Function CheckForAck(intSlaveId As Int32) As Integer Implements CommunicationProtocol.CheckForAck
        'NACK=0, ACK=1
        Return 1

    End Function

    Public Function GetSlaveAddressFromFullAddress(ByVal lngFullAddress As Int64) As Integer() Implements CommunicationProtocol.GetSlaveAddressFromFullAddress
        ' After this mask the slave id can only be 0 or 1, and the low 16 bits keep the peripheral
        ' and register together.
        lngFullAddress = lngFullAddress And &H1FFFF ' 17 bit data is full address
        Dim slaveID As Integer = (lngFullAddress >> 16)
        Dim RegAddress As Integer = (lngFullAddress And &HFFFF)
        ' Two elements: index 0 gets the slave id and index 1 the low 16 bits (&H10D44 gives
        ' {1, &H0D44}).
        Dim intAddress(1) As Integer
        intAddress(0) = slaveID
        intAddress(1) = RegAddress
        Return intAddress
    End Function

    ''' <summary>
    ''' Reads intRegister through ViLib.ViFpga.SpmiSendReadCmdExtLong at the base for the slave and
    ''' peripheral. It returns True as soon as bit 1 of the first returned value is set.
    ''' </summary>
    Private Function Poll_IMA_Ready(ByVal SID_Mask As Integer, ByVal intSlaveId As Int32, ByVal intPerId As Integer, ByVal intRegister As Integer) As Boolean

        Dim Value(-1) As Integer 'Allocating to ensure cost is not nothing condition satisfied in while loop condition
        Dim lngFullAddress As Int64 = GetSIDPID(SID_Mask, intSlaveId, intPerId)
        Dim intCount As Integer = 0

        ' Max 5 trials. Waiting for 50 msec between trials
        ' To check Default data for register address 209H in Charles is 4. Bits 1 (used here) and bit 9 (we don't care) will be used as ready bit after consulting with owner
        Do
            Value = ViLib.ViFpga.SpmiSendReadCmdExtLong(lngFullAddress, intRegister, 1)
            ' An empty result makes Value(0) throw, and nothing in this function catches it.
            If (Value(0) And &H02) = &H02 Then
                Return True
            Else
                ' The pause also follows the last failed read. Five misses therefore take five
                ' reads and about 250 ms of sleep before the function returns False.
                System.Threading.Thread.Sleep(50)
            End If
            intCount = intCount + 1
        Loop While intCount <= 4

        Return False
    End Function

    Public Function Seq_Run(lstInput As Object) As List(Of Long) Implements CommunicationProtocol.Seq_Run
        Return Nothing


    End Function

    Public Sub Set_SPMI_VIO_1p2V() Implements CommunicationProtocol.Set_SPMI_VIO_1p2V

    End Sub

End Class
