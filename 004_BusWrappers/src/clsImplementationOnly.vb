' Provides a bus object that meets the CommunicationProtocol contract without driving any
' hardware. Callers get the single shared instance from GetSPMIWrapper and then use the same read,
' write and discovery calls as on a real bus. Byte reads return empty arrays and page reads return
' arrays of zeros. Byte, page and two-byte writes return without doing anything, and slave
' discovery reports no slave. The changeover overloads fill in a SID mask of 0 and forward to the
' masked versions, so both entry points give the same results.
#Region "Imports"


Imports ProjectLibraries
Imports ProjectLibraries.Interfaces
Imports ProjectLibraries.Interfaces.Badger
Imports System.Threading
Imports SPMIDongle
Imports BadgerInterfaces.Interfaces
#End Region

Partial Public Class clsImplementationOnly
    Implements CommunicationProtocol


#Region "SPMI Bus Properties"
    ''' <summary>
    ''' Holds the one instance handed out by GetSPMIWrapper. It is Shared, so every caller works
    ''' with the same object.
    ''' </summary>
    Private Shared objSPMIWrapper As clsImplementationOnly
    Private objSPMI As clsSPMIFPGA                  'Internal class instance from SPMIDongle library
    Private SRAM_WORD_SIZE As Integer = 2           '2 bytes per word
    ''' <summary>
    ''' _Read_Error is the value ReadError reports. ReadSPMI_Routine2 sets it to True.
    ''' </summary>
    Private _Read_Error As Boolean
    Private _Write_Error As Boolean
#End Region
#Region "UseSPMII2CSyncLock"
    Private Shared _UseSPMII2CSyncLock As Boolean
    ''' <summary>
    ''' The setter stores the value in the shared field, but the getter returns False whatever was
    ''' stored.
    ''' </summary>
    Public Property UseSPMII2CSyncLock As Boolean Implements CommunicationProtocol.UseSPMII2CSyncLock
        Get
            Return False
        End Get
        Set(value As Boolean)
            _UseSPMII2CSyncLock = value
        End Set
    End Property


    ''' <summary>
    ''' Private sync lock object used for SPMI comms, prevents background clicking while threaded routine is working
    ''' </summary>
    Private Shared oRWRegistersLockSPMIFPGAuC As New Object
#End Region

#Region "SPMI Bus Constructor"

    ''' <summary>
    ''' The constructor is private, so instances can only come from GetSPMIWrapper.
    ''' </summary>
    Private Sub New()

    End Sub
#End Region
#Region "Link with SPMI Bus"
    Public Shared Function GetSPMIWrapper() As clsImplementationOnly
        ' Creates the instance on the first call. Later calls return that same object and take no
        ' other action.
        If IsNothing(objSPMIWrapper) Then
            objSPMIWrapper = New clsImplementationOnly
        Else

        End If


        Return objSPMIWrapper
    End Function
#End Region
#Region "SPMI Bus Properties"
    Public ReadOnly Property ReadError() As Boolean Implements CommunicationProtocol.ReadError
        Get
            ' Reports the flag that ReadSPMI_Routine2 sets. A Boolean field starts as False until
            ' that routine runs.
            Return _Read_Error
        End Get
    End Property
    Public ReadOnly Property WriteError() As Boolean Implements CommunicationProtocol.WriteError
        Get
            Return _Write_Error
        End Get
    End Property
#End Region
#Region "SPMI Bus Functions"
    Public Function DongleConnected() As Boolean Implements CommunicationProtocol.DongleConnected
        ' Callers see no dongle attached.
        Return False
    End Function
    Public Function GetSlaveAddressFromFullAddress(lngFullAddress As Long) As Integer() Implements CommunicationProtocol.GetSlaveAddressFromFullAddress
        ' New Integer(0) {} makes a one-element array, so callers get {0} rather than an empty
        ' array.
        Return New Integer(0) {}
    End Function
#Region "Overloaded Read Routines (SPMI implementation)"
    ' READ routines:
    ' From address (BadgerRegisterType) 
    ' From address & count (array of BadgerRegisterType)
    ' Return values read
    Private Function ReadSPMI_Routine1(ByVal SID_Mask As Integer, ByVal br As IBadgerRegister) As Byte()
        ' The array stays at length 0, so ReadByte returns an empty array for any register and
        ' mask.
        Dim intValuesRead(-1) As Byte           'Array of SRAM values to be read

        Return intValuesRead
    End Function
    Public Function ReadByte(SID_Mask As Integer, ByVal br As IBadgerRegister) As Byte() Implements CommunicationProtocol.ReadByte
        Dim intValuesRead(-1) As Byte           'Array of SRAM values to be read
        ' UseSPMII2CSyncLock always reads False, so the locked branch is not entered. Both
        ' branches call the same routine and drop any exception, and the result stays the empty
        ' array.
        If UseSPMII2CSyncLock Then
            SyncLock oRWRegistersLockSPMIFPGAuC         'lock SPMI read routine
                Try
                    intValuesRead = ReadSPMI_Routine1(SID_Mask, br)
                Catch ex As Exception
                End Try
            End SyncLock
        Else
            Try
                intValuesRead = ReadSPMI_Routine1(SID_Mask, br)
            Catch ex As Exception
            End Try
        End If
        Return intValuesRead
    End Function
    Private Function ReadSPMI_Routine2(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intCount As Integer) As Byte()
        Dim intValuesRead(-1) As Byte           'Array of SRAM values to be read
        Dim intDataArray(-1) As Integer    'Bytes 1 and 2
        Try
            ' Sets the read-error flag before anything else, so ReadError reports True once this
            ' routine has run.
            _Read_Error = True
            ' intDataArray has length 0, so this ReDim yields an empty result.
            ReDim intValuesRead(intDataArray.Length - 1)
        Catch ex As Exception
        End Try
        Return intValuesRead
    End Function

    Public Function ReadPage(SID_Mask As Integer, lngFullAddress As Long, intCount As Integer) As Byte() Implements CommunicationProtocol.ReadPage
        Dim intValuesRead(-1) As Byte           'Array of SRAM values to be read
        ' Sizes the result to intCount, ignoring the mask and address. A count of 0 gives an empty
        ' array, and a count of 3 gives {0, 0, 0}.
        ReDim intValuesRead(intCount - 1)
        For i As Integer = 0 To intCount - 1
            intValuesRead(i) = 0
        Next
        Return intValuesRead
    End Function
    Public Function ReadPage(SID_Mask As Integer, lngFullAddress As Long, intCount As Integer, intBus As Integer) As Byte() Implements CommunicationProtocol.ReadPage
        ' Ignores the bus number. ReadPage2 returns the same zero-filled array that ReadPage
        ' would.
        Return ReadPage2(SID_Mask, lngFullAddress, intCount)
    End Function
    Private Function ReadSPMI_Routine3(ByVal SID_Mask As Integer, ByVal lngFullAddress As Long, ByVal intCount As Integer) As Byte()

        Dim intValuesRead(-1) As Byte           'Array of SRAM values to be read
        ' Builds intCount zero bytes, the same shape that ReadPage and ReadPage2 return.
        ReDim intValuesRead(intCount - 1)
        For i As Integer = 0 To intCount - 1
            intValuesRead(i) = 0
        Next

        Return intValuesRead
    End Function
    ''' <summary>
    ''' Gives the same result as ReadPage: intCount zero bytes, whatever mask and address are
    ''' passed.
    ''' </summary>
    Public Function ReadPage2(SID_Mask As Integer, lngFullAddress As Long, intCount As Integer) As Byte() Implements CommunicationProtocol.ReadPage2
        Dim intValuesRead(-1) As Byte           'Array of SRAM values to be read
        ReDim intValuesRead(intCount - 1)
        For i As Integer = 0 To intCount - 1
            intValuesRead(i) = 0
        Next
        Return intValuesRead
    End Function
#End Region
#Region "Overloaded Write Routines (SPMI implementation)"
    'WRITE routines:
    'To address (BadgerRegisterType) 
    'To address & data array (BadgerRegisterType)
    Private Sub WriteSPMI_Routine1(ByVal SID_Mask As Integer, ByVal br As IBadgerRegister)
        Try
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' The body is empty, so the register value is not sent anywhere and WriteError is left
    ''' unchanged.
    ''' </summary>
    Public Sub WriteByte(SID_Mask As Integer, ByVal br As IBadgerRegister) Implements CommunicationProtocol.WriteByte

    End Sub
    Private Sub WriteSPMI_Routine2(ByVal SID_MaskOrSlaveId As Integer, ByVal intPeripheralId As Integer, ByVal intRegisterOffset As Integer, ByVal intCount As Integer, ByVal intDataArray() As Integer)
    End Sub
    ''' <summary>
    ''' Both page-write overloads and WritePage2 return at once. Page writes from the changeover
    ''' overloads therefore have no effect.
    ''' </summary>
    Public Sub WritePage(SID_Mask As Integer, lngFullAddress As Long, intDataArray() As Integer, intBus As Integer) Implements CommunicationProtocol.WritePage

    End Sub

    Public Sub WritePage(SID_Mask As Integer, lngFullAddress As Long, intDataArray() As Integer) Implements CommunicationProtocol.WritePage


    End Sub

    Private Sub WriteSPMI_Routine3(ByVal SID_MaskOrSlaveId As Integer, ByVal intPeripheralId As Integer, ByVal intRegisterOffset As Integer, ByVal intCount As Integer, ByVal intDataArray() As Integer)
        objSPMI.SpmiSendWriteCmdExtLong_uC(SID_MaskOrSlaveId, intPeripheralId, intRegisterOffset, intCount, intDataArray, False, 1)
    End Sub
    Public Sub WritePage2(SID_Mask As Integer, lngFullAddress As Long, intDataArray() As Integer) Implements CommunicationProtocol.WritePage2

    End Sub
    Private Sub WriteSPMI_Routine4(ByVal SID_Mask As Integer, ByVal br As IBadgerRegister, ByVal br1 As IBadgerRegister)
    End Sub
    Public Sub Write2Bytes(SID_Mask As Integer, ByVal br As IBadgerRegister, ByVal br1 As IBadgerRegister) Implements CommunicationProtocol.Write2Bytes

    End Sub

#End Region
#Region "Changeover routines"
    Public Function ReadByte(ByVal br As IBadgerRegister) As Byte() Implements CommunicationProtocol.ReadByte
        ' The changeover overloads pass a SID mask of 0. The masked routines here do not use the
        ' mask to shape their results.
        Return ReadByte(0, br)

    End Function

    Public Function ReadPage(lngFullAddress As Long, intCount As Integer) As Byte() Implements CommunicationProtocol.ReadPage
        Return ReadPage(0, lngFullAddress, intCount)
    End Function
    Public Function ReadPage2(lngFullAddress As Long, intCount As Integer) As Byte() Implements CommunicationProtocol.ReadPage2
        Return ReadPage2(0, lngFullAddress, intCount)
    End Function
    Public Sub WriteByte(ByVal br As IBadgerRegister) Implements CommunicationProtocol.WriteByte
        WriteByte(0, br)
    End Sub

    Public Sub WritePage(lngFullAddress As Long, intDataArray() As Integer) Implements CommunicationProtocol.WritePage
        WritePage(0, lngFullAddress, intDataArray)
    End Sub
    Public Sub WritePage2(lngFullAddress As Long, intDataArray() As Integer) Implements CommunicationProtocol.WritePage2
        WritePage2(0, lngFullAddress, intDataArray)
    End Sub
#End Region
#Region "SEC_ACCESS_UNLOCK"
    Private Sub SEC_ACCESS_UNLOCKRoutine(ByVal SID_Mask As Integer, ByVal intPeripheralId As Integer)
        Return
    End Sub
    Public Sub SEC_ACCESS_UNLOCK(ByVal SID_Mask As Integer, ByVal intPeripheralId As Integer) Implements CommunicationProtocol.SEC_ACCESS_UNLOCK

    End Sub
#End Region

    Public Function Seq_Run(lstInput As Object) As List(Of Long) Implements CommunicationProtocol.Seq_Run
        Dim temp = New List(Of Long)

        ' lstInput is typed Object and its Count is resolved at run time, so the argument must
        ' expose a Count member. The result holds one 0 per entry; for example, three entries give
        ' {0, 0, 0}.
        For i = 0 To lstInput.Count - 1
            temp.Add(0)
        Next

        Return temp
    End Function

    ''' <summary>
    ''' -1: no dongle, so no slave is found.
    ''' </summary>
    Public Function FindSlaveAddress(blnShowMsg As Boolean, Optional blnFindNext As Boolean = False, Optional intGUISelectedIndex As Integer = 0) As Integer Implements CommunicationProtocol.FindSlaveAddress
        Return -1
    End Function
    Public Function FindNextSlaveAddress(intGUISelectedIndex As Integer) As Integer Implements CommunicationProtocol.FindNextSlaveAddress
        ' -1 matches FindSlaveAddress: there is never a next slave to report.
        Return -1
    End Function
    Public Function CheckForAck(ByVal intSlaveId As Integer) As Integer Implements CommunicationProtocol.CheckForAck
        ' Reports 1 for any slave id without contacting the slave.
        Return 1
    End Function

    Public Sub Set_SPMI_VIO_1p2V() Implements CommunicationProtocol.Set_SPMI_VIO_1p2V

    End Sub
#End Region
End Class
