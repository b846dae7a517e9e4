Imports BadgerInterfaces.Interfaces


Partial Public Class clsSPMIWrapper
    Implements CommunicationProtocol
    Dim _SlaveAddress As Integer = 0
    Private Shared objSPMIWrapper As clsSPMIWrapper
    Private objSPMI As SPMIDongle.clsSPMI

    ''' <summary>
    ''' The flag is Shared, so setting it through any reference changes locking for every caller in
    ''' the process.
    ''' </summary>
    Private Shared _UseSPMII2CSyncLock As Boolean

    ''' <summary>
    ''' Use this lock when SPMI system is called outside QuickReadWrite class
    ''' Do not use this lock if above sub system already used QuickReadWrite Register lock
    ''' </summary>
    Public Property UseSPMII2CSyncLock As Boolean Implements CommunicationProtocol.UseSPMII2CSyncLock
        Get
            Return _UseSPMII2CSyncLock
        End Get
        Set(value As Boolean)
            _UseSPMII2CSyncLock = value
        End Set
    End Property

    ''' <summary>
    ''' This object is used for locking purposes when quick read write from other systems then
    ''' Badger. Currently Nimbus programming system uses this lock. Never put SequencerIF call here as it tries to access
    ''' to dynamic memory creation which could result into error. 
    ''' </summary>
    ''' <remarks></remarks>
    Shared oRWRegistersLockSPMI As Object = New Object

    Private Sub New()
        objSPMI = New SPMIDongle.clsSPMI
    End Sub

    ''' <summary>
    ''' The constructor is private, so this is the only way to get the wrapper. The single instance
    ''' and its dongle object are created on the first call.
    ''' </summary>
    Public Shared Function GetSPMIWrapper() As clsSPMIWrapper
        If IsNothing(objSPMIWrapper) Then
            objSPMIWrapper = New clsSPMIWrapper
        Else
        End If
        Return objSPMIWrapper
    End Function

    ''' <summary>
    ''' The value is shifted right by 16 with no mask, so every bit above 16 stays in the SID. For
    ''' example, &amp;H21234 gives 2.
    ''' </summary>
    Public Shared Function ExtractSIDFromCompleteAddress(ByVal lngFullAddress As Long) As Integer
        Return CInt(lngFullAddress >> 16)
    End Function

    ''' <summary>
    ''' The USB dongle reports no error status, so these are always False.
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

    Public Function DongleConnected() As Boolean Implements CommunicationProtocol.DongleConnected
        Return objSPMI.DongleFound
    End Function

    ''' <summary>
    ''' Returns a two-element array. Element 0 holds the SID, and element 1 the low 16 bits after
    ''' the 17-bit mask. For example, &amp;H3ABCD gives {1, &amp;HABCD}.
    ''' </summary>
    Public Function GetSlaveAddressFromFullAddress(ByVal lngFullAddress As Long) As Integer() Implements CommunicationProtocol.GetSlaveAddressFromFullAddress
        lngFullAddress = lngFullAddress And &H1FFFF ' 17 Bit - {1 bit Extended register address}, {8 bit extended address higher byte}, {8 bit extended address lower byte}
        Dim intSID As Integer = CInt(lngFullAddress >> 16)
        Dim intRegisterAddress As Integer = CInt(lngFullAddress And &HFFFF)
        Dim arrIntSlaveAddress(1) As Integer
        arrIntSlaveAddress(0) = intSID
        arrIntSlaveAddress(1) = intRegisterAddress
        Return arrIntSlaveAddress
    End Function

#Region "SPMI Access functions"

    Public Function ReadByte(ByVal SID_Mask As Integer, br As IBadgerRegister) As Byte() Implements CommunicationProtocol.ReadByte
        Dim intresult() As Byte = {}

        ' lock will allow only one register access at a time across whole system
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMI
                Try
                    Dim lngFullAddress As Long = br.FullAddress
                    lngFullAddress = lngFullAddress And &H1FFFF ' 17 Bit - {1 bit Extended register address}, {8 bit extended address higher byte}, {8 bit extended address lower byte}
                    Dim intSID As Integer = CInt(br.FullAddress >> 16)
                    ' Address layout is bits 16 and up for the SID, bits 8-15 for the upper
                    ' address byte and bits 0-7 for the register. For example, &H14A3C gives SID
                    ' 1, upper byte &H4A and register &H3C.
                    Dim intPID As Integer = CInt(br.FullAddress >> 8 And &HFF)
                    Dim intRegisterAddress As Integer = CInt(br.FullAddress And &HFF)
                    ' Any exception is swallowed here, and the caller gets an empty array instead.
                    intresult = objSPMI.ReadExtendedLong(intSID Or SID_Mask, intPID, intRegisterAddress, 1)
                Catch ex As Exception
                End Try
            End SyncLock
        Else
            Try
                Dim lngFullAddress As Long = br.FullAddress
                lngFullAddress = lngFullAddress And &H1FFFF ' 17 Bit - {1 bit Extended register address}, {8 bit extended address higher byte}, {8 bit extended address lower byte}
                Dim intSID As Integer = CInt(br.FullAddress >> 16)
                Dim intPID As Integer = CInt(br.FullAddress >> 8 And &HFF)
                Dim intRegisterAddress As Integer = CInt(br.FullAddress And &HFF)
                intresult = objSPMI.ReadExtendedLong(intSID Or SID_Mask, intPID, intRegisterAddress, 1)
            Catch ex As Exception
            End Try
        End If

        Return intresult
    End Function

    ''' <summary>
    ''' intBus is ignored, and the call goes to ReadPage2.
    ''' </summary>
    Public Function ReadPage(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intCount As Integer, ByVal intBus As Integer) As Byte() Implements CommunicationProtocol.ReadPage
        Return ReadPage2(SID_Mask, lngFullAddress, intCount)
    End Function

    Public Function ReadPage(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intCount As Integer) As Byte() _
        Implements CommunicationProtocol.ReadPage
        'Read the register as many as count.
        Dim intresult() As Byte = {}

        ' lock will allow only one register access at a time across whole system
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMI
                Try
                    ' Requests longer than 8 bytes are silently cut to 8. Callers get at most 8
                    ' bytes, or an empty array on failure.
                    If intCount > 8 Then intCount = 8
                    Dim intSID As Integer = CInt(lngFullAddress >> 16)
                    Dim intPID As Integer = CInt(lngFullAddress >> 8 And &HFF)
                    Dim intRegisterAddress As Integer = CInt(lngFullAddress And &HFF)
                    intresult = objSPMI.ReadExtendedLong(intSID Or SID_Mask, intPID, intRegisterAddress, intCount)
                Catch ex As Exception
                End Try
            End SyncLock
        Else
            Try
                If intCount > 8 Then intCount = 8
                Dim intSID As Integer = CInt(lngFullAddress >> 16)
                Dim intPID As Integer = CInt(lngFullAddress >> 8 And &HFF)
                Dim intRegisterAddress As Integer = CInt(lngFullAddress And &HFF)
                intresult = objSPMI.ReadExtendedLong(intSID Or SID_Mask, intPID, intRegisterAddress, intCount)
            Catch ex As Exception
            End Try
        End If

        Return intresult
    End Function

    Public Sub WriteByte(ByVal SID_Mask As Integer, br As IBadgerRegister) Implements CommunicationProtocol.WriteByte

        ' lock will allow only one register access at a time across whole system
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMI
                Try
                    Dim dataArray(0) As Integer

                    Dim lngFullAddress As Long = br.FullAddress
                    lngFullAddress = lngFullAddress And &H1FFFF ' 17 Bit - {1 bit Extended register address}, {8 bit extended address higher byte}, {8 bit extended address lower byte}
                    Dim intSID As Integer = CInt(br.FullAddress >> 16)
                    Dim intPID As Integer = CInt(br.FullAddress >> 8 And &HFF)
                    Dim intRegisterAddress As Integer = CInt(br.FullAddress And &HFF)
                    ' The secure-access unlock writes 0xA5 to register 0xD0 on the same SID and
                    ' upper address byte. It must come just before the protected write, and it
                    ' stays inside the same lock so no other access can slip in between.
                    If br.Sec_Lock_Access = BadgerInterfaces.Properties.eSecureRegisterClass.SecureRegister Then
                        dataArray(0) = &HA5
                        objSPMI.WriteExtendedLong(intSID Or SID_Mask, intPID, &HD0, 1, dataArray)
                    End If
                    dataArray(0) = br.RegisterValue
                    objSPMI.WriteExtendedLong(intSID Or SID_Mask, intPID, intRegisterAddress, 1, dataArray)
                Catch ex As Exception
                    Throw
                End Try
            End SyncLock
        Else
            Try
                Dim dataArray(0) As Integer

                Dim lngFullAddress As Long = br.FullAddress
                lngFullAddress = lngFullAddress And &H1FFFF ' 17 Bit - {1 bit Extended register address}, {8 bit extended address higher byte}, {8 bit extended address lower byte}
                Dim intSID As Integer = CInt(br.FullAddress >> 16)
                Dim intPID As Integer = CInt(br.FullAddress >> 8 And &HFF)
                Dim intRegisterAddress As Integer = CInt(br.FullAddress And &HFF)
                If br.Sec_Lock_Access = BadgerInterfaces.Properties.eSecureRegisterClass.SecureRegister Then
                    dataArray(0) = &HA5
                    objSPMI.WriteExtendedLong(intSID Or SID_Mask, intPID, &HD0, 1, dataArray)
                End If
                dataArray(0) = br.RegisterValue
                objSPMI.WriteExtendedLong(intSID Or SID_Mask, intPID, intRegisterAddress, 1, dataArray)
            Catch ex As Exception
                Throw
            End Try
        End If

    End Sub

    ''' <summary>
    ''' intBus is ignored, and the call goes to WritePage2.
    ''' </summary>
    Public Sub WritePage(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intDataArray() As Integer, ByVal intBus As Integer) Implements CommunicationProtocol.WritePage
        WritePage2(SID_Mask, lngFullAddress, intDataArray)
    End Sub

    Public Sub WritePage(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intDataArray() As Integer) Implements CommunicationProtocol.WritePage
        'write data array at the particular register address
        'DataArray length determines how many locations get stored.

        Dim intCount As Integer = intDataArray.Length
        ' Arrays longer than 8 return without writing anything. This differs from ReadPage, which
        ' truncates instead.
        If intCount > 8 Then Exit Sub
        Dim intSID As Integer = CInt(lngFullAddress >> 16)
        Dim intPID As Integer = CInt(lngFullAddress >> 8 And &HFF)
        Dim intRegisterAddress As Integer = CInt(lngFullAddress And &HFF)

        ' lock will allow only one register access at a time across whole system
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMI
                objSPMI.WriteExtendedLong(intSID Or SID_Mask, intPID, intRegisterAddress, intCount, intDataArray)
            End SyncLock
        Else
            objSPMI.WriteExtendedLong(intSID Or SID_Mask, intPID, intRegisterAddress, intCount, intDataArray)
        End If

    End Sub
    ''' <summary>
    ''' Special case when, write 2bytes as page. It is direct low level route. Even though changes still happen over register map table then SPMI
    ''' </summary>
    Public Sub Write2Bytes(ByVal SID_Mask As Integer, br As IBadgerRegister, br1 As IBadgerRegister) Implements CommunicationProtocol.Write2Bytes
        ' lock will allow only one register access at a time across whole system
        If UseSPMII2CSyncLock Then
            ' Both bytes go out as one 2-byte page starting at br's address. Only br1's value is
            ' used, so br1 must be the register right after br. The unlock is decided by br's flag
            ' alone.
            SyncLock oRWRegistersLockSPMI
                Try
                    Dim dataArray(0) As Integer
                    Dim datapageArray(1) As Integer

                    Dim lngFullAddress As Long = br.FullAddress
                    lngFullAddress = lngFullAddress And &H1FFFF ' 17 Bit - {1 bit Extended register address}, {8 bit extended address higher byte}, {8 bit extended address lower byte}
                    Dim intSID As Integer = CInt(br.FullAddress >> 16)
                    Dim intPID As Integer = CInt(br.FullAddress >> 8 And &HFF)
                    Dim intRegisterAddress As Integer = CInt(br.FullAddress And &HFF)
                    If br.Sec_Lock_Access = BadgerInterfaces.Properties.eSecureRegisterClass.SecureRegister Then
                        dataArray(0) = &HA5
                        objSPMI.WriteExtendedLong(intSID Or SID_Mask, intPID, &HD0, 1, dataArray)
                    End If
                    datapageArray(0) = br.RegisterValue
                    datapageArray(1) = br1.RegisterValue

                    objSPMI.WriteExtendedLong(intSID Or SID_Mask, intPID, intRegisterAddress, 2, datapageArray)
                Catch ex As Exception
                    Throw
                End Try
            End SyncLock
        Else
            Try
                Dim dataArray(0) As Integer
                Dim datapageArray(1) As Integer

                Dim lngFullAddress As Long = br.FullAddress
                lngFullAddress = lngFullAddress And &H1FFFF ' 17 Bit - {1 bit Extended register address}, {8 bit extended address higher byte}, {8 bit extended address lower byte}
                Dim intSID As Integer = CInt(br.FullAddress >> 16)
                Dim intPID As Integer = CInt(br.FullAddress >> 8 And &HFF)
                Dim intRegisterAddress As Integer = CInt(br.FullAddress And &HFF)
                If br.Sec_Lock_Access = BadgerInterfaces.Properties.eSecureRegisterClass.SecureRegister Then
                    dataArray(0) = &HA5
                    objSPMI.WriteExtendedLong(intSID Or SID_Mask, intPID, &HD0, 1, dataArray)
                End If
                datapageArray(0) = br.RegisterValue
                datapageArray(1) = br1.RegisterValue

                objSPMI.WriteExtendedLong(intSID Or SID_Mask, intPID, intRegisterAddress, 2, datapageArray)
            Catch ex As Exception
                Throw
            End Try
        End If
    End Sub

#End Region

    Public Function ReadByte(br As IBadgerRegister) As Byte() Implements CommunicationProtocol.ReadByte
        ' The SID itself is passed as SID_Mask, and OR-ing a value with itself leaves the SID
        ' unchanged.
        Dim SID As Integer = ExtractSIDFromCompleteAddress(br.FullAddress)
        Return ReadByte(SID, br)
    End Function

    Public Function ReadPage(ByVal lngFullAddress As Long, ByVal intCount As Integer) As Byte() Implements CommunicationProtocol.ReadPage
        ' The SID itself is passed as SID_Mask, so the OR inside leaves the SID unchanged.
        Dim SID As Integer = ExtractSIDFromCompleteAddress(lngFullAddress)
        Return ReadPage(SID, lngFullAddress, intCount)
    End Function

    Public Sub WriteByte(br As IBadgerRegister) Implements CommunicationProtocol.WriteByte
        ' The SID itself is passed as SID_Mask, so the OR inside leaves the SID unchanged.
        Dim SID As Integer = ExtractSIDFromCompleteAddress(br.FullAddress)
        WriteByte(SID, br)
    End Sub

    Public Sub WritePage(ByVal lngFullAddress As Long, ByVal intDataArray() As Integer) Implements CommunicationProtocol.WritePage
        ' The SID itself is passed as SID_Mask, so the OR inside leaves the SID unchanged.
        Dim SID As Integer = ExtractSIDFromCompleteAddress(lngFullAddress)
        WritePage(SID, lngFullAddress, intDataArray)
    End Sub

    ''' <summary>
    ''' The USB dongle drives one SPMI bus, so the second-bus page calls go to that bus.
    ''' </summary>
    Public Function ReadPage2(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intCount As Integer) As Byte() Implements CommunicationProtocol.ReadPage2
        Return ReadPage(SID_Mask, lngFullAddress, intCount)
    End Function

    Public Function ReadPage2(ByVal lngFullAddress As Long, ByVal intCount As Integer) As Byte() Implements CommunicationProtocol.ReadPage2
        Dim SID As Integer = ExtractSIDFromCompleteAddress(lngFullAddress)
        Return ReadPage2(SID, lngFullAddress, intCount)
    End Function

    Public Sub WritePage2(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intDataArray() As Integer) Implements CommunicationProtocol.WritePage2
        WritePage(SID_Mask, lngFullAddress, intDataArray)
    End Sub

    Public Sub WritePage2(ByVal lngFullAddress As Long, ByVal intDataArray() As Integer) Implements CommunicationProtocol.WritePage2
        Dim SID As Integer = ExtractSIDFromCompleteAddress(lngFullAddress)
        WritePage2(SID, lngFullAddress, intDataArray)
    End Sub

    Public Sub SEC_ACCESS_UNLOCK(ByVal SID_Mask As Integer, ByVal intPeripheralId As Integer) Implements CommunicationProtocol.SEC_ACCESS_UNLOCK
        ' lock will allow only one register access at a time across whole system
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMI
                Try
                    ' The SID is taken from bits 16 and up of the peripheral id. 0xA5 written to
                    ' 0xD0 is the same unlock sequence that WriteByte sends for protected
                    ' registers.
                    Dim intSID As Integer = intPeripheralId >> 16
                    ' SPMI protocol says 2bytes address always. and then extended requires to set by b0 in command byte. SPMI
                    ' controller dongle firmware will decide when extended enable can be set for the command
                    Dim dataArray(0) As Integer
                    dataArray(0) = &HA5
                    objSPMI.WriteExtendedLong(intSID Or SID_Mask, intPeripheralId, 208, 1, dataArray) '0xD0 - secure access address
                Catch ex As Exception
                End Try
            End SyncLock
        Else
            Try
                Dim intSID As Integer = intPeripheralId >> 16
                ' SPMI protocol says 2bytes address always. and then extended requires to set by b0 in command byte. SPMI
                ' controller dongle firmware will decide when extended enable can be set for the command
                Dim dataArray(0) As Integer
                dataArray(0) = &HA5
                objSPMI.WriteExtendedLong(intSID Or SID_Mask, intPeripheralId, 208, 1, dataArray) '0xD0 - secure access address
            Catch ex As Exception
            End Try
        End If

    End Sub

    Public Function FindSlaveAddress(ByVal blnShowMsg As Boolean, Optional blnFindNext As Boolean = False, Optional intGUISelectedIndex As Integer = 0) As Integer Implements CommunicationProtocol.FindSlaveAddress
        Return -1
    End Function

    Public Function FindNextSlaveAddress(ByVal intGUISelectedIndex As Integer) As Integer Implements CommunicationProtocol.FindNextSlaveAddress
        Return -1
    End Function

    Public Function CheckForAck(ByVal intSlaveId As Integer) As Integer Implements CommunicationProtocol.CheckForAck
        Return 1
    End Function

    Public Function Seq_Run(lstInput As Object) As List(Of Long) Implements CommunicationProtocol.Seq_Run
        ' A new sequencer interface is built on every call, so no generated code or results carry
        ' over between runs.
        Dim objSequencerIF As New SeqIF.clsSeqIF()
        Dim returnList As New List(Of Long)
        Dim intDeviceNo As Integer = objSequencerIF.GenerateCode_LoadFW(lstInput, 0, 0)

        ' Results are read only when code generation returned 0 and every input command produced
        ' return code. Otherwise the error number is shown in a blocking message box and an empty
        ' list is returned.
        If intDeviceNo = 0 And objSequencerIF.InputCode.Count = objSequencerIF.ReturnCode.Count Then
            For x As Integer = 0 To objSequencerIF.ResultCommands.Count - 1
                Dim intSplit As Integer = objSequencerIF.ResultCommands(x).LastIndexOf("=")
                Dim strCommand() As String = {objSequencerIF.ResultCommands(x).Remove(intSplit), objSequencerIF.ResultCommands(x).Substring(intSplit + 1)}
                ' Each result line is "command=fields"; the command may hold "=" itself, so the
                ' fields follow the last "=". It is used only when the text before that "=" matches
                ' the input line at the same index. Callers must not assume the returned list has one
                ' entry per input.
                If lstInput(x).ToString.Trim = strCommand(0).Trim Then
                    Dim lstCommandData() As String = strCommand(1).Split(CChar(","))
                    ' Only SPMI_READ_FPGA (240) and SPMI_READ_BB (242) carry read-back data. Every
                    ' other command adds nothing to the list.
                    Select Case Convert.ToInt16(lstCommandData(0), 10)
                        Case SeqIF.clsSeqIF.SEQ_COMMANDS.SPMI_READ_FPGA, SeqIF.clsSeqIF.SEQ_COMMANDS.SPMI_READ_BB
                            ' Field 5 is the byte count, and the data bytes sit just before it and
                            ' end at field 4. For example, a count of 2 with fields 3 and 4 of
                            ' "18" and "52" gives "12" & "34", so 0x1234 = 4660 is added.
                            Dim intDataCount As Integer = Convert.ToInt16(lstCommandData(5), 10)
                            Dim strReturnData As String = ""
                            For intDataIndex = 5 - intDataCount To 4
                                ' Each decimal field is padded to two hex digits, so a value of 5
                                ' becomes "05" and byte positions stay aligned.
                                strReturnData = strReturnData & Hex(Convert.ToInt16(lstCommandData(intDataIndex), 10)).PadLeft(2, "0")
                            Next
                            returnList.Add(Convert.ToInt32(strReturnData, 16))
                    End Select
                End If
            Next

        Else
            MsgBox("Error:" & intDeviceNo)
        End If
        Return returnList
    End Function

    Public Sub Set_SPMI_VIO_1p2V() Implements CommunicationProtocol.Set_SPMI_VIO_1p2V

    End Sub


End Class
