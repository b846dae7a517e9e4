' Adapts the CommunicationProtocol interface to an SPMI FPGA dongle through one lazily created
' shared instance that owns a single clsSPMIFPGA object. Register and page calls split a full
' address into an SID (bits 16 and up, ORed with a SID mask), an address high byte and an address
' low byte. They pass these to the dongle's extended-long read or write command with a final
' argument of 0, or 1 for the *2 methods, which their summaries describe as the second bus.
' Overloads without SID_Mask get the mask from clsSPMIWrapper.ExtractSIDFromCompleteAddress and
' delegate to the masked overload. While the shared UseSPMII2CSyncLock flag is True, register and
' page accesses are serialized on one shared lock object. Seq_Run separately turns sequencer read
' results into numbers.
Imports BadgerInterfaces.Interfaces

Partial Public Class clsSPMIWrapper_FPGA
    Implements CommunicationProtocol
    ''' <summary>
    ''' The one instance handed out by GetSPMIWrapper, shared so that every caller drives the same
    ''' dongle object.
    ''' </summary>
    Private Shared objSPMIWrapper As clsSPMIWrapper_FPGA
    ''' <summary>
    ''' Dongle driver created once in the private constructor; all bus traffic in this class goes
    ''' through it.
    ''' </summary>
    Private objSPMI As SPMIDongle.clsSPMIFPGA

    Private SRAM_WORD_SIZE As Integer = 2
    ''' <summary>
    ''' Shared backing field, so setting the property through any reference changes locking for the
    ''' whole class at once.
    ''' </summary>
    Private Shared _UseSPMII2CSyncLock As Boolean
    Property UseSPMII2CSyncLock As Boolean Implements CommunicationProtocol.UseSPMII2CSyncLock
        Get
            Return _UseSPMII2CSyncLock
        End Get
        Set(value As Boolean)
            _UseSPMII2CSyncLock = value
        End Set
    End Property
    ''' <summary>
    ''' Shared lock object, used only while UseSPMII2CSyncLock is True; it keeps a read and a write
    ''' from different threads from interleaving their dongle commands.
    ''' </summary>
    Private Shared oRWRegistersLockSPMIFPGA As New Object
    ''' <summary>
    ''' Private, so the only way to get an instance is GetSPMIWrapper.
    ''' </summary>
    Private Sub New()
        objSPMI = New SPMIDongle.clsSPMIFPGA
    End Sub
    Public Shared Function GetSPMIWrapper() As clsSPMIWrapper_FPGA
        ' The instance is created on the first call; every later call returns that same object.
        If IsNothing(objSPMIWrapper) Then
            objSPMIWrapper = New clsSPMIWrapper_FPGA
        Else
        End If
        Return objSPMIWrapper
    End Function

    ''' <summary>
    ''' The dongle's status of the last access, judged as the uC wrapper judges it.
    ''' </summary>
    Public ReadOnly Property ReadError As Boolean Implements CommunicationProtocol.ReadError
        Get
            ' Only dongle read status values above &H80 count as an error, so &H80 itself and
            ' anything lower read as success.
            Return objSPMI.ReadError > &H80
        End Get
    End Property

    Public ReadOnly Property WriteError As Boolean Implements CommunicationProtocol.WriteError
        Get
            ' Any nonzero dongle write status counts as an error.
            Return objSPMI.WriteError > 0
        End Get
    End Property

    Public Function DongleConnected() As Boolean Implements CommunicationProtocol.DongleConnected
        Return objSPMI.DongleFound
    End Function

    Function GetSlaveAddressFromFullAddress(lngFullAddress As Long) As Integer() Implements CommunicationProtocol.GetSlaveAddressFromFullAddress
        ' Bits above 16 are discarded first, so the SID here is only ever 0 or 1; &H34A2C becomes
        ' &H14A2C before the split.
        lngFullAddress = &H1FFFF And lngFullAddress
        Dim intSID As Integer
        intSID = lngFullAddress >> 16
        Dim intoffset As Integer
        intoffset = lngFullAddress And 65535
        ' Element 0 holds the SID. Element 1 holds the low 16 bits, for
        ' example &H14A2C gives {1, &H4A2C}.
        Dim addr(1) As Integer
        addr(0) = intSID
        addr(1) = intoffset
        Return addr
    End Function
#Region "Rw Address Register"
    ''' <summary>
    ''' Reads one register byte on bus 0 with SID_Mask ORed into the SID taken from the register's
    ''' address. If the dongle call throws, the exception is swallowed and the empty array set at
    ''' the start is returned, so callers must check the length rather than catch.
    ''' </summary>
    Function ReadByte(ByVal SID_Mask As Integer, ByVal br As BadgerInterfaces.Interfaces.IBadgerRegister) As Byte() Implements CommunicationProtocol.ReadByte
        Dim byteDataArray() As Byte = {}
        Dim intDataArray() As Integer = {}
        ' Both branches run the same steps; the flag only decides whether they run under the
        ' shared lock.
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMIFPGA
                Try
                    Dim lngOffset As Long = br.FullAddress
                    lngOffset = &H1FFFF And lngOffset
                    Dim intSID, intAddresshigh, intAddresslow As Integer
                    ' Bits 16 and up select the SID and are ORed with SID_Mask. The next
                    ' two bytes are the register address. For example, &H14A2C gives SID 1,
                    ' high &H4A and low &H2C.
                    intSID = br.FullAddress >> 16
                    intAddresshigh = (br.FullAddress >> 8) And 255
                    intAddresslow = br.FullAddress And 255

                    ' A count of 1 with final argument 0 requests a single byte from bus 0.
                    intDataArray = objSPMI.SpmiSendReadCmdExtLong(intSID Or SID_Mask, intAddresshigh, intAddresslow, 1, False, 0)
                    ReDim byteDataArray(0 To intDataArray.Length - 1)
                    For Iterator As Integer = 0 To intDataArray.Length - 1
                        ' Iterator And &HFF leaves the index unchanged for replies of up to 256
                        ' entries, so each reply entry is copied to the same position.
                        byteDataArray(Iterator) = intDataArray(Iterator And &HFF)
                    Next

                Catch ex As Exception

                End Try
            End SyncLock
        Else
            Try
                Dim lngOffset As Long = br.FullAddress
                lngOffset = &H1FFFF And lngOffset
                Dim intSID, intAddresshigh, intAddresslow As Integer
                intSID = br.FullAddress >> 16
                intAddresshigh = (br.FullAddress >> 8) And 255
                intAddresslow = br.FullAddress And 255

                intDataArray = objSPMI.SpmiSendReadCmdExtLong(intSID Or SID_Mask, intAddresshigh, intAddresslow, 1, False, 0)
                ReDim byteDataArray(0 To intDataArray.Length - 1)
                For Iterator As Integer = 0 To intDataArray.Length - 1
                    byteDataArray(Iterator) = intDataArray(Iterator And &HFF)
                Next

            Catch ex As Exception

            End Try
        End If
        Return byteDataArray
    End Function

    ''' <summary>
    ''' Ignores intBus and always reads through ReadPage2, that is, bus 1.
    ''' </summary>
    Function ReadPage(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intCount As Integer, ByVal intBus As Integer) As Byte() Implements CommunicationProtocol.ReadPage
        Return ReadPage2(SID_Mask, lngFullAddress, intCount)
    End Function

    ''' <summary>
    ''' Reads consecutive bytes from bus 0 starting at the given address. If the dongle call throws,
    ''' an empty array is returned and the exception is not raised.
    ''' </summary>
    Function ReadPage(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intCount As Integer) As Byte() Implements CommunicationProtocol.ReadPage
        Dim byteDataArray() As Byte = {}
        Dim intDataArray() As Integer = {}
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMIFPGA
                Try
                    ' Requests are capped at 8 bytes, so asking for 12 returns at most 8; zero or
                    ' negative counts pass through unchanged.
                    If intCount > &H8 Then intCount = &H8
                    Dim intSID, intAddresshigh, intAddresslow As Integer
                    ' As in ReadByte, bits above 16 are not masked off before the SID is formed
                    ' and SID_Mask is ORed in.
                    intSID = lngFullAddress >> 16
                    intAddresshigh = (lngFullAddress >> 8) And 255
                    intAddresslow = lngFullAddress And 255

                    intDataArray = objSPMI.SpmiSendReadCmdExtLong(intSID Or SID_Mask, intAddresshigh, intAddresslow, intCount, False, 0)
                    ReDim byteDataArray(0 To intDataArray.Length - 1)
                    For Iterator As Integer = 0 To intDataArray.Length - 1
                        byteDataArray(Iterator) = intDataArray(Iterator And &HFF)
                    Next

                Catch ex As Exception

                End Try
            End SyncLock
        Else
            Try
                If intCount > &H8 Then intCount = &H8
                Dim intSID, intAddresshigh, intAddresslow As Integer
                intSID = lngFullAddress >> 16
                intAddresshigh = (lngFullAddress >> 8) And 255
                intAddresslow = lngFullAddress And 255

                intDataArray = objSPMI.SpmiSendReadCmdExtLong(intSID Or SID_Mask, intAddresshigh, intAddresslow, intCount, False, 0)
                ReDim byteDataArray(0 To intDataArray.Length - 1)
                For Iterator As Integer = 0 To intDataArray.Length - 1
                    byteDataArray(Iterator) = intDataArray(Iterator And &HFF)
                Next

            Catch ex As Exception

            End Try
        End If
        Return byteDataArray
    End Function

    ''' <summary>
    ''' Writes one register value on bus 0. Unlike the read methods, any exception is rethrown to
    ''' the caller.
    ''' </summary>
    Sub WriteByte(ByVal SID_Mask As Integer, ByVal br As BadgerInterfaces.Interfaces.IBadgerRegister) Implements CommunicationProtocol.WriteByte
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMIFPGA
                Try
                    Dim intDataArray(0) As Integer
                    Dim lngOffset As Long = br.FullAddress
                    lngOffset = &H1FFFF And lngOffset
                    Dim intSID, intAddresshigh, intAddresslow As Integer
                    intSID = br.FullAddress >> 16
                    intAddresshigh = (br.FullAddress >> 8) And &HFF
                    intAddresslow = br.FullAddress And &HFF

                    ' For a secure register, &HA5 is first written to offset &HD0 under the same
                    ' high address byte, the same write SEC_ACCESS_UNLOCK sends. Doing it within
                    ' the same lock hold keeps other locked accesses from landing between it and
                    ' the value write.
                    If br.Sec_Lock_Access = BadgerInterfaces.Properties.eSecureRegisterClass.SecureRegister Then
                        intDataArray(0) = &HA5
                        objSPMI.SpmiSendWriteCmdExtLong(intSID Or SID_Mask, intAddresshigh, &HD0, 1, intDataArray, False, 0)
                    End If

                    ' The register's own value then goes to its low address as a one-byte write.
                    intDataArray(0) = br.RegisterValue
                    objSPMI.SpmiSendWriteCmdExtLong(intSID Or SID_Mask, intAddresshigh, intAddresslow, 1, intDataArray, False, 0)


                Catch ex As Exception
                    Throw
                End Try
            End SyncLock
        Else
            Try
                Dim intDataArray(0) As Integer
                Dim lngOffset As Long = br.FullAddress
                lngOffset = &H1FFFF And lngOffset
                Dim intSID, intAddresshigh, intAddresslow As Integer
                intSID = br.FullAddress >> 16
                intAddresshigh = (br.FullAddress >> 8) And &HFF
                intAddresslow = br.FullAddress And &HFF

                If br.Sec_Lock_Access = BadgerInterfaces.Properties.eSecureRegisterClass.SecureRegister Then
                    intDataArray(0) = &HA5
                    objSPMI.SpmiSendWriteCmdExtLong(intSID Or SID_Mask, intAddresshigh, &HD0, 1, intDataArray, False, 0)
                End If

                intDataArray(0) = br.RegisterValue
                objSPMI.SpmiSendWriteCmdExtLong(intSID Or SID_Mask, intAddresshigh, intAddresslow, 1, intDataArray, False, 0)


            Catch ex As Exception
                Throw
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Ignores intBus and always writes through WritePage2, that is, bus 1.
    ''' </summary>
    Sub WritePage(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intDataArray() As Integer, ByVal intBus As Integer) Implements CommunicationProtocol.WritePage
        WritePage2(SID_Mask, lngFullAddress, intDataArray)
    End Sub

    ''' <summary>
    ''' Writes the whole array as one burst on bus 0. An array of more than 8 values is dropped with
    ''' no write and no exception, whereas ReadPage trims an oversized count. A Nothing array fails
    ''' at the Length check.
    ''' </summary>
    Sub WritePage(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intDataArray() As Integer) Implements CommunicationProtocol.WritePage
        Dim intNumBytes As Integer = intDataArray.Length
        If intNumBytes > &H8 Then Exit Sub

        Dim intSID, intAddresshigh, intAddresslow As Integer
        intSID = lngFullAddress >> 16
        intAddresshigh = (lngFullAddress >> 8) And &HFF
        intAddresslow = lngFullAddress And &HFF

        ' Only the dongle call is held under the lock, because the address split above touches no
        ' shared state.
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMIFPGA
                objSPMI.SpmiSendWriteCmdExtLong(intSID Or SID_Mask, intAddresshigh, intAddresslow, intNumBytes, intDataArray, False, 0)
            End SyncLock
        Else
            objSPMI.SpmiSendWriteCmdExtLong(intSID Or SID_Mask, intAddresshigh, intAddresslow, intNumBytes, intDataArray, False, 0)
        End If

    End Sub

    ''' <summary>
    ''' Writes br's value and then br1's value as one two-byte burst at br's address. br1 supplies
    ''' only its value, and the secure-register check looks at br alone. Exceptions are rethrown.
    ''' </summary>
    Sub Write2Bytes(ByVal SID_Mask As Integer, ByVal br As BadgerInterfaces.Interfaces.IBadgerRegister, br1 As BadgerInterfaces.Interfaces.IBadgerRegister) Implements CommunicationProtocol.Write2Bytes
        Try
            Dim intDataArray(0) As Integer
            Dim intWriteData(1) As Integer
            Dim lngOffset As Long = br.FullAddress
            lngOffset = &H1FFFF And lngOffset
            Dim intSID, intAddresshigh, intAddresslow As Integer
            intSID = br.FullAddress >> 16
            intAddresshigh = (br.FullAddress >> 8) And 255
            intAddresslow = br.FullAddress And 255
            ' The secure pre-write and the burst share one lock hold, so no other locked access
            ' can come between them.
            If Me.UseSPMII2CSyncLock Then
                SyncLock oRWRegistersLockSPMIFPGA
                    If br.Sec_Lock_Access = BadgerInterfaces.Properties.eSecureRegisterClass.SecureRegister Then
                        intDataArray(0) = &HA5
                        objSPMI.SpmiSendWriteCmdExtLong(intSID Or SID_Mask, intAddresshigh, &HD0, 1, intDataArray, False, 0)
                    End If

                    intWriteData(0) = br.RegisterValue
                    intWriteData(1) = br1.RegisterValue

                    objSPMI.SpmiSendWriteCmdExtLong(intSID Or SID_Mask, intAddresshigh, intAddresslow, 2, intWriteData, False, 0)
                End SyncLock
            Else
                If br.Sec_Lock_Access = BadgerInterfaces.Properties.eSecureRegisterClass.SecureRegister Then
                    intDataArray(0) = &HA5
                    objSPMI.SpmiSendWriteCmdExtLong(intSID Or SID_Mask, intAddresshigh, &HD0, 1, intDataArray, False, 0)
                End If

                intWriteData(0) = br.RegisterValue
                intWriteData(1) = br1.RegisterValue

                objSPMI.SpmiSendWriteCmdExtLong(intSID Or SID_Mask, intAddresshigh, intAddresslow, 2, intWriteData, False, 0)
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Gets the SID mask from the register's own full address with
    ''' clsSPMIWrapper.ExtractSIDFromCompleteAddress, then reads through the masked overload on bus
    ''' 0.
    ''' </summary>
    Function ReadByte(br As IBadgerRegister) As Byte() Implements CommunicationProtocol.ReadByte
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(br.FullAddress)
        Return ReadByte(SID_Mask, br)
    End Function

    Function ReadPage(lngFullAddress As Long, intCount As Integer) As Byte() Implements CommunicationProtocol.ReadPage
        ' Mask derived from the same address that is read, then passed to the bus 0 page read.
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(lngFullAddress)
        Return ReadPage(SID_Mask, lngFullAddress, intCount)
    End Function

    Sub WriteByte(br As IBadgerRegister) Implements CommunicationProtocol.WriteByte
        ' Same mask derivation as the ReadByte overload, followed by the masked write, including
        ' its secure-register pre-write.
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(br.FullAddress)
        WriteByte(SID_Mask, br)
    End Sub

    Sub WritePage(lngFullAddress As Long, intDataArray() As Integer) Implements CommunicationProtocol.WritePage
        ' Mask derived from the target address; the masked overload still drops arrays longer than
        ' 8.
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(lngFullAddress)
        WritePage(SID_Mask, lngFullAddress, intDataArray)
    End Sub

    ''' <summary>
    ''' ReadPage on the dongle's second SPMI bus (bus 1).
    ''' </summary>
    Function ReadPage2(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intCount As Integer) As Byte() Implements CommunicationProtocol.ReadPage2
        ' The lock is taken here rather than in ReadSPMI_Bus2, so the helper itself never locks
        ' and must only be called from here.
        Dim byteDataArray() As Byte = {}
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMIFPGA
                byteDataArray = ReadSPMI_Bus2(SID_Mask, lngFullAddress, intCount)
            End SyncLock
        Else
            byteDataArray = ReadSPMI_Bus2(SID_Mask, lngFullAddress, intCount)
        End If
        Return byteDataArray
    End Function

    ''' <summary>
    ''' Shared body of ReadPage2. It caps the count at 8, reads from bus 1, and returns an empty
    ''' array if the dongle call throws.
    ''' </summary>
    Private Function ReadSPMI_Bus2(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intCount As Integer) As Byte()
        Dim byteDataArray() As Byte = {}
        Dim intDataArray() As Integer = {}
        Try
            If intCount > &H8 Then intCount = &H8
            Dim intSID, intAddresshigh, intAddresslow As Integer
            intSID = lngFullAddress >> 16
            intAddresshigh = (lngFullAddress >> 8) And 255
            intAddresslow = lngFullAddress And 255

            intDataArray = objSPMI.SpmiSendReadCmdExtLong(intSID Or SID_Mask, intAddresshigh, intAddresslow, intCount, False, 1)
            ReDim byteDataArray(0 To intDataArray.Length - 1)
            For Iterator As Integer = 0 To intDataArray.Length - 1
                ' Each reply value is cut to its low byte before it is stored, so &H1A5 is stored
                ' as &HA5.
                byteDataArray(Iterator) = intDataArray(Iterator) And &HFF
            Next
        Catch ex As Exception

        End Try
        Return byteDataArray
    End Function

    Function ReadPage2(lngFullAddress As Long, intCount As Integer) As Byte() Implements CommunicationProtocol.ReadPage2
        ' Mask derived from the address itself, then the bus 1 page read with its 8-byte cap.
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(lngFullAddress)
        Return ReadPage2(SID_Mask, lngFullAddress, intCount)
    End Function

    ''' <summary>
    ''' WritePage on the dongle's second SPMI bus (bus 1).
    ''' </summary>
    Sub WritePage2(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intDataArray() As Integer) Implements CommunicationProtocol.WritePage2
        ' Same steps as WritePage but on bus 1: more than 8 values means nothing is written and no
        ' error is raised.
        Dim intNumBytes As Integer = intDataArray.Length
        If intNumBytes > &H8 Then Exit Sub

        Dim intSID, intAddresshigh, intAddresslow As Integer
        intSID = lngFullAddress >> 16
        intAddresshigh = (lngFullAddress >> 8) And &HFF
        intAddresslow = lngFullAddress And &HFF

        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMIFPGA
                objSPMI.SpmiSendWriteCmdExtLong(intSID Or SID_Mask, intAddresshigh, intAddresslow, intNumBytes, intDataArray, False, 1)
            End SyncLock
        Else
            objSPMI.SpmiSendWriteCmdExtLong(intSID Or SID_Mask, intAddresshigh, intAddresslow, intNumBytes, intDataArray, False, 1)
        End If
    End Sub

    Sub WritePage2(lngFullAddress As Long, intDataArray() As Integer) Implements CommunicationProtocol.WritePage2
        ' Mask derived from the address itself, then the bus 1 burst write.
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(lngFullAddress)
        WritePage2(SID_Mask, lngFullAddress, intDataArray)
    End Sub

    ''' <summary>Unlock secure register access to allow writes</summary>
    Sub SEC_ACCESS_UNLOCK(SID_Mask As Integer, intPeripheralId As Integer) Implements CommunicationProtocol.SEC_ACCESS_UNLOCK
        ' Sends &HA5 to offset &HD0 on bus 0. intPeripheralId is passed whole as the address-high
        ' argument, and its bits 16 and up are also ORed into the SID. Exceptions are swallowed in
        ' both branches, so a failed write gives the caller no sign.
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMIFPGA
                Try
                    Dim intSID As Integer = intPeripheralId >> 16
                    Dim intDataArray(0) As Integer
                    intDataArray(0) = &HA5
                    objSPMI.SpmiSendWriteCmdExtLong(intSID Or SID_Mask, intPeripheralId, &HD0, 1, intDataArray, False, 0)

                Catch ex As Exception

                End Try
            End SyncLock
        Else
            Try
                Dim intSID As Integer = intPeripheralId >> 16
                Dim intDataArray(0) As Integer
                intDataArray(0) = &HA5
                objSPMI.SpmiSendWriteCmdExtLong(intSID Or SID_Mask, intPeripheralId, &HD0, 1, intDataArray, False, 0)

            Catch ex As Exception

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns -1 for any arguments without touching the dongle.
    ''' </summary>
    Public Function FindSlaveAddress(ByVal blnShowMsg As Boolean, Optional ByVal blnFindNext As Boolean = False, Optional ByVal intGUISelectedIndex As Integer = 0) As Integer Implements CommunicationProtocol.FindSlaveAddress
        Return -1
    End Function

    Public Function FindNextSlaveAddress(ByVal intGUISelectedIndex As Integer) As Integer Implements CommunicationProtocol.FindNextSlaveAddress
        ' Returns -1 for any index, with no dongle traffic.
        Return -1
    End Function

    Public Function CheckForAck(ByVal intSlaveId As Integer) As Integer Implements CommunicationProtocol.CheckForAck
        ' Returns 1 for any slave ID; nothing is sent to the dongle.
        Return 1
    End Function

    ''' <summary>
    ''' Encodes the input lines with SeqIF and turns each matching SPMI read result into a number.
    ''' On an encoding error, or when the input and return code counts differ, it shows a message
    ''' box and returns an empty list.
    ''' </summary>
    Public Function Seq_Run(lstInput As Object) As List(Of Long) Implements CommunicationProtocol.Seq_Run
        Dim SeqIFObj As SeqIF.clsSeqIF = New SeqIF.clsSeqIF()
        Dim lstArch As List(Of Long) = New List(Of Long)
        Dim intErrStatus As Integer = SeqIFObj.GenerateCode_LoadFW(lstInput, 0, 0), iter As Integer

        ' One result command per encoded command; each is paired with the input line at the same
        ' index.
        If intErrStatus = 0 And SeqIFObj.InputCode.Count = SeqIFObj.ReturnCode.Count Then
            For iter = 0 To SeqIFObj.ResultCommands.Count - 1

                ' Splitting at the last "=" lets the key itself contain "=" characters; the text
                ' after it is a comma-separated list of decimal fields.
                Dim intSplit As Integer = SeqIFObj.ResultCommands(iter).LastIndexOf("=")
                Dim strArchitectureWriteCmd() As String = {SeqIFObj.ResultCommands(iter).Remove(intSplit), SeqIFObj.ResultCommands(iter).Substring(intSplit + 1)}

                ' A result is converted only when its key before the last "=" matches the trimmed
                ' input line. Unmatched lines add nothing, so lstArch can be shorter than lstInput.
                If lstInput(iter).ToString().Trim() = strArchitectureWriteCmd(0).Trim() Then
                    Dim strCmd() As String = strArchitectureWriteCmd(1).Split(",")

                    ' Only SPMI_READ_FPGA (&HF0) and SPMI_READ_BB (&HF2) commands yield a write
                    ' value; every other command code is skipped.
                    Select Case Convert.ToInt16(strCmd(0), 10)
                        Case SeqIF.clsSeqIF.SEQ_COMMANDS.SPMI_READ_FPGA, SeqIF.clsSeqIF.SEQ_COMMANDS.SPMI_READ_BB
                            ' Field 5 is the byte count n, and fields 5-n to 4 hold the bytes,
                            ' most significant first.
                            Dim intNumBytes As Integer = Convert.ToInt16(strCmd(5), 10)
                            Dim strArchitectureWriteString As String = ""

                            ' Example: fields 3 to 5 of 18, 52, 2 give "12" and "34", which
                            ' concatenate to "1234" and parse as &H1234, that is 4660.
                            For iter2 As Integer = (5 - intNumBytes) To 4
                                strArchitectureWriteString = strArchitectureWriteString +
                                                             Hex(Convert.ToInt16(strCmd(iter2), 10)).PadLeft(2, "0")
                            Next

                            ' The string is parsed as a 32-bit value before widening to Long, so
                            ' with n = 4 and a top byte of &H80 or more the result is negative;
                            ' "FFFFFFFF" gives -1.
                            lstArch.Add(Convert.ToInt32(strArchitectureWriteString, 16))

                    End Select
                End If

            Next
        Else
            ' Only the status is reported, and the list returned to the caller stays empty.
            MsgBox("Error:" & intErrStatus)
        End If

        Return lstArch

    End Function

    ''' <summary>
    ''' Empty body: calls return at once with no dongle traffic.
    ''' </summary>
    Public Sub Set_SPMI_VIO_1p2V() Implements CommunicationProtocol.Set_SPMI_VIO_1p2V
    End Sub
#End Region
End Class
