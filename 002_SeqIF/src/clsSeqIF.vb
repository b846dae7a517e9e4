' Turns text script lines into byte code for a USB sequencer dongle, sends it, runs it and checks
' the echoed bytes. GenerateSeqCode parses each line into a command byte group and packs the
' groups into buffers, each closed by END_PACKET. GenerateCode_LoadFW then loads each buffer in
' 60-byte packets through oSeqIO, executes it, reads the echo back and builds one "line=bytes"
' result per command. GenerateCode_LoadFW_SD reuses the same buffers but stores them on an SD
' card: a header goes to sector 0 and each buffer to consecutive sectors from 100, checked by a
' SemiCRC checksum of the read-back data. Both paths share the buffer lists and the one oSeqIO
' object, so GenerateSeqCode must run before any load, and each new script replaces the previous
' code.
Imports SPMIDongle

''' <summary>
''' One instance holds one parsed script at a time: the buffers in _lstInputCode are indexed in step
''' with _lstResultCode, and _lstResult is filled in the same order as the lines in _lstInput.
''' </summary>
Public Class clsSeqIF

    ''' <summary>
    ''' Lists header pins 2 through 8, the same range the TOGGLE_PIN case accepts; that case checks
    ''' the range with literal numbers rather than reading this enum.
    ''' </summary>
    Private Enum DONGLE_V3_PINS As Integer
        I2C_HEADER_PIN2 = 2
        I2C_HEADER_PIN4 = 4
        SPMI_HEADER_PIN6 = 6
        SPMI_HEADER_PIN8 = 8
        SPMI_HEADER_PIN3 = 3
        SPMI_HEADER_PIN5 = 5
        SPMI_HEADER_PIN7 = 7
    End Enum

    ''' <summary>
    ''' Command byte values written as the first byte of each command group. Process_Return_Data
    ''' tests each command position with Enum.IsDefined against this list, so a byte in command
    ''' position that is not one of these values ends the check with -1.
    ''' </summary>
    Public Enum SEQ_COMMANDS
        SPMI_READ_FPGA = &HF0
        SPMI_WRITE_FPGA = &HF1
        SPMI_READ_BB = &HF2
        SPMI_WRITE_BB = &HF3
        I2C_READ_HW = &HF4
        I2C_READ_HW_16BIT = &HF5
        I2C_WRITE_HW = &HF6
        I2C_WRITE_HW_16BIT = &HF7

        I2C_READ_BB = &HF8
        I2C_READ_BB_16BIT = &HF9
        I2C_WRITE_BB = &HFA
        I2C_WRITE_BB_16BIT = &HFB

        ''' <summary>
        ''' Each delay command is followed by one count byte from 0 to 255, which GenerateSeqCode
        ''' parses in decimal.
        ''' </summary>
        DELAY_MS = &HE0
        DELAY_8P4USX = &HE1
        DELAY_84USX = &HE2
        DELAY_0P84MSX = &HE3
        ''' <summary>
        ''' Followed by one byte that carries the pin number in its low bits and the requested level
        ''' in bit 7.
        ''' </summary>
        TOGGLE_PIN = &HE4

        ''' <summary>
        ''' Closes every buffer built by GenerateSeqCode. The value &amp;HFF also appears as filler
        ''' inside data, but Process_Return_Data jumps over data by command length, so only bytes in
        ''' command position are compared with it.
        ''' </summary>
        END_PACKET = &HFF

        ''' <summary>
        ''' Script names ending in 2 pick these codes and the second-variant codes below; under the
        ''' NET_BB protocol the variant in the script is ignored and the _BB codes are used.
        ''' </summary>
        SPMI_READ_FPGA2 = &HFC
        SPMI_WRITE_FPGA2 = &HFD

        SPMI_WRITE_FPGA2B = &HE6
        SPMI_WRITE_FPGA2B2 = &HE7

        SPMI_READ_FPGA2B = &HE8
        SPMI_READ_FPGA2B2 = &HE9


    End Enum
    ''' <summary>
    ''' Shifted left by three into the fourth frame byte built by Get_SPMI_Read_Code and
    ''' Get_SPMI_Write_Code, giving 8 for a read and 0 for a write.
    ''' </summary>
    Private Enum SPMI_OPCODE
        EXTENDED_REG_WRITE_LONG = 0
        EXTENDED_REG_READ_LONG = 1
        RESET = 2
    End Enum
    Private _Read_Error As Integer
    Private _Write_Error As Integer

    ''' <summary>
    ''' Largest byte count accepted by SPMI_READ and SPMI_WRITE; the 5_TO_8BYTES forms use a literal
    ''' limit of 8 instead.
    ''' </summary>
    Private Const _SPMI_MaxByteCount As Integer = 4
    ''' <summary>
    ''' Payload bytes per USB data packet. Each packet sent by the load routines carries a 4-byte
    ''' header in front of up to this many code bytes, and each packet read back has its own 4-byte
    ''' header stripped.
    ''' </summary>
    Private Const _BytesPerPacket As Integer = 60

    ''' <summary>
    ''' Single USB link used by every load, execute, read and SD call in the class; Init_FPGA_Dongle
    ''' works through a separate clsSPMIFPGA object and leaves this one in place.
    ''' </summary>
    Private oSeqIO As New SPMIDongle.clsSeqUSBIO
    ''' <summary>
    ''' One inner list per sequencer buffer, filled by GenerateSeqCode, and every inner list it
    ''' builds ends with END_PACKET. Write_SD_Header briefly inserts a header list at index 0.
    ''' </summary>
    Private _lstInputCode As List(Of List(Of Integer))
    ''' <summary>
    ''' Echoed bytes for each buffer, stored at the same index as the input buffer by
    ''' ExecuteSeq_GetReturnData and trimmed to that input buffer's length.
    ''' </summary>
    Private _lstResultCode As List(Of List(Of Integer))
    ''' <summary>
    ''' Copy of the script lines; Process_Return_Data takes them as labels by position.
    ''' </summary>
    Private _lstInput As List(Of String)
    ''' <summary>
    ''' Result labels of the form "script line=byte,byte,...", one per command checked, in execution
    ''' order across all buffers.
    ''' </summary>
    Private _lstResult As List(Of String)
    ''' <summary>
    ''' Byte length of each command group, keyed by the SEQ_COMMANDS name. Process_Return_Data
    ''' advances by these lengths, so an entry must match the group GenerateSeqCode emits for that
    ''' command or the walk lands on data bytes.
    ''' </summary>
    Private _dictCommandSize As Dictionary(Of String, Integer)

    ''' <summary>
    ''' Returns the list itself, not a copy, so a caller holding it sees the next GenerateSeqCode
    ''' clear and refill it.
    ''' </summary>
    Public ReadOnly Property InputCode As List(Of List(Of Integer))
        Get
            Return _lstInputCode
        End Get
    End Property
    Public ReadOnly Property ReturnCode As List(Of List(Of Integer))
        Get
            Return _lstResultCode
        End Get
    End Property

    Public ReadOnly Property InputCommands As List(Of String)
        Get
            Return _lstInput
        End Get
    End Property

    Public ReadOnly Property ResultCommands As List(Of String)
        Get
            Return _lstResult
        End Get
    End Property

    ''' <summary>
    ''' Recomputed on every read from all echoed bytes of all buffers, so it changes as more buffers
    ''' complete.
    ''' </summary>
    Public ReadOnly Property ResultsChecksum As String
        Get
            Return ResultsListChecksum()
        End Get
    End Property

    ''' <summary>
    ''' Number of generated buffers; after a successful GenerateSeqCode this is at least one, since
    ''' the last buffer is always closed even for an empty script.
    ''' </summary>
    Public ReadOnly Property BufferCount As Integer
        Get
            Return _lstInputCode.Count
        End Get
    End Property

    ''' <summary>
    ''' Builds the empty lists and the command length table. Lengths count the command byte itself:
    ''' SPMI_WRITE_FPGA is 1 command byte + 4 frame bytes + 4 data bytes + 1 count byte = 10, and
    ''' SPMI_READ_FPGA is 1 + 4 frame bytes + 1 count = 6.
    ''' </summary>
    Public Sub New()
        _lstInputCode = New List(Of List(Of Integer))
        _lstResultCode = New List(Of List(Of Integer))
        _lstInput = New List(Of String)
        _lstResult = New List(Of String)
        _dictCommandSize = New Dictionary(Of String, Integer)

        _dictCommandSize.Add("SPMI_READ_FPGA", 6)
        _dictCommandSize.Add("SPMI_WRITE_FPGA", 10)
        _dictCommandSize.Add("SPMI_READ_BB", 6)
        _dictCommandSize.Add("SPMI_WRITE_BB", 9)

        _dictCommandSize.Add("SPMI_READ_FPGA2", 6)
        _dictCommandSize.Add("SPMI_WRITE_FPGA2", 10)

        _dictCommandSize.Add("SPMI_WRITE_FPGA2B", 14)
        _dictCommandSize.Add("SPMI_WRITE_FPGA2B2", 14)

        _dictCommandSize.Add("SPMI_READ_FPGA2B", 10)
        _dictCommandSize.Add("SPMI_READ_FPGA2B2", 10)

        ' I2C lengths are the command byte plus the two or three values of I2C_READ, or the three
        ' or four values of I2C_WRITE, for the 8-bit and 16-bit forms.
        _dictCommandSize.Add("I2C_READ_HW", 3)
        _dictCommandSize.Add("I2C_READ_HW_16BIT", 4)

        _dictCommandSize.Add("I2C_WRITE_HW", 4)
        _dictCommandSize.Add("I2C_WRITE_HW_16BIT", 5)

        _dictCommandSize.Add("I2C_READ_BB", 3)
        _dictCommandSize.Add("I2C_READ_BB_16BIT", 4)
        _dictCommandSize.Add("I2C_WRITE_BB", 4)
        _dictCommandSize.Add("I2C_WRITE_BB_16BIT", 5)

        _dictCommandSize.Add("DELAY_MS", 2)
        _dictCommandSize.Add("DELAY_8P4USX", 2)
        _dictCommandSize.Add("DELAY_84USX", 2)
        _dictCommandSize.Add("DELAY_0P84MSX", 2)
        _dictCommandSize.Add("TOGGLE_PIN", 2)
        ' END_PACKET has length 0 because Process_Return_Data returns on it before any length is
        ' looked up.
        _dictCommandSize.Add("END_PACKET", 0)

    End Sub

    ''' <summary>
    ''' Flattens the echoed buffers in buffer order into one array so that a single SemiCRC value
    ''' covers the whole run. With no results yet the array is empty and the checksum is "0".
    ''' </summary>
    Private Function ResultsListChecksum() As String

        Dim tempResListChecksum As New List(Of Integer)

        For Each item In _lstResultCode
            For Each subItem In item
                tempResListChecksum.Add(subItem)
            Next
        Next

        Return SemiCRC(tempResListChecksum.ToArray)

    End Function

    ''' <remarks>CRC algorithm implementation for the sequencer code. Is not thaat robust</remarks>
    Public Function SemiCRC(ByRef Source() As Integer) As String
        ' Runs a 16-bit rotate-and-XOR over the values: for each value the checksum is rotated
        ' left one bit, the old top bit coming back in at bit 0, then XORed with the value. As
        ' long as every value is 0 to 255 the result stays within 16 bits. Example over &H80 then
        ' 1: after the first value the checksum is &H80; rotating gives &H100 and XOR with 1 gives
        ' &H101, returned as "101".
        Dim CRC As Integer
        Dim MSBit As Integer
        Dim Index As Long
        ' UBound of an empty array is -1, so the loop body never runs and "0" is returned.
        For Index = 0 To UBound(Source)
            MSBit = 0
            ' Takes bit 15 before the shift drops it, so it can be added back at bit 0.
            If (CRC \ &H8000L) <> 0 Then MSBit = 1
            ' In Visual Basic + binds tighter than Xor, so the rotated value is formed first and
            ' the source value is XORed into the whole of it.
            CRC = ((CRC * 2) And &HFFFFL) + MSBit Xor Source(Index)
        Next
        ' Hex gives no leading zeros, so the text can be one to four digits;
        ' GenerateCode_LoadFW_SD pads it to four before use.
        Return Hex(CRC)
    End Function

    ''' <summary>
    ''' Re-initialises the dongle through a new clsSPMIFPGA object. The load paths call it once when
    ''' a buffer comes back with -100, then retry that buffer a single time.
    ''' </summary>
    Private Sub Init_FPGA_Dongle()
        Dim oSPMI As New SPMIDongle.clsSPMIFPGA
        oSPMI.Init_Dongle_FPGA()
    End Sub


    Public Function Get_State_Machine() As Integer
        'Returns the state machine value in the dongle.
        'Return values:
        '0: Idle
        '1: Executing
        '2: Firmware load
        '3: Error
        '4: USB Packet read/write
        Return oSeqIO.GetStateMachine
    End Function

    ''' <summary>
    ''' Within this class the load paths call Initialize_Sequencer directly with per-buffer counts
    ''' rather than going through this wrapper.
    ''' </summary>
    Public Function Init_Seq(ByVal intDataPackets As Integer, intDataBytes As Integer, intDelayScale As Integer, intDelayValue As Integer) As Integer
        'Returns 0 if initialize is successful, -1 if error
        Return CInt(oSeqIO.Initialize_Sequencer(intDataPackets, intDataBytes, intDelayScale, intDelayValue))
    End Function

    ''' <summary>
    ''' ExecuteSeq_GetReturnData calls Execute_Seq on oSeqIO directly and treats a result of 1 as a
    ''' conflict, not as a byte number.
    ''' </summary>
    Public Function Execute_Seq() As Integer
        'Returns value:
        '-1: FAILURE AND EXITING
        '0: ALL OK
        'Positive value: byte number on which the state machine failed
        Return oSeqIO.Execute_Seq()
    End Function

    ''' <summary>
    ''' Parses the script, then loads, runs and checks each buffer in order, stopping at the first
    ''' one that fails. Returns 0 when every buffer passed, -3 when the script could not be parsed,
    ''' -100 when a buffer still gave -100 after one dongle reinit, and otherwise the first nonzero
    ''' code from Seq_Init_Execute_GetReturnData. Results of buffers already run stay in ReturnCode
    ''' and ResultCommands.
    ''' </summary>
    Public Function GenerateCode_LoadFW(ByVal lstInput As List(Of String), intDelayScale As Integer, intDelayValue As Integer) As Integer

        ' _lstInput holds a copy of the caller's list. So this Clear empties only this object's
        ' own list, and later edits to lstInput by the caller do not change the result labels.
        _lstInput.Clear()
        _lstInput = New List(Of String)(lstInput)
        ' Clearing the result lists is required: ExecuteSeq_GetReturnData inserts each buffer's
        ' echo at the buffer index, and Process_Return_Data uses the result count to pick the next
        ' label.
        _lstResultCode.Clear()
        _lstResult.Clear()

        Dim numPackets As Integer
        Dim py As Integer
        Dim intBuffer As Integer


        '===========================Step 2: Generate the code================
        If GenerateSeqCode(lstInput) <> 0 Then
            ' GenerateSeqCode has already shown a message box naming the bad line.
            Return -3
        End If

        '=====================STEP 3: Execute the code and GET THE RESULT DATA bacxk=================
        'Only checks for state machine and/or error during loading the FW

        For intBuffer = 0 To BufferCount - 1
            ' The byte count includes the closing END_PACKET byte.
            Dim intByteCount As Integer = _lstInputCode(intBuffer).Count
            ' Rounded up: 59 bytes gives 1 packet, 130 gives 3, and an exact 120 gives 2.
            numPackets = (_lstInputCode(intBuffer).Count + _BytesPerPacket - 1) \ _BytesPerPacket
            ' Packet and byte counts describe the whole buffer so the sequencer is sized before
            ' any data packet is sent.
            py = Seq_Init_Execute_GetReturnData(intBuffer, numPackets, intByteCount, intDelayScale, intDelayValue)
            ' -100 is the only code that earns a retry: the dongle is reinitialised and the same
            ' buffer reloaded once. Any other nonzero code stops the loop at once.
            If py = -100 Then
                'REINIT the dongle
                Init_FPGA_Dongle()
                py = Seq_Init_Execute_GetReturnData(intBuffer, numPackets, intByteCount, intDelayScale, intDelayValue)
                If py = -100 Then
                    'Cannot load firmware!
                    Return py
                ElseIf py <> 0 Then
                    Return py
                Else
                    ' The retry succeeded, so the loop moves on to the next buffer.
                    Continue For
                End If
            ElseIf py <> 0 Then
                Return py
            End If
        Next

        Return 0

    End Function

    ''' <summary>
    ''' Loads one code buffer, runs it and checks the echo. Returns 0 on success, -100 if the
    ''' sequencer was still executing, -1 if the run or the returned data did not check out, and -2
    ''' if a data packet failed to send. If the sequencer could not be initialised it returns the
    ''' buffer index plus one; an empty buffer is never initialised, so it lands there too.
    ''' </summary>
    Private Function Seq_Init_Execute_GetReturnData(ByVal Index As Integer, ByVal intPacketCount As Integer, ByVal intByteCount As Integer, intDelayScale As Integer, intDelayValue As Integer) As Integer
        ' Starts at -100 so that a buffer with no bytes skips initialisation and falls into the
        ' last branch, returning Index + 1 like a failed initialisation.
        Dim py As Integer = -100
        Dim intReturn As Integer = 0
        If intByteCount > 0 Then
            'Load FW
            py = CInt(oSeqIO.Initialize_Sequencer(intPacketCount, intByteCount, intDelayScale, intDelayValue))
        End If
        ' Data goes in only after initialisation has returned 0, because the sequencer must be
        ' told the packet and byte counts first.
        If py = 0 Then
            'Load data
            If Load_Data_In_FW(Index) = 0 Then
                'execute, get data
                Dim ret As Integer = ExecuteSeq_GetReturnData(Index, intPacketCount, intByteCount)
                ' ExecuteSeq_GetReturnData's -1, -2 and positive mismatch positions all become -1
                ' here, so the caller sees a generic failure without the byte position.
                If ret = -100 Then
                    'WE HAVE DATA RECEIVED CONFLICT 
                    intReturn = -100
                ElseIf ret = 0 Then
                    intReturn = 0
                Else
                    'Error transmitting data back
                    intReturn = -1
                End If
            Else
                'We got an error loading the data in the firmware. 

                intReturn = -2

            End If
        Else
            'Firmware Load Error
            intReturn = Index + 1
        End If

        Return intReturn
    End Function

    ''' <summary>
    ''' Sends one buffer to the sequencer as numbered packets of up to 60 code bytes, each behind a
    ''' 4-byte header, and returns 0 when all were accepted or the first nonzero result of
    ''' Send_Seq_Data_Packet. The buffer at the given index must exist in _lstInputCode.
    ''' </summary>
    Public Function Load_Data_In_FW(ByVal intBuffer As Integer) As Integer
        '-------------STEP 2: LOAD DATA IN FIRMWARE---------------------

        Dim intByteCount As Integer = _lstInputCode(intBuffer).Count
        ' Size of the final packet: the remainder after whole 60-byte packets, or a full 60 when
        ' the count divides evenly.
        Dim intLastPacketSize As Integer = intByteCount Mod _BytesPerPacket
        If intLastPacketSize = 0 And intByteCount > 0 Then intLastPacketSize = _BytesPerPacket
        ' Offset of the final packet; the loop below reaches it exactly because it is a multiple
        ' of 60.
        Dim intLastPacketStart As Integer = intByteCount - intLastPacketSize
        Dim py As Integer = 0
        ' Example with 130 code bytes: intLastPacketSize = 10 and intLastPacketStart = 120, so i
        ' runs 0, 60, 120. Packets 1 and 2 go out with 60 bytes and type 255, then packet 3 with 10
        ' bytes and type 170. With exactly 120 bytes, intLastPacketSize is taken as 60 and
        ' intLastPacketStart as 60, so packet 2 carries the last 60 bytes and is marked 170.
        For i = 0 To intLastPacketStart Step _BytesPerPacket

            ' A fresh list per packet keeps the header bytes inserted below from leaking into the
            ' next packet.
            Dim dataList As New List(Of Integer)

            If i = intLastPacketStart Then
                'Last data packet
                dataList.AddRange(_lstInputCode(intBuffer).GetRange(i, intLastPacketSize))
            Else
                'Others
                dataList.AddRange(_lstInputCode(intBuffer).GetRange(i, _BytesPerPacket))
            End If

            ' Only an empty buffer gives an empty list here; then nothing is sent and 0 is
            ' returned.
            If dataList.Count > 0 Then


                'Include opcode, packet ID, packet type
                dataList.Insert(0, 0)
                ' Packet IDs start at 1: offsets 0, 60, 120 give IDs 1, 2, 3. The division is
                ' exact because the offset is a multiple of 60.
                dataList.Insert(1, CInt(i / _BytesPerPacket) + 1)
                If i = intLastPacketStart Then
                    dataList.Insert(2, 170)
                Else
                    dataList.Insert(2, 255)
                End If
                dataList.Insert(3, 255)


                ' The packet is now opcode 0, packet ID, type (170 for the last, 255 for others),
                ' then 255, followed by the payload.
                py = CInt(oSeqIO.Send_Seq_Data_Packet(dataList))

            End If

            ' Stops at the first failed packet so no later packet is sent after a gap.
            If py <> 0 Then
                Exit For
            End If
        Next
        'This py is zero if data all went fine. If transmission failed at any point, then it is 1
        Return py
    End Function

    ''' <summary>
    ''' Runs the loaded buffer, reads intPacketCount packets of echo back, trims them to
    ''' intByteCount, stores them as this buffer's result and, on a clean run, checks each command
    ''' and adds its result labels. Returns 0 on success, -100 when Execute_Seq gives 1, -1 when the
    ''' run status was not 0, -2 when a command position held an unknown byte, or the mismatching
    ''' byte position from Process_Return_Data.
    ''' </summary>
    Public Function ExecuteSeq_GetReturnData(ByVal intBuf As Integer, ByVal intPacketCount As Integer, ByVal intByteCount As Integer) As Integer
        Dim st = oSeqIO.Execute_Seq()
        ' Status 1 returns before any packet is read, so no result entry is stored and a retry of
        ' the same buffer can insert at the same index.
        If st = 1 Then
            Return -100
        Else

            Dim intList As List(Of Integer)
            ' Packets come back with whole payloads, so the last one runs past the real code
            ' length and is trimmed next. RemoveRange needs at least intByteCount values here,
            ' since a negative count makes it throw.
            intList = GetNPacketsFromFW(intPacketCount)
            'Remove the extranous bytes
            intList.RemoveRange(intByteCount, intList.Count - intByteCount)
            ' Inserting at the buffer index keeps results aligned with input buffers when buffers
            ' are processed in ascending order starting from an empty list, as GenerateCode_LoadFW
            ' does.
            _lstResultCode.Insert(intBuf, intList)

            ' After the trim the result length equals intByteCount, which the caller took from the
            ' input buffer, so this test passes or fails on the execute status.
            If (st = 0) And (_lstResultCode(intBuf).Count = _lstInputCode(intBuf).Count) Then

                'Returns 0 if All OK. Returns Byte number on which comparison failed
                Dim py As Integer = Process_Return_Data(intBuf, intByteCount, _lstResult.Count)
                ' -1 from Process_Return_Data means an unknown command byte; it is changed to -2
                ' so it is not confused with this method's own -1 for a failed run.
                If py = -1 Then
                    Return -2
                ElseIf py <> 0 Then
                    Return py
                End If

            Else
                'Writing failed somewhere.
                Return -1
            End If
        End If
        ' Reached when every command matched up to END_PACKET.
        Return 0

    End Function

    ''' <summary>
    ''' Walks the input buffer command by command, checks that each command byte came back
    ''' unchanged, and adds one label per command to _lstResult starting at intResultList_Count.
    ''' Returns 0 when END_PACKET is reached or the buffer ends, the byte position of a command
    ''' whose echo differs, or -1 when a command position holds a byte that is not a SEQ_COMMANDS
    ''' value. Labels pair with script lines by position, so they line up when every script line
    ''' produced exactly one command.
    ''' </summary>
    Private Function Process_Return_Data(intBufferIndex As Integer, intByteCount As Integer, intResultList_Count As Integer)

        'Keeps track of how many bytes are read
        Dim ByteCounter As Integer = 0
        'keeps track of how many input commands are read
        Dim index As Integer = 0

        ' Worked example: input bytes &HE0, 5, &HFF echoed unchanged. Position 0 is DELAY_MS with
        ' length 2, so the label is the script line followed by "=224,5"; the counter moves to 2,
        ' finds END_PACKET and returns 0.
        While ByteCounter < intByteCount
            'Input byte code needs to be one of the pre-defined

            If [Enum].IsDefined(GetType(SEQ_COMMANDS), _lstInputCode(intBufferIndex).Item(ByteCounter)) Then

                ' one of the commands. 
                If _lstInputCode(intBufferIndex).Item(ByteCounter) = SEQ_COMMANDS.END_PACKET Then
                    'Indicates end of valid commands
                    Return 0
                Else
                    ' Only the command byte is compared; data bytes are reported as echoed without
                    ' a check.
                    If _lstResultCode(intBufferIndex).Item(ByteCounter) <> _lstInputCode(intBufferIndex).Item(ByteCounter) Then
                        Return ByteCounter
                    Else
                        Dim strReturned As String = ""
                        ' Converts the byte back to its enum name to find its length; every
                        ' SEQ_COMMANDS value has an entry in _dictCommandSize, so the lookup
                        ' succeeds for any byte that passed IsDefined.
                        Dim length As Integer = _dictCommandSize(System.Enum.Parse(GetType(SEQ_COMMANDS), _lstInputCode(intBufferIndex).Item(ByteCounter)).ToString)
                        ' Joins the command's bytes, command byte included, as decimal numbers
                        ' separated by commas with none after the last.
                        For i = 0 To length - 1
                            strReturned &= _lstResultCode(intBufferIndex).Item(ByteCounter + i)
                            If i = length - 1 Then
                                Continue For
                            Else
                                strReturned += ","
                            End If
                        Next

                        ' Inserting at the running count acts as an append when the start value is
                        ' _lstResult.Count, as ExecuteSeq_GetReturnData passes it.
                        _lstResult.Insert(intResultList_Count, _lstInput(intResultList_Count) & "=" & strReturned)
                        intResultList_Count += 1
                        ' Jumps over the data bytes so the next test lands on the next command
                        ' byte.
                        ByteCounter += length
                        index += 1
                        Debug.Print(index & ": " & length & ": " & strReturned)
                    End If


                End If

            Else
                ' Reached when the walk lands on a byte that no command uses, for example after a
                ' length in _dictCommandSize disagrees with the generated group.
                Return -1
            End If
        End While


        ' Reached only if the buffer ran out without an END_PACKET byte.
        Return 0

    End Function

    ''' <summary>
    ''' Reads one numbered packet and strips its 4-byte header when bytes 2 and 3 are 192 and 255.
    ''' Otherwise it shows a message box and, for lists longer than five values, removes 60 values
    ''' from index 4, keeping the header; the list must then hold at least 64 values for RemoveRange
    ''' not to throw.
    ''' </summary>
    Public Function GetPacketFromFW(ByVal intPacketNum As Integer) As List(Of Integer)

        Dim intByteArray As List(Of Integer)
        intByteArray = oSeqIO.Get_Seq_Data_Packet(intPacketNum)

        If (intByteArray(2) <> 192) Or (intByteArray(3) <> 255) Then
            'We have a data packet error
            MsgBox("error")
            If intByteArray.Count > 5 Then
                intByteArray.RemoveRange(4, _BytesPerPacket)
            End If

        Else
            intByteArray.RemoveRange(0, 4)
        End If

        Return (intByteArray)


    End Function

    ''' <summary>
    ''' Reads packets 1 to N in order and joins their payloads. A packet whose bytes 2 and 3 are not
    ''' 192 and 255 stops the loop; the list then holds only that packet's 4 header bytes, with
    ''' every earlier payload discarded. blnBypassSeqStateMachineCode is passed through to
    ''' Get_Seq_Data_Packet; ReadSector sets it.
    ''' </summary>
    Public Function GetNPacketsFromFW(ByVal N As Integer, Optional ByVal blnBypassSeqStateMachineCode As Boolean = False) As List(Of Integer)

        Dim lst As New List(Of Integer)
        For i = 1 To N
            Dim intByteArray As New List(Of Integer)
            intByteArray = oSeqIO.Get_Seq_Data_Packet(i, blnBypassSeqStateMachineCode)

            If (intByteArray(2) <> 192) Or (intByteArray(3) <> 255) Then
                'We have a data packet error
                MsgBox("error")
                intByteArray.RemoveRange(4, intByteArray.Count - 4)
                lst.Clear()
                lst.AddRange(intByteArray)
                Exit For
            Else
                ' Good packet: the 4 header bytes are dropped so only payload bytes are joined.
                intByteArray.RemoveRange(0, 4)
                lst.AddRange(intByteArray)
            End If
        Next

        Return (lst)

    End Function

    ''' <summary>
    ''' Parses script lines into command byte groups and packs them into buffers in _lstInputCode.
    ''' Each line is a command name followed by comma-separated values; text after // is ignored,
    ''' and unknown names, blank lines and comment lines add nothing. Returns 0 on success, -1 for a
    ''' wrong number of values and -2 for a value out of range, each after a message box; on failure
    ''' _lstInputCode keeps the buffers closed so far. Badly formed numbers make Convert throw,
    ''' which is not caught here. The bytes emitted depend on
    ''' SPMIDongle.clsGlobals.Dongle_ProtocolType at the time of the call.
    ''' </summary>
    Public Function GenerateSeqCode(ByVal lstInput As List(Of String)) As Integer

        Dim tempList As New List(Of Integer)()   '----temp List
        ' Clears the old buffers so BufferCount and buffer indexes start from zero for this
        ' script.
        _lstInputCode.Clear()

        For Each str As String In lstInput

            'Comment first
            Dim index As Integer = str.IndexOf("//")
            ' A line such as SPMI_READ, 0x31A2B // note keeps only the text before the //.
            If (index <> -1) Then
                str = str.Remove(index)
            End If

            'Trim existing white spaces
            str = str.Trim()

            'If it ends with comma, remove it
            If str.EndsWith(",") Then
                ' Only one trailing comma is removed; a second one would leave an empty last value
                ' and change the value count.
                str = str.Remove(str.Length - 1)
            End If

            'Now split it
            Dim strArr() As String = str.Split(","c)   '"c indicates an explicit character type
            ' Only the command name is upper-cased, so names match in any case. A space before the
            ' first comma stays in the name, and the line then falls to Case Else.
            Dim strCommand As String = strArr(0).ToUpper

            Select Case strCommand

                ' SPMI_READ takes either four separate hex values (slave, upper address, lower
                ' address, count), or one combined hex value with an optional hex count, which
                ' defaults to 1.
                Case "SPMI_READ", "SPMI_READ2"
                    Dim value1 As Integer
                    Dim value2 As Integer
                    Dim value3 As Integer
                    Dim value4 As Integer

                    If strArr.Length = 5 Then
                        'First value is the full 16 bit address
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        strArr(3) = strArr(3).ToUpper.Replace("0X", "")
                        strArr(4) = strArr(4).ToUpper.Replace("0X", "")
                        value1 = Convert.ToInt32(Trim(strArr(1)), 16)
                        value2 = Convert.ToInt32(Trim(strArr(2)), 16)
                        value3 = Convert.ToInt32(Trim(strArr(3)), 16)
                        value4 = Convert.ToInt32(Trim(strArr(4)), 16)
                    ElseIf strArr.Length = 2 Then
                        'format is SPMI_WRITE, 0x0000_0000, 
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        Dim tempNum1 As Integer = Convert.ToInt32(Trim(strArr(1)), 16)
                        ' The combined value splits into bits 16 and up for the slave and bits 8
                        ' to 15 and 0 to 7 for the address: &H31A2B gives slave 3, upper &H1A,
                        ' lower &H2B.
                        value1 = (tempNum1 >> 16)
                        value2 = (tempNum1 >> 8) And &HFF
                        value3 = tempNum1 And &HFF
                        value4 = 1S
                    ElseIf strArr.Length = 3 Then
                        'format is SPMI_WRITE, 0x0000_0000, 3 bytes
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        Dim tempNum1 As Integer = Convert.ToInt32(Trim(strArr(1)), 16)
                        value1 = (tempNum1 >> 16)
                        value2 = (tempNum1 >> 8) And &HFF
                        value3 = tempNum1 And &HFF
                        value4 = Convert.ToInt32(Trim(strArr(2)), 16)

                    Else
                        MsgBox("Invalid command" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                        Return -1   '-----------Error 1
                    End If

                    'PERFORM ERROR CHECKING ON DATA
                    If (value1 > &HF) Or ((value2 > &HFF)) Or ((value3 > &HFF) Or (value4 > _SPMI_MaxByteCount)) Then
                        ' Rejects a slave above &HF, an address byte above &HFF or a count above
                        ' _SPMI_MaxByteCount. In the combined forms the address bytes are masked
                        ' to 8 bits, so only the slave and the count can fail.
                        MsgBox("Invalid data" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                        Return -2
                    End If

                    Dim SPMI_ReadCodeArr() As Integer = {}
                    Dim tempReadCodeList As New List(Of Integer)
                    ' The group layout depends on the dongle protocol; a protocol type not named
                    ' below leaves the group empty, and the line then adds nothing.
                    Select Case SPMIDongle.clsGlobals.Dongle_ProtocolType
                        Case SPMIDongle.clsGlobals.ProtocolType.NET_BB_FPGA2, SPMIDongle.clsGlobals.ProtocolType.NET_BB_FPGA3
                            If (value4 > _SPMI_MaxByteCount) Then value4 = _SPMI_MaxByteCount

                            ' Gets the four packed frame bytes plus the count; see
                            ' Get_SPMI_Read_Code for the worked layout.
                            SPMI_ReadCodeArr = Get_SPMI_Read_Code(value1, value2, value3, value4)
                            Select Case strArr(0).ToUpper
                                Case "SPMI_READ"
                                    tempReadCodeList.Add(SEQ_COMMANDS.SPMI_READ_FPGA)
                                Case "SPMI_READ2"
                                    tempReadCodeList.Add(SEQ_COMMANDS.SPMI_READ_FPGA2)
                            End Select

                            ' The group is the command byte, frame bytes 0 to 3, then the count:
                            ' six bytes, matching _dictCommandSize.
                            tempReadCodeList.Add(SPMI_ReadCodeArr(0))
                            tempReadCodeList.Add(SPMI_ReadCodeArr(1))
                            tempReadCodeList.Add(SPMI_ReadCodeArr(2))
                            tempReadCodeList.Add(SPMI_ReadCodeArr(3))
                            tempReadCodeList.Add(SPMI_ReadCodeArr(4))

                        ' NET_BB sends the slave and address bytes unpacked, then &HFF and the
                        ' count: six bytes like the FPGA form.
                        Case SPMIDongle.clsGlobals.ProtocolType.NET_BB
                            tempReadCodeList.Add(SEQ_COMMANDS.SPMI_READ_BB)
                            tempReadCodeList.Add(value1)
                            tempReadCodeList.Add(value2)
                            tempReadCodeList.Add(value3)
                            tempReadCodeList.Add(&HFF) 'end of data first byte
                            tempReadCodeList.Add(value4) 'end of data second byte
                    End Select


                    '++++++++++++++++++++++++++CODE SECTION +++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    'final code generated:
                    If (tempList.Count + tempReadCodeList.Count < clsSeqUSBIO.SEQ_ARRAY_SIZE) Then
                        'Fit it in the current packet
                        tempList.AddRange(tempReadCodeList)
                    Else
                        'CLOSE THE CURRENT PACKET AND GENERATE A NEW ONE
                        tempList.Add(SEQ_COMMANDS.END_PACKET)
                        ' Packing rule shared by every command: the group joins the current buffer
                        ' only if buffer plus group stays below SEQ_ARRAY_SIZE; because the test
                        ' is strict, a buffer filled by appends still has room for its closing
                        ' END_PACKET byte. Otherwise the buffer is closed with END_PACKET, copied
                        ' into _lstInputCode, and the group starts a new buffer.
                        Dim tempLst2 As New List(Of Integer)
                        ' The copy lets tempList be cleared and reused without emptying the stored
                        ' buffer.
                        For Each item In tempList
                            tempLst2.Add(item)
                        Next
                        'Insert the packet into the final code generator
                        _lstInputCode.Add(tempLst2)

                        'Add the remaining code
                        tempList.Clear()
                        ' The group that did not fit becomes the first content of the next buffer.
                        tempList.AddRange(tempReadCodeList)
                    End If

                ' Same value forms as SPMI_READ, but the count may be up to 8.
                Case "SPMI_READ_5_TO_8BYTES", "SPMI_READ_5_TO_8BYTES2"
                    Dim value1 As Integer
                    Dim value2 As Integer
                    Dim value3 As Integer
                    Dim value4 As Integer

                    If strArr.Length = 5 Then
                        'First value is the full 16 bit address
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        strArr(3) = strArr(3).ToUpper.Replace("0X", "")
                        strArr(4) = strArr(4).ToUpper.Replace("0X", "")
                        value1 = Convert.ToInt32(Trim(strArr(1)), 16)
                        value2 = Convert.ToInt32(Trim(strArr(2)), 16)
                        value3 = Convert.ToInt32(Trim(strArr(3)), 16)
                        value4 = Convert.ToInt32(Trim(strArr(4)), 16)
                    ElseIf strArr.Length = 2 Then
                        'format is SPMI_WRITE, 0x0000_0000, 
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        Dim tempNum1 As Integer = Convert.ToInt32(Trim(strArr(1)), 16)
                        value1 = (tempNum1 >> 16)
                        value2 = (tempNum1 >> 8) And &HFF
                        value3 = tempNum1 And &HFF
                        value4 = 1S
                    ElseIf strArr.Length = 3 Then
                        'format is SPMI_WRITE, 0x0000_0000, 3 bytes
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        Dim tempNum1 As Integer = Convert.ToInt32(Trim(strArr(1)), 16)
                        value1 = (tempNum1 >> 16)
                        value2 = (tempNum1 >> 8) And &HFF
                        value3 = tempNum1 And &HFF
                        value4 = Convert.ToInt32(Trim(strArr(2)), 16)

                    Else
                        MsgBox("Invalid command" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                        Return -1   '-----------Error 1
                    End If

                    'PERFORM ERROR CHECKING ON DATA
                    If (value1 > &HF) Or ((value2 > &HFF)) Or ((value3 > &HFF) Or (value4 > &H8S)) Then
                        MsgBox("Invalid data" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                        Return -2
                    End If
                    '+++++++++++++++++++++++++CODE FORMATIONS++++++++++++++++++++++++++++++++++++++++++++++++++++++++

                    Dim SPMI_ReadCodeArr() As Integer = {}
                    Dim tempReadCodeList As New List(Of Integer)
                    Select Case SPMIDongle.clsGlobals.Dongle_ProtocolType
                        Case SPMIDongle.clsGlobals.ProtocolType.NET_BB_FPGA2, SPMIDongle.clsGlobals.ProtocolType.NET_BB_FPGA3
                            If (value4 > &H8) Then value4 = &H8

                            ' The frame's low nibble holds count - 1, so a count of 8 is stored as
                            ' 7.
                            SPMI_ReadCodeArr = Get_SPMI_Read_Code(value1, value2, value3, value4)
                            Select Case strArr(0).ToUpper
                                Case "SPMI_READ_5_TO_8BYTES"
                                    tempReadCodeList.Add(SEQ_COMMANDS.SPMI_READ_FPGA2B)
                                Case "SPMI_READ_5_TO_8BYTES2"
                                    tempReadCodeList.Add(SEQ_COMMANDS.SPMI_READ_FPGA2B2)
                            End Select

                            tempReadCodeList.Add(SPMI_ReadCodeArr(0))
                            tempReadCodeList.Add(SPMI_ReadCodeArr(1))
                            tempReadCodeList.Add(SPMI_ReadCodeArr(2))
                            tempReadCodeList.Add(SPMI_ReadCodeArr(3))
                            ' Four &HFF fillers between the frame and the count make a 10-byte
                            ' group, the length listed for the FPGA2B read codes.
                            tempReadCodeList.Add(&HFF)
                            tempReadCodeList.Add(&HFF)
                            tempReadCodeList.Add(&HFF)
                            tempReadCodeList.Add(&HFF)
                            tempReadCodeList.Add(SPMI_ReadCodeArr(4))

                        Case SPMIDongle.clsGlobals.ProtocolType.NET_BB
                            tempReadCodeList.Add(SEQ_COMMANDS.SPMI_READ_BB)
                            tempReadCodeList.Add(value1)
                            tempReadCodeList.Add(value2)
                            tempReadCodeList.Add(value3)
                            tempReadCodeList.Add(&HFF) 'end of data first byte
                            tempReadCodeList.Add(value4) 'end of data second byte
                    End Select


                    '++++++++++++++++++++++++++CODE SECTION +++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    'final code generated:
                    If (tempList.Count + tempReadCodeList.Count < clsSeqUSBIO.SEQ_ARRAY_SIZE) Then
                        'Fit it in the current packet
                        tempList.AddRange(tempReadCodeList)
                    Else
                        'CLOSE THE CURRENT PACKET AND GENERATE A NEW ONE
                        tempList.Add(SEQ_COMMANDS.END_PACKET)
                        Dim tempLst2 As New List(Of Integer)
                        For Each item In tempList
                            tempLst2.Add(item)
                        Next
                        'Insert the packet into the final code generator
                        _lstInputCode.Add(tempLst2)

                        'Add the remaining code
                        tempList.Clear()
                        tempList.AddRange(tempReadCodeList)
                    End If

                ' SPMI_WRITE takes one combined hex address and one to four hex data bytes; the
                ' count is the number of data values given.
                Case "SPMI_WRITE", "SPMI_WRITE2"
                    Dim value1 As Integer
                    Dim value2 As Integer
                    Dim value3 As Integer
                    Dim value4 As Integer
                    ' Data slots default to 0 so the fixed-size group always carries four data
                    ' bytes, even for shorter writes.
                    Dim data1 As Integer = 0 'error code
                    Dim data2 As Integer = 0 'error code
                    Dim data3 As Integer = 0 'error code
                    Dim data4 As Integer = 0 'error code

                    If strArr.Length = 3 Then
                        'First value is the full 16 bit address
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        ' Example: SPMI_WRITE, 0x31A2B, 5A gives slave 3, address &H1A2B, one data
                        ' byte &H5A and count 1.
                        Dim tempNum1 As Integer = Convert.ToInt32(Trim(strArr(1)), 16)
                        value1 = (tempNum1 >> 16)
                        value2 = (tempNum1 >> 8) And &HFF
                        value3 = tempNum1 And &HFF
                        value4 = 1S

                        data1 = Convert.ToInt32(Trim(strArr(2)), 16)
                    ElseIf strArr.Length = 4 Then
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        strArr(3) = strArr(3).ToUpper.Replace("0X", "")
                        Dim tempNum1 As Integer = Convert.ToInt32(Trim(strArr(1)), 16)
                        value1 = (tempNum1 >> 16)
                        value2 = (tempNum1 >> 8) And &HFF
                        value3 = tempNum1 And &HFF
                        value4 = 2S

                        data1 = Convert.ToInt32(Trim(strArr(2)), 16)
                        data2 = Convert.ToInt32(Trim(strArr(3)), 16)
                    ElseIf strArr.Length = 5 Then
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        strArr(3) = strArr(3).ToUpper.Replace("0X", "")
                        strArr(4) = strArr(4).ToUpper.Replace("0X", "")
                        Dim tempNum1 As Integer = Convert.ToInt32(Trim(strArr(1)), 16)
                        value1 = (tempNum1 >> 16)
                        value2 = (tempNum1 >> 8) And &HFF
                        value3 = tempNum1 And &HFF
                        value4 = 3S

                        data1 = Convert.ToInt32(Trim(strArr(2)), 16)
                        data2 = Convert.ToInt32(Trim(strArr(3)), 16)
                        data3 = Convert.ToInt32(Trim(strArr(4)), 16)

                    ElseIf strArr.Length = 6 Then
                        'All good. 
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        strArr(3) = strArr(3).ToUpper.Replace("0X", "")
                        strArr(4) = strArr(4).ToUpper.Replace("0X", "")
                        strArr(5) = strArr(5).ToUpper.Replace("0X", "")
                        Dim tempNum1 As Integer = Convert.ToInt32(Trim(strArr(1)), 16)
                        value1 = (tempNum1 >> 16)
                        value2 = (tempNum1 >> 8) And &HFF
                        value3 = tempNum1 And &HFF
                        value4 = 4S

                        data1 = Convert.ToInt32(Trim(strArr(2)), 16)
                        data2 = Convert.ToInt32(Trim(strArr(3)), 16)
                        data3 = Convert.ToInt32(Trim(strArr(4)), 16)
                        data4 = Convert.ToInt32(Trim(strArr(5)), 16)

                    Else
                        MsgBox("Invalid command" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                        Return -1   '-----------Error 1
                    End If

                    'PERFORM ERROR CHECKING ON DATA
                    If (value1 > &HF) Or ((value2 > &HFF)) Or ((value3 > &HFF) Or (value4 > _SPMI_MaxByteCount)) Then
                        ' The count here is the number of data values, 1 to 4, so it never exceeds
                        ' the limit; a slave above &HF is the check that can fail.
                        MsgBox("Invalid data" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                        Return -2
                    End If


                    '----------coding
                    Dim SPMI_writeCodeArr() As Integer = {}
                    Dim tempWriteCodeList As New List(Of Integer)
                    Select Case SPMIDongle.clsGlobals.Dongle_ProtocolType
                        Case SPMIDongle.clsGlobals.ProtocolType.NET_BB
                            ' NET_BB group: command, slave, upper and lower address, four data
                            ' bytes, count: nine bytes.
                            tempWriteCodeList.Add(SEQ_COMMANDS.SPMI_WRITE_BB)      'Write code

                            'most significant 4 bits first
                            tempWriteCodeList.Add(value1)
                            tempWriteCodeList.Add(value2)
                            tempWriteCodeList.Add(value3)
                            tempWriteCodeList.Add(data1)
                            tempWriteCodeList.Add(data2)
                            tempWriteCodeList.Add(data3)
                            tempWriteCodeList.Add(data4)
                            tempWriteCodeList.Add(value4)


                        Case SPMIDongle.clsGlobals.ProtocolType.NET_BB_FPGA2, SPMIDongle.clsGlobals.ProtocolType.NET_BB_FPGA3

                            If (value4 > _SPMI_MaxByteCount) Then value4 = _SPMI_MaxByteCount

                            ' FPGA group: command, four frame bytes with opcode 0, four data
                            ' bytes, count: ten bytes.
                            SPMI_writeCodeArr = Get_SPMI_Write_Code(value1, value2, value3, value4)
                            Select Case strArr(0).ToUpper
                                Case "SPMI_WRITE"
                                    tempWriteCodeList.Add(SEQ_COMMANDS.SPMI_WRITE_FPGA)
                                Case "SPMI_WRITE2"
                                    tempWriteCodeList.Add(SEQ_COMMANDS.SPMI_WRITE_FPGA2)
                            End Select
                            tempWriteCodeList.Add(SPMI_writeCodeArr(0))
                            tempWriteCodeList.Add(SPMI_writeCodeArr(1))
                            tempWriteCodeList.Add(SPMI_writeCodeArr(2))
                            tempWriteCodeList.Add(SPMI_writeCodeArr(3))
                            tempWriteCodeList.Add(data1)
                            tempWriteCodeList.Add(data2)
                            tempWriteCodeList.Add(data3)
                            tempWriteCodeList.Add(data4)
                            tempWriteCodeList.Add(SPMI_writeCodeArr(4))

                    End Select


                    '++++++++++++++++++++++++++CODE SECTION +++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    'final code generated:
                    If (tempList.Count + tempWriteCodeList.Count < clsSeqUSBIO.SEQ_ARRAY_SIZE) Then
                        'Fit it in the current packet
                        tempList.AddRange(tempWriteCodeList)
                    Else
                        'CLOSE THE CURRENT PACKET AND GENERATE A NEW ONE
                        tempList.Add(SEQ_COMMANDS.END_PACKET)
                        Dim tempLst2 As New List(Of Integer)
                        For Each item In tempList
                            tempLst2.Add(item)
                        Next
                        'Insert the packet into the final code generator
                        _lstInputCode.Add(tempLst2)

                        'Add the remaining code
                        tempList.Clear()
                        tempList.AddRange(tempWriteCodeList)
                    End If
                ' Same as SPMI_WRITE but with one to eight data bytes; eight data slots are always
                ' sent, unused ones as 0.
                Case "SPMI_WRITE_5_TO_8BYTES", "SPMI_WRITE_5_TO_8BYTES2"
                    Dim value1 As Integer
                    Dim value2 As Integer
                    Dim value3 As Integer
                    Dim value4 As Integer
                    Dim data1 As Integer = &H0S
                    Dim data2 As Integer = &H0S
                    Dim data3 As Integer = &H0S
                    Dim data4 As Integer = &H0S
                    Dim data5 As Integer = &H0S
                    Dim data6 As Integer = &H0S
                    Dim data7 As Integer = &H0S
                    Dim data8 As Integer = &H0S

                    If strArr.Length = 3 Then
                        'First value is the full 16 bit address
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        Dim tempNum1 As Integer = Convert.ToInt32(Trim(strArr(1)), 16)
                        value1 = (tempNum1 >> 16)
                        value2 = (tempNum1 >> 8) And &HFF
                        value3 = tempNum1 And &HFF
                        value4 = 1S

                        data1 = Convert.ToInt32(Trim(strArr(2)), 16)
                    ElseIf strArr.Length = 4 Then
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        strArr(3) = strArr(3).ToUpper.Replace("0X", "")
                        Dim tempNum1 As Integer = Convert.ToInt32(Trim(strArr(1)), 16)
                        value1 = (tempNum1 >> 16)
                        value2 = (tempNum1 >> 8) And &HFF
                        value3 = tempNum1 And &HFF
                        value4 = 2S

                        data1 = Convert.ToInt32(Trim(strArr(2)), 16)
                        data2 = Convert.ToInt32(Trim(strArr(3)), 16)
                    ElseIf strArr.Length = 5 Then
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        strArr(3) = strArr(3).ToUpper.Replace("0X", "")
                        strArr(4) = strArr(4).ToUpper.Replace("0X", "")
                        Dim tempNum1 As Integer = Convert.ToInt32(Trim(strArr(1)), 16)
                        value1 = (tempNum1 >> 16)
                        value2 = (tempNum1 >> 8) And &HFF
                        value3 = tempNum1 And &HFF
                        value4 = 3S

                        data1 = Convert.ToInt32(Trim(strArr(2)), 16)
                        data2 = Convert.ToInt32(Trim(strArr(3)), 16)
                        data3 = Convert.ToInt32(Trim(strArr(4)), 16)

                    ElseIf strArr.Length = 6 Then
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        strArr(3) = strArr(3).ToUpper.Replace("0X", "")
                        strArr(4) = strArr(4).ToUpper.Replace("0X", "")
                        strArr(5) = strArr(5).ToUpper.Replace("0X", "")

                        Dim tempNum1 As Integer = Convert.ToInt32(Trim(strArr(1)), 16)
                        value1 = (tempNum1 >> 16)
                        value2 = (tempNum1 >> 8) And &HFF
                        value3 = tempNum1 And &HFF
                        value4 = 4S

                        data1 = Convert.ToInt32(Trim(strArr(2)), 16)
                        data2 = Convert.ToInt32(Trim(strArr(3)), 16)
                        data3 = Convert.ToInt32(Trim(strArr(4)), 16)
                        data4 = Convert.ToInt32(Trim(strArr(5)), 16)

                    ElseIf strArr.Length = 7 Then
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        strArr(3) = strArr(3).ToUpper.Replace("0X", "")
                        strArr(4) = strArr(4).ToUpper.Replace("0X", "")
                        strArr(5) = strArr(5).ToUpper.Replace("0X", "")
                        strArr(6) = strArr(6).ToUpper.Replace("0X", "")

                        Dim tempNum1 As Integer = Convert.ToInt32(Trim(strArr(1)), 16)
                        value1 = (tempNum1 >> 16)
                        value2 = (tempNum1 >> 8) And &HFF
                        value3 = tempNum1 And &HFF
                        value4 = 5S

                        data1 = Convert.ToInt32(Trim(strArr(2)), 16)
                        data2 = Convert.ToInt32(Trim(strArr(3)), 16)
                        data3 = Convert.ToInt32(Trim(strArr(4)), 16)
                        data4 = Convert.ToInt32(Trim(strArr(5)), 16)
                        data5 = Convert.ToInt32(Trim(strArr(6)), 16)


                    ElseIf strArr.Length = 8 Then
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        strArr(3) = strArr(3).ToUpper.Replace("0X", "")
                        strArr(4) = strArr(4).ToUpper.Replace("0X", "")
                        strArr(5) = strArr(5).ToUpper.Replace("0X", "")
                        strArr(6) = strArr(6).ToUpper.Replace("0X", "")
                        strArr(7) = strArr(7).ToUpper.Replace("0X", "")

                        Dim tempNum1 As Integer = Convert.ToInt32(Trim(strArr(1)), 16)
                        value1 = (tempNum1 >> 16)
                        value2 = (tempNum1 >> 8) And &HFF
                        value3 = tempNum1 And &HFF
                        value4 = 6S

                        data1 = Convert.ToInt32(Trim(strArr(2)), 16)
                        data2 = Convert.ToInt32(Trim(strArr(3)), 16)
                        data3 = Convert.ToInt32(Trim(strArr(4)), 16)
                        data4 = Convert.ToInt32(Trim(strArr(5)), 16)
                        data5 = Convert.ToInt32(Trim(strArr(6)), 16)
                        data6 = Convert.ToInt32(Trim(strArr(7)), 16)
                    ElseIf strArr.Length = 9 Then
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        strArr(3) = strArr(3).ToUpper.Replace("0X", "")
                        strArr(4) = strArr(4).ToUpper.Replace("0X", "")
                        strArr(5) = strArr(5).ToUpper.Replace("0X", "")
                        strArr(6) = strArr(6).ToUpper.Replace("0X", "")
                        strArr(7) = strArr(7).ToUpper.Replace("0X", "")
                        strArr(8) = strArr(8).ToUpper.Replace("0X", "")

                        Dim tempNum1 As Integer = Convert.ToInt32(Trim(strArr(1)), 16)
                        value1 = (tempNum1 >> 16)
                        value2 = (tempNum1 >> 8) And &HFF
                        value3 = tempNum1 And &HFF
                        value4 = 7S

                        data1 = Convert.ToInt32(Trim(strArr(2)), 16)
                        data2 = Convert.ToInt32(Trim(strArr(3)), 16)
                        data3 = Convert.ToInt32(Trim(strArr(4)), 16)
                        data4 = Convert.ToInt32(Trim(strArr(5)), 16)
                        data5 = Convert.ToInt32(Trim(strArr(6)), 16)
                        data6 = Convert.ToInt32(Trim(strArr(7)), 16)
                        data7 = Convert.ToInt32(Trim(strArr(8)), 16)
                    ElseIf strArr.Length = 10 Then
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        strArr(3) = strArr(3).ToUpper.Replace("0X", "")
                        strArr(4) = strArr(4).ToUpper.Replace("0X", "")
                        strArr(5) = strArr(5).ToUpper.Replace("0X", "")
                        strArr(6) = strArr(6).ToUpper.Replace("0X", "")
                        strArr(7) = strArr(7).ToUpper.Replace("0X", "")
                        strArr(8) = strArr(8).ToUpper.Replace("0X", "")
                        strArr(9) = strArr(9).ToUpper.Replace("0X", "")

                        Dim tempNum1 As Integer = Convert.ToInt32(Trim(strArr(1)), 16)
                        value1 = (tempNum1 >> 16)
                        value2 = (tempNum1 >> 8) And &HFF
                        value3 = tempNum1 And &HFF
                        value4 = 8S

                        data1 = Convert.ToInt32(Trim(strArr(2)), 16)
                        data2 = Convert.ToInt32(Trim(strArr(3)), 16)
                        data3 = Convert.ToInt32(Trim(strArr(4)), 16)
                        data4 = Convert.ToInt32(Trim(strArr(5)), 16)
                        data5 = Convert.ToInt32(Trim(strArr(6)), 16)
                        data6 = Convert.ToInt32(Trim(strArr(7)), 16)
                        data7 = Convert.ToInt32(Trim(strArr(8)), 16)
                        data8 = Convert.ToInt32(Trim(strArr(9)), 16)

                    Else
                        MsgBox("Invalid command" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                        Return -1   '-----------Error 1
                    End If

                    'PERFORM ERROR CHECKING ON DATA
                    If (value1 > &HF) Or ((value2 > &HFF)) Or ((value3 > &HFF) Or (value4 > &H8S)) Then
                        MsgBox("Invalid data" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                        Return -2
                    End If

                    '----------coding
                    Dim SPMI_writeCodeArr() As Integer = {}
                    Dim tempWriteCodeList As New List(Of Integer)
                    Select Case SPMIDongle.clsGlobals.Dongle_ProtocolType
                        Case SPMIDongle.clsGlobals.ProtocolType.NET_BB
                            ' NET_BB group: command, slave, two address bytes, eight data bytes
                            ' and the count, 13 bytes in all.
                            tempWriteCodeList.Add(SEQ_COMMANDS.SPMI_WRITE_BB)      'Write code

                            'most significant 4 bits first
                            tempWriteCodeList.Add(value1)
                            tempWriteCodeList.Add(value2)
                            tempWriteCodeList.Add(value3)
                            tempWriteCodeList.Add(data1)
                            tempWriteCodeList.Add(data2)
                            tempWriteCodeList.Add(data3)
                            tempWriteCodeList.Add(data4)
                            tempWriteCodeList.Add(data5)
                            tempWriteCodeList.Add(data6)
                            tempWriteCodeList.Add(data7)
                            tempWriteCodeList.Add(data8)
                            tempWriteCodeList.Add(value4)


                        Case SPMIDongle.clsGlobals.ProtocolType.NET_BB_FPGA2, SPMIDongle.clsGlobals.ProtocolType.NET_BB_FPGA3

                            ' value4 is the number of data values, at most 8 here, so it goes
                            ' straight into the frame.
                            SPMI_writeCodeArr = Get_SPMI_Write_Code(value1, value2, value3, value4)
                            Select Case strArr(0).ToUpper
                                Case "SPMI_WRITE_5_TO_8BYTES"
                                    tempWriteCodeList.Add(SEQ_COMMANDS.SPMI_WRITE_FPGA2B)
                                Case "SPMI_WRITE_5_TO_8BYTES2"
                                    tempWriteCodeList.Add(SEQ_COMMANDS.SPMI_WRITE_FPGA2B2)
                            End Select
                            ' FPGA group: command, four frame bytes, eight data bytes, count: 14
                            ' bytes, the length listed for the FPGA2B write codes.
                            tempWriteCodeList.Add(SPMI_writeCodeArr(0))
                            tempWriteCodeList.Add(SPMI_writeCodeArr(1))
                            tempWriteCodeList.Add(SPMI_writeCodeArr(2))
                            tempWriteCodeList.Add(SPMI_writeCodeArr(3))
                            'data 1 to 4
                            tempWriteCodeList.Add(data1)
                            tempWriteCodeList.Add(data2)
                            tempWriteCodeList.Add(data3)
                            tempWriteCodeList.Add(data4)
                            'data 5 to 8
                            tempWriteCodeList.Add(data5)
                            tempWriteCodeList.Add(data6)
                            tempWriteCodeList.Add(data7)
                            tempWriteCodeList.Add(data8)
                            tempWriteCodeList.Add(SPMI_writeCodeArr(4))

                    End Select


                    '++++++++++++++++++++++++++CODE SECTION +++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    'final code generated:
                    If (tempList.Count + tempWriteCodeList.Count < clsSeqUSBIO.SEQ_ARRAY_SIZE) Then
                        'Fit it in the current packet
                        tempList.AddRange(tempWriteCodeList)
                    Else
                        'CLOSE THE CURRENT PACKET AND GENERATE A NEW ONE
                        tempList.Add(SEQ_COMMANDS.END_PACKET)
                        Dim tempLst2 As New List(Of Integer)
                        For Each item In tempList
                            tempLst2.Add(item)
                        Next
                        'Insert the packet into the final code generator
                        _lstInputCode.Add(tempLst2)

                        'Add the remaining code
                        tempList.Clear()
                        tempList.AddRange(tempWriteCodeList)
                    End If
                ' Each delay line is a name and one count, with the count in decimal, not hex.
                Case "DELAY_MS", "DELAY_8P4USX", "DELAY_84USX", "DELAY_0P84MSX"
                    If strArr.Length <> 2 Then
                        MsgBox("Invalid command" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                        Return -1   '-----------Error 1
                    End If
                    '+++++++++++++++++++++++++CODE FORMATIONs+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    Dim value1 As Integer = Convert.ToInt16(Trim(strArr(1)), 10)
                    ' Convert.ToInt16 throws OverflowException above 32767, so only values from
                    ' 256 up to that limit reach this message.
                    If value1 > 255 Then
                        MsgBox("Invalid data. Max delay value = 255" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                        Return -2
                    End If

                    Dim tempDelayList As New List(Of Integer)
                    Select Case strArr(0).ToUpper
                        Case "DELAY_MS"
                            tempDelayList.Add(SEQ_COMMANDS.DELAY_MS)
                        Case "DELAY_8P4USX"
                            tempDelayList.Add(SEQ_COMMANDS.DELAY_8P4USX)
                        Case "DELAY_84USX"
                            tempDelayList.Add(SEQ_COMMANDS.DELAY_84USX)
                        Case "DELAY_0P84MSX"
                            tempDelayList.Add(SEQ_COMMANDS.DELAY_0P84MSX)
                    End Select
                    ' Two-byte group of command code and count. Example: DELAY_MS, 10 gives &HE0,
                    ' 10.
                    tempDelayList.Add(value1)
                    '++++++++++++++++++++++++++CODE SECTION +++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    'final code generated:
                    If (tempList.Count + tempDelayList.Count < clsSeqUSBIO.SEQ_ARRAY_SIZE) Then
                        'Fit it in the current packet
                        tempList.AddRange(tempDelayList)
                    Else
                        'CLOSE THE CURRENT PACKET AND GENERATE A NEW ONE
                        tempList.Add(SEQ_COMMANDS.END_PACKET)
                        Dim tempLst2 As New List(Of Integer)
                        For Each item In tempList
                            tempLst2.Add(item)
                        Next
                        'Insert the packet into the final code generator
                        _lstInputCode.Add(tempLst2)

                        'Add the remaining code
                        tempList.Clear()
                        tempList.AddRange(tempDelayList)
                    End If
                ' TOGGLE_PIN, pin, level, with both values in decimal.
                Case "TOGGLE_PIN"
                    '++++++++++++++++++++++++++CODE SECTION +++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    'CODE FORMAT IS   TOGGLE_PIN,Pin_No, status(0 or 1)
                    If strArr.Length <> 3 Then
                        MsgBox("Invalid command" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                        Return -1   '-----------Error 1
                    End If
                    Dim pin As Integer = Convert.ToInt16(Trim(strArr(1)), 10)
                    Dim status As Integer = Convert.ToInt16(Trim(strArr(2)), 10)
                    ' Pins 2 to 8 match the values in DONGLE_V3_PINS.
                    If ((pin < 2) Or (pin > 8)) Then
                        MsgBox("Invalid data. Invalid pin" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                        Return -2
                    End If
                    If ((status < 0) Or (status > 1)) Then
                        MsgBox("Invalid data. Toggle value should be 0 or 1" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                        Return -2
                    End If
                    '+++++++++++++++++++++++++CODE FORMATIONs+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    Dim tempPinCodeList As New List(Of Integer)

                    tempPinCodeList.Add(SEQ_COMMANDS.TOGGLE_PIN)
                    ' The level goes in bit 7: pin 5 with level 1 gives 5 Or &H80 = 133, and with
                    ' level 0 just 5.
                    tempPinCodeList.Add(pin Or (&H80 * status))
                    '++++++++++++++++++++++++++CODE SECTION +++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    'final code generated:
                    If (tempList.Count + tempPinCodeList.Count < clsSeqUSBIO.SEQ_ARRAY_SIZE) Then
                        'Fit it in the current packet
                        tempList.AddRange(tempPinCodeList)
                    Else
                        'CLOSE THE CURRENT PACKET AND GENERATE A NEW ONE
                        tempList.Add(SEQ_COMMANDS.END_PACKET)
                        Dim tempLst2 As New List(Of Integer)
                        For Each item In tempList
                            tempLst2.Add(item)
                        Next
                        'Insert the packet into the final code generator
                        _lstInputCode.Add(tempLst2)

                        'Add the remaining code
                        tempList.Clear()
                        tempList.AddRange(tempPinCodeList)
                    End If
                ' I2C_READ takes two hex values, or three for the 16-bit form. The BB code is
                ' chosen for NET_I2C_BB and NET_BB_FPGA2, the HW code for NET_I2C_v3.
                Case "I2C_READ"    'I2C_READ HW slave address or I2C_READ BB Bit duration, slave address
                    Dim value1 As Integer
                    Dim value2 As Integer
                    Dim value3 As Integer
                    Dim tempI2CReadList As New List(Of Integer)
                    If strArr.Length = 3 Then
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        value1 = Convert.ToInt32(Trim(strArr(1)), 16)
                        value2 = Convert.ToInt32(Trim(strArr(2)), 16)
                        '+++++++++++++++++++++++++CODE FORMATIONs+++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                        'I2C read format:
                        '1. Code 1111 0100
                        '2. Slave address
                        '3. Number of bytes to read
                        Select Case SPMIDongle.clsGlobals.Dongle_ProtocolType
                            Case SPMIDongle.clsGlobals.ProtocolType.NET_I2C_BB, SPMIDongle.clsGlobals.ProtocolType.NET_BB_FPGA2
                                tempI2CReadList.Add(SEQ_COMMANDS.I2C_READ_BB)
                            Case SPMIDongle.clsGlobals.ProtocolType.NET_I2C_v3
                                tempI2CReadList.Add(SEQ_COMMANDS.I2C_READ_HW)
                        End Select
                        tempI2CReadList.Add(value1)
                        tempI2CReadList.Add(value2)
                        ' The values are checked after being added to the group, but a failure
                        ' returns before the group reaches a buffer.
                        If (value1 > &HFF) Or (value2 > &HFF) Then
                            MsgBox("Invalid data" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                            Return -2
                        End If
                    ElseIf strArr.Length = 4 Then
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        strArr(3) = strArr(3).ToUpper.Replace("0X", "")
                        value1 = Convert.ToInt32(Trim(strArr(1)), 16)
                        value2 = Convert.ToInt32(Trim(strArr(2)), 16)
                        value3 = Convert.ToInt32(Trim(strArr(3)), 16)
                        Select Case SPMIDongle.clsGlobals.Dongle_ProtocolType
                            Case SPMIDongle.clsGlobals.ProtocolType.NET_I2C_BB, SPMIDongle.clsGlobals.ProtocolType.NET_BB_FPGA2
                                tempI2CReadList.Add(SEQ_COMMANDS.I2C_READ_BB_16BIT)
                            Case SPMIDongle.clsGlobals.ProtocolType.NET_I2C_v3
                                tempI2CReadList.Add(SEQ_COMMANDS.I2C_READ_HW_16BIT)
                        End Select
                        tempI2CReadList.Add(value1)
                        tempI2CReadList.Add(value2)
                        tempI2CReadList.Add(value3)
                        If (value1 > &HFF) Or (value2 > &HFF) Or (value3 > &HFF) Then
                            MsgBox("Invalid data" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                            Return -2
                        End If
                    Else
                        MsgBox("Invalid command" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                        Return -1   '-----------Error 1
                    End If
                    '++++++++++++++++++++++++++CODE SECTION +++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    'final code generated:
                    If (tempList.Count + tempI2CReadList.Count < clsSeqUSBIO.SEQ_ARRAY_SIZE) Then
                        'Fit it in the current packet
                        tempList.AddRange(tempI2CReadList)
                    Else
                        'CLOSE THE CURRENT PACKET AND GENERATE A NEW ONE
                        tempList.Add(SEQ_COMMANDS.END_PACKET)
                        Dim tempLst2 As New List(Of Integer)
                        For Each item In tempList
                            tempLst2.Add(item)
                        Next
                        'Insert the packet into the final code generator
                        _lstInputCode.Add(tempLst2)

                        'Add the remaining code
                        tempList.Clear()
                        tempList.AddRange(tempI2CReadList)
                    End If
                ' I2C_WRITE takes three hex values, or four for the 16-bit form, with the same
                ' protocol choice of BB or HW code as I2C_READ.
                Case "I2C_WRITE" 'I2C_WRITE HW slave address, data byte, I2C_WRITE BB Bit duration, slave address, 
                    'Two more possibilities:
                    'I2C_READ HW slave address,data byte1, databyte 2
                    'I2C_READ BB Bit duration, slave address, databyte1, database 2

                    Dim value1 As Integer
                    Dim value2 As Integer
                    Dim value3 As Integer
                    Dim value4 As Integer
                    Dim tempI2CWriteList As New List(Of Integer)
                    If strArr.Length = 4 Then
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        strArr(3) = strArr(3).ToUpper.Replace("0X", "")
                        value1 = Convert.ToInt32(Trim(strArr(1)), 16)
                        value2 = Convert.ToInt32(Trim(strArr(2)), 16)
                        value3 = Convert.ToInt32(Trim(strArr(3)), 16)
                        '+++++++++++++++++++++++++CODE FORMATIONs+++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                        'I2C read format:
                        '1. Code 1111 0110
                        '2. Slave address
                        '3. 1 byte data 1
                        '4. 1 byte data 2
                        Select Case SPMIDongle.clsGlobals.Dongle_ProtocolType
                            Case SPMIDongle.clsGlobals.ProtocolType.NET_I2C_BB, SPMIDongle.clsGlobals.ProtocolType.NET_BB_FPGA2
                                tempI2CWriteList.Add(SEQ_COMMANDS.I2C_WRITE_BB)      'Write code
                            Case SPMIDongle.clsGlobals.ProtocolType.NET_I2C_v3
                                tempI2CWriteList.Add(SEQ_COMMANDS.I2C_WRITE_HW)      'Write code
                        End Select
                        tempI2CWriteList.Add(value1)
                        tempI2CWriteList.Add(value2)
                        tempI2CWriteList.Add(value3)
                    ElseIf strArr.Length = 5 Then
                        strArr(1) = strArr(1).ToUpper.Replace("0X", "")
                        strArr(2) = strArr(2).ToUpper.Replace("0X", "")
                        strArr(3) = strArr(3).ToUpper.Replace("0X", "")
                        strArr(4) = strArr(4).ToUpper.Replace("0X", "")
                        value1 = Convert.ToInt32(Trim(strArr(1)), 16)
                        value2 = Convert.ToInt32(Trim(strArr(2)), 16)
                        value3 = Convert.ToInt32(Trim(strArr(3)), 16)
                        value4 = Convert.ToInt32(Trim(strArr(4)), 16)
                        '+++++++++++++++++++++++++CODE FORMATIONs+++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                        'I2C read format:
                        '1. Code 1111 0110
                        '2. Slave address
                        '3. 1 byte data 1
                        '4. I2C stop and start
                        '5. 1 byte data 2
                        Select Case SPMIDongle.clsGlobals.Dongle_ProtocolType
                            Case SPMIDongle.clsGlobals.ProtocolType.NET_I2C_BB, SPMIDongle.clsGlobals.ProtocolType.NET_BB_FPGA2
                                tempI2CWriteList.Add(SEQ_COMMANDS.I2C_WRITE_BB_16BIT)      'Write code
                            Case SPMIDongle.clsGlobals.ProtocolType.NET_I2C_v3
                                tempI2CWriteList.Add(SEQ_COMMANDS.I2C_WRITE_HW_16BIT)      'Write code
                        End Select
                        tempI2CWriteList.Add(value1)
                        tempI2CWriteList.Add(value2)
                        tempI2CWriteList.Add(value3)
                        tempI2CWriteList.Add(value4)
                    Else
                        MsgBox("Invalid command" & vbCrLf & str, MsgBoxStyle.Critical, "Dongle Sequencer Error")
                        Return -1   '-----------Error 1
                    End If
                    '++++++++++++++++++++++++++CODE SECTION +++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                    'final code generated:
                    If (tempList.Count + tempI2CWriteList.Count < clsSeqUSBIO.SEQ_ARRAY_SIZE) Then
                        'Fit it in the current packet
                        tempList.AddRange(tempI2CWriteList)
                    Else
                        'CLOSE THE CURRENT PACKET AND GENERATE A NEW ONE
                        tempList.Add(SEQ_COMMANDS.END_PACKET)
                        Dim tempLst2 As New List(Of Integer)
                        For Each item In tempList
                            tempLst2.Add(item)
                        Next
                        'Insert the packet into the final code generator
                        _lstInputCode.Add(tempLst2)

                        'Add the remaining code
                        tempList.Clear()
                        tempList.AddRange(tempI2CWriteList)
                    End If
                ' Unknown names, empty lines and comment-only lines add no bytes and raise no
                ' error.
                Case Else
                    'We have finished command interpretation
            End Select


        Next

        'End piece
        Dim tempLst3 As New List(Of Integer)
        ' The last buffer is always closed and stored, even when empty, so a script with no
        ' commands yields one buffer holding only END_PACKET.
        tempList.Add(SEQ_COMMANDS.END_PACKET)
        For Each item In tempList
            tempLst3.Add(item)
        Next
        'Insert the packet into the final code generator
        _lstInputCode.Add(tempLst3)

        Return 0

    End Function

    ''' <summary>
    ''' Packs slave, 16-bit register address and byte count into four frame bytes plus the count,
    ''' low byte first. Example: slave 3, upper &amp;H1A, lower &amp;H2B, count 2 gives element 0 =
    ''' &amp;HB1 (low address nibble, then count - 1), element 1 = &amp;HA2, element 2 = &amp;H31,
    ''' element 3 = 8 for the read opcode, element 4 = 2. Callers emit elements 0 to 4 in that
    ''' order.
    ''' </summary>
    Private Function Get_SPMI_Read_Code(ByVal intSlaveId As Integer, ByVal intAddressUpper As Integer, ByVal intAddressLower As Integer, ByVal intByteCount As Integer) As Integer()

        _Read_Error = 0

        Dim _SPMI_OpcodeData2(4) As Integer
        _SPMI_OpcodeData2(4) = intByteCount
        _SPMI_OpcodeData2(3) = SPMI_OPCODE.EXTENDED_REG_READ_LONG << 3    '---> 00001000
        ' The / operator yields a Double, but masking with &HF0 first makes the division by 16
        ' exact, so the Or sees a whole number.
        _SPMI_OpcodeData2(2) = (intSlaveId * &H10S) Or (((intAddressUpper And &HF0S) / &H10S))
        _SPMI_OpcodeData2(1) = ((intAddressUpper And &HFS) * &H10S) Or ((intAddressLower And &HF0S) / &H10S)
        ' A count of 1 to 8 is stored as 0 to 7 in the low nibble.
        _SPMI_OpcodeData2(0) = ((intAddressLower And &HFS) * &H10S) Or (intByteCount - 1S)

        Return _SPMI_OpcodeData2

    End Function
    ''' <remarks>FOR SPMI WRITES WHICH ARE 4 TO 8 bytes</remarks>
    Public Function Get_SPMI_Write_Code(ByVal intSlaveId As Integer, ByVal intAddressUpper As Integer, ByVal intAddressLower As Integer, ByVal intByteCount As Integer) As Integer()

        _Write_Error = 0

        Dim _SPMI_OpcodeData2(4) As Integer
        _SPMI_OpcodeData2(4) = intByteCount
        ' Same layout as Get_SPMI_Read_Code except that element 3 carries opcode 0: slave 3,
        ' address &H1A2B, count 1 gives &HB0, &HA2, &H31, 0, 1.
        _SPMI_OpcodeData2(3) = SPMI_OPCODE.EXTENDED_REG_WRITE_LONG << 3
        _SPMI_OpcodeData2(2) = (intSlaveId * &H10S) Or (((intAddressUpper And &HF0S) / &H10S))
        _SPMI_OpcodeData2(1) = ((intAddressUpper And &HFS) * &H10S) Or ((intAddressLower And &HF0S) / &H10S)
        _SPMI_OpcodeData2(0) = ((intAddressLower And &HFS) * &H10S) Or (intByteCount - 1S)

        Return _SPMI_OpcodeData2

    End Function

#Region "SD Related functions"


    ''' <summary>
    ''' Sector number for the next SD write. Write_SD_Header uses 0, the script buffers start at
    ''' 100, and Write_Data_To_SD adds one only after a checked write, so a retried buffer goes to
    ''' the same sector.
    ''' </summary>
    Private _sdSectorId As Integer


    ''' <summary>
    ''' Builds a 256-byte header, writes it to SD sector 0 and returns 0 on success or -1. Layout:
    ''' three 16-character text fields (a fixed title, the application version, the current date as
    ''' MM/dd/yyyy), the first 14 characters of "SCOUNT = " padded, the sector count as two bytes
    ''' high first, 188 comment characters, then four &amp;HFF bytes. It puts the header at index 0
    ''' of _lstInputCode, so the caller removes it afterwards.
    ''' </summary>
    Private Function Write_SD_Header(ByVal intSectorCount As Integer, ByVal strComments As String) As Integer

        ' Example: 300 sectors give &H01 then &H2C (44).
        Dim sectByte1 = (intSectorCount >> 8) And &HFF
        Dim sectByte2 = intSectorCount And &HFF


        ' Each text field is padded with spaces to 16 characters; longer text keeps all its
        ' characters, but only the first 16 are copied below.
        Dim com1() As Char = "EVNEZO SD Scripter".PadRight(16, " "c).ToArray
        Dim com2() As Char = ("Ver: " & My.Application.Info.Version.ToString).PadRight(16, " "c).ToArray
        Dim com3() As Char = Format(Now.Date, "MM/dd/yyyy").ToString.PadRight(16, " "c).ToArray
        Dim com4() As Char = "SCOUNT = ".PadRight(16, " "c).ToArray

        ' Comments are cut or padded to exactly 188 characters so the layout never shifts.
        If strComments.Length > 188 Then
            strComments = Left(strComments, 188)
        End If
        strComments = strComments.PadRight(188, " "c)

        Dim lstInputHeader As New List(Of Integer)

        For i = 0 To 15
            lstInputHeader.Add(Asc(com1(i)))
        Next
        For i = 0 To 15
            lstInputHeader.Add(Asc(com2(i)))
        Next
        For i = 0 To 15
            lstInputHeader.Add(Asc(com3(i)))
        Next
        ' Only 14 characters of this field are used, because the two count bytes follow straight
        ' after.
        For i = 0 To 13
            lstInputHeader.Add(Asc(com4(i)))
        Next
        lstInputHeader.Add(sectByte1)
        lstInputHeader.Add(sectByte2)

        Dim com5() As Char = strComments.ToArray
        For i = 0 To 187
            lstInputHeader.Add(Asc(com5(i)))
        Next

        ' Count taken before the four &HFF bytes: 48 + 14 + 2 + 188 = 252 data bytes, while the
        ' list sent is 256 long.
        Dim intByteCount As Integer = lstInputHeader.Count
        lstInputHeader.Add(&HFFS)
        lstInputHeader.Add(&HFFS)
        lstInputHeader.Add(&HFFS)
        lstInputHeader.Add(&HFFS)

        ' The checksum covers all 256 values, fillers included.
        Dim strCS = SemiCRC(lstInputHeader.ToArray)
        ' 256 \ 60 + 1 = 5 packets, matching the 60, 60, 60, 60, 16 split that the load makes of
        ' 256 bytes.
        Dim intPacketCount As Integer = (lstInputHeader.Count \ _BytesPerPacket) + 1

        'Insert at the zeroth position
        _lstInputCode.Insert(0, lstInputHeader)
        ' Goes to sector 0. Sectors below 100 skip the read-back check.
        _sdSectorId = 0
        ' Sector 0 is below 100, so ReadSector_Helper skips the read-back and a 191 status counts
        ' as success.
        Dim ret As Integer = Seq_Init_SD_Load_Data(0, intPacketCount, intByteCount, strCS)
        If ret = 0 Then
            Return 0
        Else
            Return -1
        End If

    End Function

    ''' <summary>
    ''' Returns 0 when every sector was written and verified, -3 when the script could not be
    ''' encoded, -1 when the header could not be written, and -100 when status 2 persisted after a
    ''' reinit. Otherwise it returns the last code from Seq_Init_SD_Load_Data.
    ''' </summary>
    Public Function GenerateCode_LoadFW_SD(lstInput As List(Of String), strComments As String) As Integer

        'Step 1: ADD THE HEADER
        'Step 2: WRITE THE CODE

        Dim intBuffer As Integer

        ' The result lists are not cleared on this path; only the input copy and the buffers are
        ' replaced.
        _lstInput.Clear()
        _lstInput = New List(Of String)(lstInput)


        '===========================Step 2: Generate the code================
        If GenerateSeqCode(lstInput) <> 0 Then
            Return -3
        End If

        '=====================STEP 3: Execute the code and GET THE RESULT DATA bacxk=================
        'Only checks for state machine and/or error during loading the FW

        Dim intBufferCount = Me.BufferCount

        ' The header records the buffer count before it is inserted, so it counts script sectors
        ' only.
        Dim ret = Write_SD_Header(intBufferCount, strComments)
        If ret <> 0 Then
            MsgBox("Error writing header data")
            Return ret
        End If
        ' Removes the header so buffer index 0 is the first script buffer again.
        _lstInputCode.RemoveAt(0)
        ' Script buffers go to sectors 100, 101 and so on, and from 100 up each write is read back
        ' and checked.
        _sdSectorId = 100

        For intBuffer = 0 To intBufferCount - 1

            Debug.Print("Writing sector: " & intBuffer)

            Dim intByteCount As Integer = _lstInputCode(intBuffer).Count

            Dim strCS As String
            Dim sectorPacketCount As Integer
            Dim statusSeqInit As Integer

            ' The checksum is padded to four hex digits: "A3" becomes "00A3".
            strCS = SemiCRC(_lstInputCode(intBuffer).ToArray)
            strCS = strCS.PadLeft(4, "0"c)

            ' Rounded up: 130 bytes give 3 packets.
            sectorPacketCount = (_lstInputCode(intBuffer).Count + _BytesPerPacket - 1) \ _BytesPerPacket

            ' Up to ten attempts for the same sector; the sector id only advances on success, so
            ' each retry rewrites the same sector.
            For i = 0 To 9
                statusSeqInit = Seq_Init_SD_Load_Data(intBuffer, sectorPacketCount, intByteCount, strCS)

                If statusSeqInit = 0 Then
                    Exit For
                End If

                Debug.Print("retrying sector " & intBuffer)
            Next

            ' After ten failures, -100 earns one dongle reinit and one last try; any other code
            ' ends the write with a message.
            If statusSeqInit = -100 Then
                'REINIT the dongle
                Init_FPGA_Dongle()
                statusSeqInit = Seq_Init_SD_Load_Data(intBuffer, sectorPacketCount, intByteCount, strCS)
                If statusSeqInit = -100 Then
                    'Cannot load firmware!
                    Return -100
                ElseIf statusSeqInit <> 0 Then
                    Return statusSeqInit
                End If
            ElseIf statusSeqInit <> 0 Then
                'Write to SD failed
                MsgBox("Error writing sector " & intBuffer & " to SD card", MsgBoxStyle.Critical)
                Return (statusSeqInit)
            End If
        Next

        Return 0

    End Function

    ''' <summary>
    ''' Same flow as Seq_Init_Execute_GetReturnData, but the data is written to the card. Delay
    ''' arguments are 0. Returns 0, -100, -3, -1, -2, or the buffer index plus one when the
    ''' sequencer could not be initialised.
    ''' </summary>
    Private Function Seq_Init_SD_Load_Data(ByVal Index As Integer, ByVal intPacketCount As Integer, ByVal intByteCount As Integer, ByVal strCS As String) As Integer
        ' Starts at -100 so an empty buffer is never initialised and returns Index + 1.
        Dim py As Integer = -100
        Dim intReturn As Integer = 0
        If intByteCount > 0 Then
            'Load FW
            py = CInt(oSeqIO.Initialize_Sequencer(intPacketCount, intByteCount, 0, 0))
        End If
        If py = 0 Then
            ' Convert.ToUInt16 parses the hex checksum; SemiCRC output fits in 16 bits when every
            ' byte is 0 to 255.
            Dim intChecksum As UInt16 = Convert.ToUInt16(strCS, 16)
            'Load data
            'load the data. The way the firmare in the uC is, you load the data and checksum BEFORE you execute it. 
            'the execute code just writes it. The execute code looks at the checksum, not the load checksum
            If Load_Data_In_FW_SEQ_ARR_SD(Index, intChecksum) = 0 Then
                'Use the execute code to write this data to the SD line 

                Dim ret As Integer = Write_Data_To_SD(Index, intChecksum, intByteCount)

                ' Write_Data_To_SD codes map as: -100 stays -100, 100 from an unexpected write
                ' status becomes -3, 0 stays 0, and anything else becomes -1.
                Select Case ret
                    Case -100
                        'Device changed state machine from idle. This is a fatal error. 
                        intReturn = -100
                    Case 100
                        intReturn = -3
                    Case 0
                        intReturn = 0
                    Case Else
                        'Error transmitting data back
                        intReturn = -1
                End Select
            Else
                'We got an error loading the data in the firmware.
                intReturn = -2
            End If
        Else
            'Firmware Load Error
            intReturn = Index + 1
        End If

        Return intReturn
    End Function

    ''' <summary>
    ''' Splits the buffer into packets as Load_Data_In_FW does: opcode 0, 1-based packet ID, type
    ''' 170 on the last packet and 255 before it, then 255, ahead of up to 60 code bytes.
    ''' </summary>
    Public Function Load_Data_In_FW_SEQ_ARR_SD(ByVal intBuffer As Integer, _
                                               ByVal intChecksum As UInt16) As Integer
        '-------------STEP 2: LOAD DATA IN FIRMWARE---------------------

        Dim intByteCount As Integer = _lstInputCode(intBuffer).Count
        Dim intLastPacketSize As Integer = intByteCount Mod _BytesPerPacket
        If intLastPacketSize = 0 And intByteCount > 0 Then intLastPacketSize = _BytesPerPacket
        Dim intLastPacketStart As Integer = intByteCount - intLastPacketSize
        Dim py As Integer = 0
        ' With 256 bytes the offsets are 0, 60, 120, 180, 240, and the last packet holds 16 bytes.
        For i = 0 To intLastPacketStart Step _BytesPerPacket

            Dim dataList As New List(Of Integer)

            If i = intLastPacketStart Then
                'Last data packet
                dataList.AddRange(_lstInputCode(intBuffer).GetRange(i, intLastPacketSize))
            Else
                'Others
                dataList.AddRange(_lstInputCode(intBuffer).GetRange(i, _BytesPerPacket))
            End If

            ' Empty only when the buffer is empty; then nothing is sent and 0 is returned.
            If dataList.Count > 0 Then

                dataList.Insert(0, 0)
                dataList.Insert(1, CInt(i / _BytesPerPacket) + 1)
                If i = intLastPacketStart Then
                    dataList.Insert(2, 170)
                Else
                    dataList.Insert(2, 255)
                End If
                dataList.Insert(3, 255)


                py = CInt(oSeqIO.Send_Seq_Data_Packet(dataList))

            End If

            If py <> 0 Then
                Exit For
            End If
        Next
        'This py is zero if data all went fine. If transmission failed at any point, then it is 1
        Return py
    End Function

    ''' <summary>
    ''' Asks the dongle to write the loaded data to the current sector. Status 191 is followed by a
    ''' read-back check, and the sector id is advanced and 0 returned only when that check gives 0,
    ''' else -1. Status 2 returns -100 and any other status 100.
    ''' </summary>
    Public Function Write_Data_To_SD(ByVal intBuf As Integer, _
                                     ByVal intChecksum As UInt16, _
                                     ByVal intSectorByteCount As Integer) As Integer
        Dim st = oSeqIO.Write_SD_Packet(_sdSectorId, _
                                        intChecksum, _
                                        intSectorByteCount)
        If st = 191 Then

            Dim ret = ReadSector_Helper(intChecksum, intSectorByteCount)

            If ret = 0 Then
                'Increment the sector id
                _sdSectorId += 1
                Return 0
            Else
                Return -1
            End If

        ElseIf st = 2 Then
            Return -100
        Else
            Return 100
        End If

    End Function

    Private Function ReadSector_Helper(ByVal intChecksum As UInt16, _
                                       ByVal intSectorByteCount As Integer) As Integer

        ' Sectors below 100, such as the header at 0, are taken as written without being read
        ' back.
        If _sdSectorId < 100 Then Return 0

        Dim sd As New SPMIDongle.clsSPISD
        ' Reads the sector back and recomputes its checksum with the same SemiCRC used before the
        ' write, so equal values show the sector holds the bytes sent.
        Dim retArr() As Integer = ReadSector(CUShort(_sdSectorId))

        Dim strCSnew = SemiCRC(retArr)
        Dim intChecksumNew As UInt16 = Convert.ToUInt16(strCSnew, 16)

        ' On a mismatch the sector is written once more with the same checksum and count, but this
        ' method never returns 0 in that case, so Write_Data_To_SD reports -1 and the caller
        ' retries.
        If intChecksumNew <> intChecksum Then
            Dim stRetryWrite As Integer = oSeqIO.Write_SD_Packet(_sdSectorId, intChecksum, intSectorByteCount)

            If stRetryWrite = 191 Then

            ElseIf stRetryWrite = 2 Then
                Return -100
            Else
                Return 100
            End If
        Else
            Return 0
        End If

        Return -1
    End Function

    ''' <summary>
    ''' Reads one sector through clsSPISD and returns its data trimmed to the byte count the reply
    ''' reports. When the first two reply values are both 0, the count comes from index 4 and the
    ''' data from five packets read with the state-machine bypass; otherwise the count stays 0 and
    ''' an empty array is returned. The packets must hold at least that many values.
    ''' </summary>
    Public Function ReadSector(ByVal intSector As UInt16) As Integer()
        Dim oSD As New SPMIDongle.clsSPISD
        Dim retArr As List(Of Integer)

        Dim byteCount As Integer
        Dim checksumstr As String = ""

        retArr = oSD.ReadSD_Sector(intSector)

        If (retArr(0) = 0) And (retArr(1) = 0) Then
            byteCount = retArr(4)
            checksumstr = Hex(retArr(5)).PadLeft(2, "0"c) & Hex(retArr(6)).PadLeft(2, "0"c)
            retArr.Clear()
            ' Five packets of 60 payload bytes give up to 300 values.
            retArr = GetNPacketsFromFW(5, True)
        Else
            'ERROR!
        End If

        Dim tempArr(byteCount - 1) As Integer
        For i = 0 To byteCount - 1
            tempArr(i) = retArr(i)
        Next

        Return tempArr

    End Function

    ''' <summary>
    ''' Starts SD execution on the dongle, then shows a message box; the call does not return until
    ''' that box is closed.
    ''' </summary>
    Public Sub Execute_SD()
        oSeqIO.Execute_SD()
        MsgBox("AA")
    End Sub
#End Region


End Class
