' Translates register reads and writes from the BadgerInterfaces communication protocol into calls
' on an SPMI FPGA dongle driver. Each full address is split into a slave ID, a peripheral ID and
' an offset before the driver's extended-long read or write command is called. GetSPMIWrapper
' hands out one shared instance. Each public entry point calls a private routine that talks to the
' driver, taking the shared lock object only when the shared UseSPMII2CSyncLock flag is set. Most
' driver calls leave their outcome in ReadError or WriteError, so callers check those flags
' straight after the operation. The "2" variants and the private routines they call pass 1 as the
' driver's last argument instead of 0, and do nothing unless the dongle firmware version text is
' at least 4.6.
Imports SeqIF
Imports SPMIDongle
Imports PMICGUI_Common_Library

Public Class clsSPMIWrapper_FPGA_uC
    Implements BadgerInterfaces.Interfaces.CommunicationProtocol
    ''' <summary>
    ''' Set on the first call to GetSPMIWrapper and returned by every later call, so all callers
    ''' share one driver object and one pair of error flags.
    ''' </summary>
    Private Shared objSPMIWrapper As clsSPMIWrapper_FPGA_uC
    ''' <summary>
    ''' Driver object created in the constructor; every read and write in this class, except
    ''' Set_SPMI_VIO_1p2V, goes through it.
    ''' </summary>
    Private objSPMI As SPMIDongle.clsSPMIFPGA
    Private SRAM_WORD_SIZE As Integer = 2
    ''' <summary>
    ''' Holds the outcome of the most recent read only, so it must be checked before another read on
    ''' this instance replaces it.
    ''' </summary>
    Private _Read_Error As Boolean 'Need to abstract ICommunicationProtocol so that we can move on past this binary thing
    Private _Write_Error As Boolean
    ''' <summary>
    ''' Shared, so one setting controls locking for every caller of the single instance.
    ''' </summary>
    Private Shared _UseSPMII2CSyncLock As Boolean
    ''' <summary>
    ''' Shared lock object used when UseSPMII2CSyncLock is True. Multi-command sequences, such as
    ''' the unlock write followed by the register write in WriteSPMI_Routine1, then finish before
    ''' another caller's command reaches the driver.
    ''' </summary>
    Private Shared oRWRegistersLockSPMIFPGAuC As New Object

    ''' <summary>
    ''' Changing this while other threads are mid-call only affects calls that start afterwards,
    ''' because each entry point reads the flag once when it begins.
    ''' </summary>
    Public Property UseSPMII2CSyncLock As Boolean Implements BadgerInterfaces.Interfaces.CommunicationProtocol.UseSPMII2CSyncLock
        Get
            Return _UseSPMII2CSyncLock
        End Get
        Set(value As Boolean)
            _UseSPMII2CSyncLock = value
        End Set
    End Property

    ''' <summary>
    ''' Private, so instances can only come from GetSPMIWrapper.
    ''' </summary>
    Private Sub New()
        'The communications drivers must be brought in via the bootstrap loader because 
        'we do not have direct access to them due to the Neutrino Windows Service.
        objSPMI = New clsSPMIFPGA  'New powerIC
    End Sub

    ''' <summary>
    ''' Creates the instance lazily on the first call. After that the same object is returned
    ''' whatever the caller does.
    ''' </summary>
    Public Shared Function GetSPMIWrapper() As clsSPMIWrapper_FPGA_uC
        If IsNothing(objSPMIWrapper) Then
            objSPMIWrapper = New clsSPMIWrapper_FPGA_uC
        Else
        End If

        Return objSPMIWrapper
    End Function

    Public ReadOnly Property ReadError As Boolean Implements BadgerInterfaces.Interfaces.CommunicationProtocol.ReadError
        Get
            Return _Read_Error
        End Get
    End Property

    Public ReadOnly Property WriteError As Boolean Implements BadgerInterfaces.Interfaces.CommunicationProtocol.WriteError
        Get
            Return _Write_Error
        End Get
    End Property

    Public Function DongleConnected() As Boolean Implements BadgerInterfaces.Interfaces.CommunicationProtocol.DongleConnected
        ' Passes through the driver's DongleFound flag with no bus traffic.
        Return objSPMI.DongleFound
    End Function

    'This routine breaks up the address according to the SPMI specification
    'In this case for FTS4: 4 bits for USID, 4 bits masked as Zeroes, 16 bit register address
    Public Function GetSlaveAddressFromFullAddress(lngFullAddress As Long) As Integer() Implements BadgerInterfaces.Interfaces.CommunicationProtocol.GetSlaveAddressFromFullAddress
        Dim intUSID As Integer          '4 bits
        Dim intPermSubID As Integer     '4 bits
        Dim intAddress As Integer       '16 bits
        ' Element 0 receives the USID and element 1 the 16-bit register address.
        Dim NewSlaveAddress(1) As Integer

        ' After this mask only bit 16 is left above the register address, so the USID below is 0
        ' or 1. For example, 0x3A3C5 becomes 0x1A3C5, giving USID 1 and address 0xA3C5.
        lngFullAddress = lngFullAddress And &H1FFFF  'Only allow 17 bits

        intUSID = lngFullAddress >> 16
        intAddress = lngFullAddress And &HFFFF

        NewSlaveAddress(0) = intUSID
        NewSlaveAddress(1) = intAddress

        Return NewSlaveAddress
    End Function

    ''' <summary>
    ''' Reads one register. Bits 16 and up of FullAddress form the USID, which is ORed with
    ''' SID_Mask. Bits 8 to 15 form the peripheral ID and bits 0 to 7 the offset. For example,
    ''' 0x21A40 gives USID 2, peripheral 0x1A and offset 0x40.
    ''' </summary>
    Private Function ReadSPMI_Routine1(ByVal SID_Mask As Integer, ByVal br As BadgerInterfaces.Interfaces.IBadgerRegister) As Byte()
        Dim btRead_Data() As Byte = {}
        Dim intRead_Data() As Integer = {}

        Dim lngFullAddress As Long = br.FullAddress
        lngFullAddress = lngFullAddress And &H1FFFF 'This is new!  Only allows 17 bits of a full address
        Dim intUSID As Integer
        intUSID = br.FullAddress >> 16
        Dim intPeripheralID As Integer = br.FullAddress >> 8 And &HFF
        Dim intOffset As Integer = br.FullAddress And &HFF


        ' Requests a count of 1. The final 0 is the driver argument that the "2" routines set to
        ' 1.
        intRead_Data = objSPMI.SpmiSendReadCmdExtLong_uC(intUSID Or SID_Mask, intPeripheralID, intOffset, 1, False, 0)

        ' Driver read status values up to and including 0x80 count as success. For example, 0x80
        ' leaves ReadError False and 0x81 sets it True.
        If objSPMI.ReadError > &H80 Then
            _Read_Error = True
        Else
            _Read_Error = False
        End If

        ' The output is sized to whatever the driver returned. An empty driver result gives ReDim
        ' with upper bound -1, which is an empty array, and the loop does not run.
        ReDim btRead_Data(intRead_Data.Length - 1)
        For intIndex = 0 To intRead_Data.Length - 1
            btRead_Data(intIndex) = CByte(intRead_Data(intIndex And &HFF)) 'bytes for both, bytes for one
        Next intIndex

        Return btRead_Data
    End Function

    ''' <summary>
    ''' Both branches run the same routine and the same exception handling. The only difference is
    ''' whether the call holds the shared lock.
    ''' </summary>
    Public Function ReadByte(ByVal SID_Mask As Integer, ByVal br As BadgerInterfaces.Interfaces.IBadgerRegister) As Byte() Implements BadgerInterfaces.Interfaces.CommunicationProtocol.ReadByte
        Dim btRead_Data() As Byte = {}

        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMIFPGAuC
                Try
                    ' An exception from the read, including a CByte overflow, is caught here.
                    ' The caller then gets an empty array, and ReadError is set to True.
                    btRead_Data = ReadSPMI_Routine1(SID_Mask, br)

                Catch ex As Exception
                    _Read_Error = True
                    'Note: if this doesn't work well in semi-hung situations, try GetInputState

                Finally
                    ' NOTHING HERE FOR NOW

                End Try
            End SyncLock

        Else

            ' Unlocked path. Concurrent callers can interleave driver commands here and overwrite
            ' each other's ReadError.
            Try
                btRead_Data = ReadSPMI_Routine1(SID_Mask, br)

            Catch ex As Exception
                _Read_Error = True
                'Note: if this doesn't work well in semi-hung situations, try GetInputState

            Finally
                ' NOTHING HERE FOR NOW

            End Try

        End If

        Return btRead_Data

    End Function

    ''' <summary>
    ''' Multi-byte read that keeps its exception handling internal, so ReadPage needs no Try of its
    ''' own.
    ''' </summary>
    Private Function ReadSPMI_Routine2(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intCount As Integer) As Byte()
        Dim btRead_Data() As Byte = {}
        Dim intRead_Data() As Integer = {}

        Try
            ' Requests are capped at 8 bytes, so asking for 12 gives back at most 8. Zero or
            ' negative counts are passed to the driver unchanged.
            If intCount > 8 Then intCount = 8

            Dim intUSID As Integer
            intUSID = lngFullAddress >> 16
            Dim intPeripheralID As Integer = lngFullAddress >> 8 And &HFF
            Dim intOffset As Integer = lngFullAddress And &HFF


            intRead_Data = objSPMI.SpmiSendReadCmdExtLong_uC(intUSID Or SID_Mask, intPeripheralID, intOffset, intCount, False, 0)
            If objSPMI.ReadError > &H80 Then
                _Read_Error = True
            Else
                _Read_Error = False
            End If
            ' If a conversion below throws, the exception is caught here and ReadError is set. The
            ' array has already been sized, so the caller gets the bytes converted so far followed
            ' by zeros.
            ReDim btRead_Data(intRead_Data.Length - 1)
            For intIndex = 0 To intRead_Data.Length - 1
                btRead_Data(intIndex) = CByte(intRead_Data(intIndex And &HFF)) 'bytes for both, bytes for one
            Next intIndex
        Catch ex As Exception
            _Read_Error = True
        End Try


        Return btRead_Data
    End Function

    ''' <summary>
    ''' The intBus argument is not used. The call always goes to ReadPage2, so it uses the
    ''' firmware-gated path with driver argument 1.
    ''' </summary>
    Public Function ReadPage(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intCount As Integer, intBus As Integer) As Byte() Implements BadgerInterfaces.Interfaces.CommunicationProtocol.ReadPage
        Return ReadPage2(SID_Mask, lngFullAddress, intCount)
    End Function

    ''' <summary>
    ''' Chooses locked or unlocked access and delegates. Errors are handled and ReadError is set
    ''' inside ReadSPMI_Routine2.
    ''' </summary>
    Public Function ReadPage(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intCount As Integer) As Byte() Implements BadgerInterfaces.Interfaces.CommunicationProtocol.ReadPage
        Dim btRead_Data() As Byte = {}

        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMIFPGAuC
                btRead_Data = ReadSPMI_Routine2(SID_Mask, lngFullAddress, intCount)
            End SyncLock
        Else
            btRead_Data = ReadSPMI_Routine2(SID_Mask, lngFullAddress, intCount)
        End If

        Return btRead_Data

    End Function

    ''' <summary>
    ''' Same as ReadSPMI_Routine2, including the 8-byte cap and error handling, except that the
    ''' driver's last argument is 1.
    ''' </summary>
    Private Function ReadSPMI_Bus2(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intCount As Integer) As Byte()
        Dim btRead_Data() As Byte = {}
        Dim intRead_Data() As Integer = {}

        Try
            If intCount > 8 Then intCount = 8

            Dim intUSID As Integer
            intUSID = lngFullAddress >> 16
            Dim intPeripheralID As Integer = lngFullAddress >> 8 And &HFF
            Dim intOffset As Integer = lngFullAddress And &HFF


            intRead_Data = objSPMI.SpmiSendReadCmdExtLong_uC(intUSID Or SID_Mask, intPeripheralID, intOffset, intCount, False, 1)
            If objSPMI.ReadError > &H80 Then
                _Read_Error = True
            Else
                _Read_Error = False
            End If
            ReDim btRead_Data(intRead_Data.Length - 1)
            For intIndex = 0 To intRead_Data.Length - 1
                btRead_Data(intIndex) = CByte(intRead_Data(intIndex And &HFF)) 'bytes for both, bytes for one
            Next intIndex
        Catch ex As Exception
            _Read_Error = True
        End Try

        Return btRead_Data
    End Function

    Public Function ReadPage2(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intCount As Integer) As Byte() Implements BadgerInterfaces.Interfaces.CommunicationProtocol.ReadPage2
        Dim btRead_Data() As Byte = {}

        ' Val reads the leading numeric text of the version string, so "4.5" gives 4.5 and "4.6.1"
        ' gives 4.6. Below 4.6 the method returns a one-element zero array without touching the
        ' dongle or ReadError, so the result looks like a read of zero.
        If Val(PMICGUI_Common_Library.clsGlobals.gstrDongleFWVersion) < 4.6 Then
            Return New Byte(0) {}
        End If

        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMIFPGAuC
                btRead_Data = ReadSPMI_Bus2(SID_Mask, lngFullAddress, intCount)
            End SyncLock
        Else
            btRead_Data = ReadSPMI_Bus2(SID_Mask, lngFullAddress, intCount)
        End If

        Return btRead_Data

    End Function

    ''' <summary>
    ''' Writes one register. For a secure register it first writes 0xA5 to offset 0xD0 of the same
    ''' peripheral, then writes the value.
    ''' </summary>
    Private Sub WriteSPMI_Routine1(ByVal SID_Mask As Integer, ByVal br As BadgerInterfaces.Interfaces.IBadgerRegister)

        'Note that this routine will only work on registers that are in the same PERIPHERAL.  Otherwise, use one of the other routines and do it manually.
        Try
            'Protocol for writing mutiple bytes -- Send the following:
            'Full Address of the first byte to be written into the target
            'The array of bytes to be written -- notice that it is a byte array!

            Dim intData_Array() As Integer = {0} 'intData


            Dim lngFullAddress As Long = br.FullAddress
            lngFullAddress = lngFullAddress And &H1FFFF 'This is new!  Only allows 17 bits of a full address
            Dim intUSID As Integer
            intUSID = br.FullAddress >> 16
            Dim intPeripheralID As Integer = br.FullAddress >> 8 And &HFF
            Dim intOffset As Integer = br.FullAddress And &HFF


            If br.Sec_Lock_Access = BadgerInterfaces.Properties.eSecureRegisterClass.SecureRegister Then
                intData_Array(0) = &HA5
                objSPMI.SpmiSendWriteCmdExtLong_uC(intUSID Or SID_Mask, intPeripheralID, &HD0, 1, intData_Array, False, 0)
                ' This flag is replaced by the outcome of the register write below, so on return
                ' WriteError describes that write.
                If objSPMI.WriteError > 0 Then
                    _Write_Error = True
                Else
                    _Write_Error = False
                End If
            End If

            ' Only the register's value is sent, to the offset taken from its FullAddress, with a
            ' count of 1.
            intData_Array(0) = br.RegisterValue
            objSPMI.SpmiSendWriteCmdExtLong_uC(intUSID Or SID_Mask, intPeripheralID, intOffset, 1, intData_Array, False, 0)

            If objSPMI.WriteError > 0 Then
                _Write_Error = True
            Else
                _Write_Error = False
            End If

        Catch ex As Exception
            _Write_Error = True

        End Try
    End Sub

    ''' <summary>
    ''' Exceptions inside the write are caught, and WriteError is then set to True.
    ''' </summary>
    Public Sub WriteByte(ByVal SID_Mask As Integer, ByVal br As BadgerInterfaces.Interfaces.IBadgerRegister) Implements BadgerInterfaces.Interfaces.CommunicationProtocol.WriteByte
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMIFPGAuC
                WriteSPMI_Routine1(SID_Mask, br)
            End SyncLock
        Else
            WriteSPMI_Routine1(SID_Mask, br)
        End If

    End Sub

    ''' <summary>
    ''' Plain pass-through with driver argument 0. It has no error handling, so the caller reads
    ''' WriteError and any exception reaches it.
    ''' </summary>
    Private Sub WriteSPMI_Routine2(ByVal SID_MaskOrSlaveId As Integer, ByVal intPeripheralId As Integer, ByVal intRegisterOffset As Integer, ByVal intCount As Integer, ByVal intDataArray() As Integer)
        objSPMI.SpmiSendWriteCmdExtLong_uC(SID_MaskOrSlaveId, intPeripheralId, intRegisterOffset, intCount, intDataArray, False, 0)
    End Sub

    ''' <summary>
    ''' The intBus argument is not used; the data always goes to WritePage2.
    ''' </summary>
    Public Sub WritePage(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, intDataArray() As Integer, intBus As Integer) Implements BadgerInterfaces.Interfaces.CommunicationProtocol.WritePage
        WritePage2(SID_Mask, lngFullAddress, intDataArray)
    End Sub
    ''' <summary>
    ''' Writes up to 8 values starting at the address's offset. Exceptions from the driver are not
    ''' caught here and reach the caller.
    ''' </summary>
    Public Sub WritePage(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intDataArray() As Integer) Implements BadgerInterfaces.Interfaces.CommunicationProtocol.WritePage
        Dim intNum_Bytes As Integer
        intNum_Bytes = intDataArray.Length
        ' Arrays longer than 8 return without sending anything and leave WriteError unchanged. For
        ' example, 9 values write nothing. A Nothing array throws at the Length read above.
        If intNum_Bytes > 8 Then
            Exit Sub
        End If

        Dim intUSID As Integer
        intUSID = lngFullAddress >> 16
        Dim intPeripheralID As Integer = lngFullAddress >> 8 And &HFF
        Dim intOffset As Integer = lngFullAddress And &HFF

        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMIFPGAuC
                WriteSPMI_Routine2(intUSID Or SID_Mask, intPeripheralID, intOffset, intNum_Bytes, intDataArray)
                ' The status is read inside the lock, so another caller's command cannot change
                ' the driver's WriteError between this write and the check.
                _Write_Error = objSPMI.WriteError > 0
            End SyncLock
        Else
            WriteSPMI_Routine2(intUSID Or SID_Mask, intPeripheralID, intOffset, intNum_Bytes, intDataArray)
            _Write_Error = objSPMI.WriteError > 0
        End If

    End Sub

    ''' <summary>
    ''' Same as WriteSPMI_Routine2 but passes 1 as the driver's last argument.
    ''' </summary>
    Private Sub WriteSPMI_Routine3(ByVal SID_MaskOrSlaveId As Integer, ByVal intPeripheralId As Integer, ByVal intRegisterOffset As Integer, ByVal intCount As Integer, ByVal intDataArray() As Integer)
        objSPMI.SpmiSendWriteCmdExtLong_uC(SID_MaskOrSlaveId, intPeripheralId, intRegisterOffset, intCount, intDataArray, False, 1)
    End Sub
    Public Sub WritePage2(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intDataArray() As Integer) Implements BadgerInterfaces.Interfaces.CommunicationProtocol.WritePage2
        ' Below firmware 4.6 this returns without writing, and WriteError keeps its previous
        ' value.
        If Val(PMICGUI_Common_Library.clsGlobals.gstrDongleFWVersion) < 4.6 Then
            Exit Sub
        End If


        Dim intNum_Bytes As Integer
        intNum_Bytes = intDataArray.Length
        ' The same 8-value limit as WritePage: longer arrays are dropped silently.
        If intNum_Bytes > 8 Then
            Exit Sub
        End If

        Dim intUSID As Integer
        intUSID = lngFullAddress >> 16
        Dim intPeripheralID As Integer = lngFullAddress >> 8 And &HFF
        Dim intOffset As Integer = lngFullAddress And &HFF

        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMIFPGAuC
                WriteSPMI_Routine3(intUSID Or SID_Mask, intPeripheralID, intOffset, intNum_Bytes, intDataArray)
            End SyncLock
        Else
            WriteSPMI_Routine3(intUSID Or SID_Mask, intPeripheralID, intOffset, intNum_Bytes, intDataArray)
        End If

        If objSPMI.WriteError > 0 Then
            _Write_Error = True
        Else
            _Write_Error = False
        End If

    End Sub

    ''' <summary>
    ''' Writes two consecutive registers in one command of count 2, starting at br's address. Only
    ''' br1's value is used, not its address. For example, br at 0x21A40 with value 0x12 and br1
    ''' with value 0x34 sends {0x12, 0x34} starting at offset 0x40 of peripheral 0x1A.
    ''' </summary>
    Private Sub WriteSPMI_Routine4(ByVal SID_Mask As Integer, ByVal br As BadgerInterfaces.Interfaces.IBadgerRegister, ByVal br1 As BadgerInterfaces.Interfaces.IBadgerRegister)

        'Note that this routine will only work on registers that are in the same PERIPHERAL.  Otherwise, use one of the other routines and do it manually.
        Try
            'Protocol for writing mutiple bytes -- Send the following:
            'Full Address of the first byte to be written into the target
            'The array of bytes to be written -- notice that it is a byte array!

            Dim intData_Array() As Integer = {0} 'intData
            Dim intData_Array2(1) As Integer

            Dim lngFullAddress As Long = br.FullAddress
            lngFullAddress = lngFullAddress And &H1FFFF 'This is new!  Only allows 17 bits of a full address
            Dim intUSID As Integer
            intUSID = br.FullAddress >> 16
            Dim intPeripheralID As Integer = br.FullAddress >> 8 And &HFF
            Dim intOffset As Integer = br.FullAddress And &HFF


            ' The unlock write's status is not checked separately. Only the two-register write
            ' below sets WriteError.
            If br.Sec_Lock_Access = BadgerInterfaces.Properties.eSecureRegisterClass.SecureRegister Then
                intData_Array(0) = &HA5
                objSPMI.SpmiSendWriteCmdExtLong_uC(intUSID Or SID_Mask, intPeripheralID, &HD0, 1, intData_Array, False, 0)
            End If

            intData_Array2(0) = br.RegisterValue
            intData_Array2(1) = br1.RegisterValue

            objSPMI.SpmiSendWriteCmdExtLong_uC(intUSID Or SID_Mask, intPeripheralID, intOffset, 2, intData_Array2, False, 0)

            If objSPMI.WriteError > 0 Then
                _Write_Error = True
            Else
                _Write_Error = False
            End If

        Catch ex As Exception
            _Write_Error = True
        End Try

    End Sub

    ''' <summary>
    ''' Chooses locked or unlocked access and delegates. Exceptions are caught inside
    ''' WriteSPMI_Routine4 and turn into WriteError = True.
    ''' </summary>
    Public Sub Write2Bytes(ByVal SID_Mask As Integer, ByVal br As BadgerInterfaces.Interfaces.IBadgerRegister, ByVal br1 As BadgerInterfaces.Interfaces.IBadgerRegister) Implements BadgerInterfaces.Interfaces.CommunicationProtocol.Write2Bytes
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMIFPGAuC
                WriteSPMI_Routine4(SID_Mask, br, br1)
            End SyncLock
        Else
            WriteSPMI_Routine4(SID_Mask, br, br1)
        End If
    End Sub

    ''' <summary>
    ''' Gets the SID mask from clsSPMIWrapper.ExtractSIDFromCompleteAddress and then follows the
    ''' same path as the explicit-mask overload. The overloads below follow the same pattern.
    ''' </summary>
    Public Function ReadByte(ByVal br As BadgerInterfaces.Interfaces.IBadgerRegister) As Byte() Implements BadgerInterfaces.Interfaces.CommunicationProtocol.ReadByte
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(br.FullAddress)
        Return ReadByte(SID_Mask, br)
    End Function

    Public Function ReadPage(ByVal lngFullAddress As Long, ByVal intCount As Integer) As Byte() Implements BadgerInterfaces.Interfaces.CommunicationProtocol.ReadPage
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(lngFullAddress)
        Return ReadPage(SID_Mask, lngFullAddress, intCount)
    End Function

    Public Function ReadPage2(ByVal lngFullAddress As Long, ByVal intCount As Integer) As Byte() Implements BadgerInterfaces.Interfaces.CommunicationProtocol.ReadPage2
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(lngFullAddress)
        Return ReadPage2(SID_Mask, lngFullAddress, intCount)
    End Function

    Public Sub WriteByte(ByVal br As BadgerInterfaces.Interfaces.IBadgerRegister) Implements BadgerInterfaces.Interfaces.CommunicationProtocol.WriteByte
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(br.FullAddress)
        WriteByte(SID_Mask, br)
    End Sub

    Public Sub WritePage(ByVal lngFullAddress As Long, ByVal intDataArray() As Integer) Implements BadgerInterfaces.Interfaces.CommunicationProtocol.WritePage
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(lngFullAddress)
        WritePage(SID_Mask, lngFullAddress, intDataArray)
    End Sub

    Public Sub WritePage2(ByVal lngFullAddress As Long, ByVal intDataArray() As Integer) Implements BadgerInterfaces.Interfaces.CommunicationProtocol.WritePage2
        Dim SID_Mask As Integer = clsSPMIWrapper.ExtractSIDFromCompleteAddress(lngFullAddress)
        WritePage2(SID_Mask, lngFullAddress, intDataArray)
    End Sub

    ''' <summary>
    ''' Sends the same 0xA5 write to offset 0xD0 that WriteSPMI_Routine1 and WriteSPMI_Routine4 send
    ''' before writing a secure register. Callers use it when they build their own write sequence.
    ''' </summary>
    Private Sub SEC_ACCESS_UNLOCKRoutine(ByVal SID_Mask As Integer, ByVal intPeripheralId As Integer)
        'The SPMI_SEC_ACCESS Register is located at 0xD0 on all peripherals -- I think!

        Try
            Dim intUSID As Integer
            intUSID = intPeripheralId >> 16

            Dim intData_Array(0) As Integer
            intData_Array(0) = &HA5

            objSPMI.SpmiSendWriteCmdExtLong_uC(intUSID Or SID_Mask, intPeripheralId, &HD0, 1, intData_Array, False, 0)

            If objSPMI.WriteError > 0 Then
                _Write_Error = True
            Else
                _Write_Error = False
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Chooses locked or unlocked access, matching the other entry points.
    ''' </summary>
    Public Sub SEC_ACCESS_UNLOCK(ByVal SID_Mask As Integer, ByVal intPeripheralId As Integer) Implements BadgerInterfaces.Interfaces.CommunicationProtocol.SEC_ACCESS_UNLOCK
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMIFPGAuC
                SEC_ACCESS_UNLOCKRoutine(SID_Mask, intPeripheralId)
            End SyncLock
        Else
            SEC_ACCESS_UNLOCKRoutine(SID_Mask, intPeripheralId)
        End If
    End Sub

    ''' <summary>
    ''' Returns -1 whatever the arguments; this class does no slave discovery.
    ''' </summary>
    Public Function FindSlaveAddress(ByVal blnShowMsg As Boolean, Optional ByVal blnFindNext As Boolean = False, Optional ByVal intGUISelectedIndex As Integer = 0) As Integer Implements BadgerInterfaces.Interfaces.CommunicationProtocol.FindSlaveAddress
        Return -1
    End Function

    Public Function FindNextSlaveAddress(ByVal intGUISelectedIndex As Integer) As Integer Implements BadgerInterfaces.Interfaces.CommunicationProtocol.FindNextSlaveAddress
        Return -1
    End Function

    ''' <summary>
    ''' Returns 1 for any slave ID without any bus traffic.
    ''' </summary>
    Public Function CheckForAck(ByVal intSlaveId As Integer) As Integer Implements BadgerInterfaces.Interfaces.CommunicationProtocol.CheckForAck
        Return 1
    End Function

    ''' <summary>
    ''' Hands the input list to clsSeqIF.GenerateCode_LoadFW and collects values from its read
    ''' results. If the call returns an error or the input and return code counts differ, a message
    ''' box shows the error number and an empty list is returned.
    ''' </summary>
    Public Function Seq_Run(lstInput As Object) As List(Of Long) Implements BadgerInterfaces.Interfaces.CommunicationProtocol.Seq_Run
        Dim seq As New clsSeqIF
        Dim lstReadBack As New List(Of Long)
        Dim errValue As Integer
        errValue = seq.GenerateCode_LoadFW(lstInput, 0, 0)
        If errValue = 0 And seq.InputCode.Count = seq.ReturnCode.Count Then
            For index As Integer = 0 To seq.ResultCommands.Count - 1
                ' Each result line has the form "name=f0,f1,...", where the name may hold "=" and
                ' the fields, decimal text, follow the last "=".
                Dim intSplit As Integer = seq.ResultCommands(index).LastIndexOf("=")
                Dim strCommands() As String = {seq.ResultCommands(index).Remove(intSplit), seq.ResultCommands(index).Substring(intSplit + 1)}
                ' Results are compared with the input at the same index by trimmed text, and
                ' non-matching lines are skipped. The returned list therefore holds one value for
                ' each matching read result, in order, and can be shorter than the input.
                If lstInput(index).ToString.Trim = strCommands(0).Trim Then
                    Dim strData() As String = strCommands(1).Split(",")
                    ' Field 0 holds the decimal command code. Only the two SPMI read commands add
                    ' a value; other commands are ignored.
                    Select Case Convert.ToInt16(strData(0), 10)
                        Case clsSeqIF.SEQ_COMMANDS.SPMI_READ_FPGA, clsSeqIF.SEQ_COMMANDS.SPMI_READ_BB
                            ' Field 5 holds the byte count, and the bytes sit in the fields just
                            ' before it, ending at field 4. Each byte becomes two hex digits, with
                            ' the first field as the most significant byte. For example, a count
                            ' of 2 with field 3 = 18 and field 4 = 52 gives "1234", which is 4660.
                            Dim Count As Integer = Convert.ToInt16(strData(5), 10)
                            Dim strVal As String = ""
                            For id As Integer = 5 - Count To 4
                                strVal = strVal & Hex(Convert.ToInt16(strData(id), 10)).PadLeft(2, "0"c)
                            Next id
                            lstReadBack.Add(Convert.ToInt32(strVal, 16))
                    End Select
                End If
            Next index
        Else
            MsgBox("Error:" & errValue)
        End If
        Return lstReadBack
    End Function

    ''' <summary>
    ''' Writes a fixed four-value array to a fixed address through a new SPI2AHB driver object. It
    ''' does not use objSPMI, the shared lock or the error flags.
    ''' </summary>
    Public Sub Set_SPMI_VIO_1p2V() Implements BadgerInterfaces.Interfaces.CommunicationProtocol.Set_SPMI_VIO_1p2V

        Dim oSpiToAhb_VIO = New SPMIDongle.clsSPI2AHB
        Dim dataOut(3) As Integer
        dataOut(0) = 155 ' 9B
        dataOut(1) = 0 ' 00
        dataOut(2) = 0 ' 00
        dataOut(3) = 0 ' 00
        oSpiToAhb_VIO.SPI2AHB_Write(134213796, dataOut)

    End Sub
End Class
