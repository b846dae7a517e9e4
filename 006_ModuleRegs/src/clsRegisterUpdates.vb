' Keeps one module's list of register objects and offers lookups, writes, checksums and preset
' value loads over that list. The caller builds the list of IBadgerRegister objects and passes it
' to the constructor. Every method then finds registers by exact FullAddress, changes
' RegisterValue on the found objects in place, or reads values back, so any change is seen through
' the Registers property and by any other holder of the same list. Single lookups report a missing
' address as Nothing or as -1. The two FindChecksum overloads turn the current values into an
' integer array, set chosen entries to zero, and left-pad the SemiCRC result to four characters.
' LoadDefaults and LoadPattern overwrite fixed addresses with fixed values, and the masking and
' checksum methods can be run on the result.
Imports BadgerInterfaces.Interfaces
Imports PMICGUI_Common_Library

''' <summary>
''' Its only state is the shared register list and one bit-manipulation helper. It neither copies
''' nor checks the list, so two registers can share an address; every Find-based lookup here then
''' sees only the first of them in list order, while the FindAll-based methods return both.
''' </summary>
Public Class clsRegisterUpdates

    ''' <summary>
    ''' Helper used only by UpdateRegister to work out a register value with a bit field replaced.
    ''' One instance is created with each clsRegisterUpdates and reused for every call.
    ''' </summary>
    Private objBitMan As New clsBitManipulation

    ''' <summary>
    ''' Holds a reference to the caller's list, not a copy, because assigning a List in VB.NET
    ''' copies only the reference. Registers added or removed elsewhere change what every method
    ''' here sees, and the order of this list sets the order of the values given to SemiCRC.
    ''' </summary>
    Private _lstModuleRegisters As List(Of IBadgerRegister)

    Public Sub New(ByVal lstRegs As List(Of IBadgerRegister))
        ' There is no Nothing check. Callers are expected to pass a list, even an empty one,
        ' because every other member searches or loops over this field.
        _lstModuleRegisters = lstRegs
    End Sub

    Public ReadOnly Property Registers() As List(Of IBadgerRegister)
        Get
            ' Returns the same list object the class holds. A caller that adds, removes or edits
            ' registers through it changes the data that the lookup, masking and checksum methods
            ' work on next.
            Return _lstModuleRegisters
        End Get
    End Property

    ''' <summary>
    ''' returns a list of badger registers of a specific channel that are abstractions
    ''' </summary>
    ''' <param name="lngBaseAddress">This is the base address of the module</param>
    ''' <param name="lst">this is the list of badger register offsets within the module of a specific channel</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetChannelRegistersFromList(ByVal lngBaseAddress As Long, ByVal lst As List(Of Long)) As List(Of IBadgerRegister)
        ' Keeps each module register whose FullAddress appears in lst, with an exact match on the
        ' full address. Results follow the module list's order, not the order of lst. An entry of
        ' lst that matches no register adds nothing, and an entry repeated in lst still returns
        ' the register only once. Contains is a linear scan, so the cost grows with the register
        ' count times the length of lst.
        Return _lstModuleRegisters.FindAll(Function(p) lst.Contains(p.FullAddress))
    End Function

    ''' <summary>
    ''' Returns every register whose full address lies in a fixed window of 768 addresses starting
    ''' at lngBaseAddress. The window's lower bound is included and its upper bound is not. The
    ''' result is a new list in module order, but it holds the same register objects, so edits made
    ''' through it change the module's registers.
    ''' </summary>
    Public Overloads Function GetChannelRegisters(ByVal lngBaseAddress As Long) As List(Of IBadgerRegister)
        ' Example: a base of 61440 (&HF000) selects addresses 61440 through 62207, because 61440 +
        ' 768 = 62208 (&HF300) is excluded. That window covers every address written by
        ' LoadPattern and LoadDefaults, since the highest of them is 62197 (&HF2F5). With Long
        ' operands, And acts here as a non-short-circuit logical And of the two comparisons.
        Return _lstModuleRegisters.FindAll(Function(p) p.FullAddress >= lngBaseAddress And p.FullAddress < lngBaseAddress + 768)
    End Function

    Public Sub UpdateBadgerRegister(ByVal intRegister As Integer, ByVal bytStartingBit As Byte, ByVal bytNumOfBits As Byte, ByVal bytIndex As Byte)
        If clsTemplateGlobals.gblnIsModuleFormLoaded And Not clsGlobals.gblnRead Then
            Dim breg As IBadgerRegister = _lstModuleRegisters.Find(Function(p) p.FullAddress = intRegister)
        End If
    End Sub

    ''' <summary>
    ''' This will give you the register information for manipulation from a listing of registers based on a lngAddress that you give it.
    ''' </summary>
    ''' <param name="lngAddress"></param>
    ''' <returns>Nothing if it failed to find the register.</returns>
    ''' <remarks></remarks>
    Public Function GetBadgerRegisterFromAddress(ByVal lngAddress As Long) As IBadgerRegister
        ' List.Find returns the first register with that exact address, or Nothing when none
        ' matches. Callers must test for Nothing before using the result, as the value and write
        ' methods below do.
        Return _lstModuleRegisters.Find(Function(breg1) breg1.FullAddress = lngAddress)
    End Function

    ''' <summary>
    ''' This will give you the register value for manipulation from a listing of registers based on a lngAddress that you give it.
    ''' </summary>
    ''' <param name="lngAddress"></param>
    ''' <returns>if bReg = -1 then it failed to find the register value.</returns>
    ''' <remarks></remarks>
    Public Function GetBadgerRegisterValueFromAddress(ByVal lngAddress As Long) As Integer
        ' The found object is assigned to a variable of the concrete BadgerRegister type. A match
        ' must therefore be a BadgerRegister, or the implicit conversion fails at run time. A
        ' Nothing result passes through the conversion unchanged and is handled by the test below.
        Dim breg As BadgerRegister = _lstModuleRegisters.Find(Function(breg1) breg1.FullAddress = lngAddress)

        If IsNothing(breg) Then
            ' -1 is the not-found sign, so callers compare the result with -1 rather than testing
            ' for Nothing.
            Return -1
        End If
        ' Returns the value held on the register object as last set by any method here or by other
        ' holders of the list. The register is not read again from any other source.
        Return breg.RegisterValue
    End Function

    ''' <summary>
    ''' Writes a whole register value and returns a status code: 0 when the address was found and
    ''' written, -1 when no register has it. In the -1 case nothing in the list changes. The value
    ''' is stored without range checks or masking, and DefaultUnusedBitsToZero can clear unused bits
    ''' afterwards.
    ''' </summary>
    Public Function UpdateBadgerRegister(ByVal lngAddress As Long, ByVal intValue As Integer) As Integer
        Dim breg As IBadgerRegister = _lstModuleRegisters.Find(Function(breg1) breg1.FullAddress = lngAddress)

        If IsNothing(breg) Then
            Return -1
        End If

        ' The write goes to the shared object, so Registers, GetBadgerRegisterValueFromAddress and
        ' any checksum computed afterward all see the new value.
        breg.RegisterValue = intValue
        Return 0
    End Function

    Public Function GetIPCAT_Id(ByVal lngAddress As Long) As Integer
        ' Uses the same lookup and conversion to BadgerRegister as
        ' GetBadgerRegisterValueFromAddress, then reads IPCAT_Id from that concrete type. Both a
        ' missing address and a lookup miss return -1.
        Dim breg As BadgerRegister = _lstModuleRegisters.Find(Function(breg1) breg1.FullAddress = lngAddress)

        If IsNothing(breg) Then
            Return -1
        End If
        Return breg.IPCAT_Id
    End Function

    ''' <summary>
    ''' Builds a checksum over writable registers only. Each selected register fills one array slot
    ''' in list order, and the register type decides which slots are set to zero. All other slots
    ''' carry the register's current value.
    ''' </summary>
    Public Function FindChecksum(ByVal brt As BadgerRegisterTypes) As String
        Dim slctreg As List(Of IBadgerRegister)
        Dim lngVal As Long
        Dim intValues() As Integer
        ' Keeps registers whose ReadWriteAttribute is Read_Write and that are not summit trim
        ' registers. Registers that are read-only, write-only or flagged as trim take no slot, so
        ' they change neither the array length nor the result.
        slctreg = _lstModuleRegisters.FindAll(Function(br) br.ReadWriteAttribute = AccessType.Read_Write And Not br.IsSummitTrimRegister)
        ' With no matching registers the bounds become 0 To -1, which VB.NET accepts as a
        ' zero-length array. SemiCRC then receives an empty array.
        ReDim intValues(0 To slctreg.Count - 1)
        For intCount = 0 To slctreg.Count - 1
            Dim breg As IBadgerRegister = slctreg(intCount)
            Select Case brt
                Case BadgerRegisterTypes.General
                    ' For the General type only the low byte of the address counts. Example: 61443
                    ' (&HF003) And &HFF gives 3, which is in 0–5, so that slot is 0. 61449
                    ' (&HF009) gives 9, so it uses its value. In LoadPattern, addresses
                    ' 61440–61445 fall in the zeroed range.
                    Select Case breg.FullAddress And &HFF
                        Case 0L To 5L
                            lngVal = 0
                        Case Else
                            lngVal = breg.RegisterValue
                    End Select
                Case Else
                    ' Every type other than General uses each selected register's value as is,
                    ' with no addresses set to zero.
                    lngVal = breg.RegisterValue
            End Select
            ' Zeroed registers still fill a slot, so they can still change the result through
            ' their position and the array length, but not through their values.
            intValues(intCount) = lngVal
        Next

        Dim clsCom As New clsCommonFunctions
        ' PadLeft(4, "0") adds leading zeros until the string is four characters long. A result of
        ' "3F" becomes "003F", and a result already four or more characters long is returned
        ' unchanged.
        Return clsCom.SemiCRC(intValues).PadLeft(4, "0")
    End Function

    ''' <summary>
    ''' Checksum over every register in the list. Unlike the typed overload, no register is filtered
    ''' out. Instead each one takes a slot, which is set to zero when its low address byte or its
    ''' access attribute falls in the excluded ranges below.
    ''' </summary>
    Public Function FindChecksum() As String
        Dim slctreg As List(Of IBadgerRegister)
        Dim lngVal As Long
        Dim intValues() As Integer
        ' This is the shared list itself, not a filtered copy. The array length therefore equals
        ' the full register count, and an empty list gives an empty array, as in the other
        ' overload.
        slctreg = _lstModuleRegisters
        ReDim intValues(0 To slctreg.Count - 1)
        For intCount = 0 To slctreg.Count - 1
            Dim breg As IBadgerRegister = slctreg(intCount)
            ' Only the low byte of the address is tested. Example: 61440–61467 (&HF000–&HF01B)
            ' have low bytes &H00–&H1B, all below &H1F, so every one of those registers loaded by
            ' LoadPattern adds 0.
            Select Case breg.FullAddress And &HFF
                Case Is < &H1F
                    lngVal = 0
                Case Else
                    Select Case breg.ReadWriteAttribute
                        ' Registers whose access attribute equals 0 or 2 add 0 whatever their
                        ' value. The attribute is compared with string literals here, whereas the
                        ' typed overload compares it with AccessType.Read_Write.
                        Case "0", "2"
                            lngVal = 0
                        Case Else
                            ' Only low bytes &H1F through &HCF add the register's value. The 48
                            ' low bytes &HD0–&HFF add 0. Example: 62161 (&HF2D1) and 62183
                            ' (&HF2E7), both set by pattern 1 of LoadPattern, always add 0, while
                            ' 61728 (&HF120) adds its value if its attribute is not 0 or 2.
                            If (breg.FullAddress And &HFF) < &HD0 Then
                                'we need to drop OTP loadable attribute on last 48 bytes only and ignore upper byte
                                lngVal = breg.RegisterValue
                            Else
                                lngVal = 0
                            End If
                    End Select
            End Select

            ' The Long is stored into an Integer slot. Register values pass through, and excluded
            ' registers give 0.
            intValues(intCount) = lngVal
        Next

        Dim clsCom As New clsCommonFunctions
        ' Formats the result the same way as the other overload, so both return at least four
        ' characters.
        Return clsCom.SemiCRC(intValues).PadLeft(4, "0")
    End Function

    ''' <summary>
    ''' Replaces part of one register's value through the bit-manipulation helper. The helper gets
    ''' the current value together with the starting bit, bit count and index, and its result
    ''' becomes the whole new value of the register.
    ''' </summary>
    Public Sub UpdateRegister(ByVal lngRegister As Long, ByVal bytStartingBit As Byte, _
                              ByVal bytNumOfBits As Byte, ByVal bytIndex As Byte)

        ' While clsGlobals.gblnRead is True the call changes nothing. Callers that update
        ' registers while that flag is set will see their writes ignored.
        If Not clsGlobals.gblnRead Then
            ' The address is expected to exist in the list. Unlike the Function overloads above,
            ' this method does not test the lookup result before using it.
            Dim br As IBadgerRegister = _lstModuleRegisters.Find(Function(breg) breg.FullAddress = lngRegister)
            ' Reads and writes the same object, so the update is based on the register's current
            ' value and keeps the bits that UpdateValue does not change.
            br.RegisterValue = objBitMan.UpdateValue(br.RegisterValue, bytStartingBit, bytNumOfBits, bytIndex)
        End If

    End Sub

    ''' <summary>
    ''' Masks unused bits only on registers that BadgerRegisterType classifies as Summit and that
    ''' are not summit trim registers. All other registers keep their values.
    ''' </summary>
    Public Sub DefaultUnusedBitsToZero_Old()
        For Each br In _lstModuleRegisters
            ' A new classifier is created for every register. It is used only to map the
            ' register's address to a BadgerRegisterTypes value for the test below.
            Dim reg As New BadgerRegisterType
            If reg.GetRegisterTypeFromAddress(br.FullAddress) = BadgerRegisterTypes.Summit Then
                If br.IsSummitTrimRegister = False Then
                    ' And with BitsUsedMask clears every bit that is zero in the mask. Example:
                    ' value &HFF with mask &H3F becomes &H3F.
                    br.RegisterValue = (br.RegisterValue And br.BitsUsedMask)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Masks every register in the list with its own BitsUsedMask, with no filter by register type
    ''' or trim flag. Example: value &amp;HFF with mask &amp;H0F becomes &amp;H0F. A mask of 0 sets
    ''' the value to 0, and running it twice gives the same result as once.
    ''' </summary>
    Public Sub DefaultUnusedBitsToZero()
        For Each br In _lstModuleRegisters
            br.RegisterValue = (br.RegisterValue And br.BitsUsedMask)

        Next
    End Sub
#Region " Default Functions "
    ''' <summary>
    ''' Shows a modal message box, which blocks until it is dismissed, and then writes a fixed value
    ''' to each listed address. Registers at unlisted addresses, and listed addresses missing from
    ''' the list, are left as they were.
    ''' </summary>
    Public Sub LoadDefaults()
        MsgBox("load defaults should be specific to each module")

        For Each reg In _lstModuleRegisters
            ' Each register is visited once and matches at most one Case, so it gets at most one
            ' assignment. The order of the list does not affect the outcome.
            Select Case reg.FullAddress
                Case 61511
                    ' The hex values here equal some values in LoadPattern. &H46 = 70 for 61511,
                    ' matching both patterns, and &H41 = 65 for 61520, matching pattern 0 only.
                    reg.RegisterValue = &H46
                Case 61520
                    reg.RegisterValue = &H41
                Case 61536
                    reg.RegisterValue = &HE6
                Case 61537
                    reg.RegisterValue = &H89
                Case 61538
                    reg.RegisterValue = &H34
                Case 61539
                    ' &H84 = 132 for 61539 differs from both patterns, which use 140 (pattern 0)
                    ' and 136 (pattern 1). The result therefore depends on which loader ran last.
                    reg.RegisterValue = &H84
                ' These three addresses match a Case with no body, so their values stay as they
                ' are. The effect is the same as leaving them out of the Select.
                Case 61540, 61541, 61542
                Case 61543
                    reg.RegisterValue = &HA
                Case 61600
                    reg.RegisterValue = &H0
                Case 61682
                    reg.RegisterValue = &H8
                Case 62015
                    ' &H80 = 128, &HB4 = 180 and, below, &H5 = 5 for 62195 equal the values
                    ' pattern 1 of LoadPattern writes to the same addresses.
                    reg.RegisterValue = &H80
                Case 62040
                    reg.RegisterValue = &HB4
                Case 62054
                    reg.RegisterValue = &H1
                Case 62055
                    reg.RegisterValue = &H81
                Case 62056
                    reg.RegisterValue = &H81
                Case 62195
                    reg.RegisterValue = &H5

            End Select
        Next
    End Sub

    ''' <summary>
    ''' Overwrites registers with one of two fixed value sets. Pattern 0 and pattern 1 are chosen by
    ''' intPattern, and every other value leaves all registers unchanged, though the loop still
    ''' visits each one. Values are written without masking, so DefaultUnusedBitsToZero can be
    ''' called afterward to clear unused bits.
    ''' </summary>
    Public Sub LoadPattern(ByVal intPattern As Integer)

        For Each reg In _lstModuleRegisters
            ' The pattern is tested inside the loop for each register rather than once outside it.
            ' This gives the same result, with at most one assignment per register per call.
            Select Case intPattern
                Case 0
                    ' Pattern 0 addresses lie in 61440–62059 (&HF000–&HF26B). Registers whose
                    ' address is not listed keep their previous values, so the final state also
                    ' depends on what was loaded before.
                    Select Case reg.FullAddress
                        ' 61440–61445 (&HF000–&HF005) have low bytes 0–5, so the General checksum
                        ' overload counts them as 0 whatever is written here.
                        Case 61440
                            reg.RegisterValue = 0
                        Case 61441
                            reg.RegisterValue = 1
                        Case 61442
                            reg.RegisterValue = 0
                        Case 61443
                            reg.RegisterValue = 4
                        Case 61444
                            reg.RegisterValue = 21
                        Case 61445
                            reg.RegisterValue = 10
                        Case 61449
                            reg.RegisterValue = 4
                        Case 61450
                            reg.RegisterValue = 152
                        Case 61452
                            reg.RegisterValue = 0
                        Case 61456
                            reg.RegisterValue = 0
                        Case 61457
                            reg.RegisterValue = 0
                        Case 61458
                            reg.RegisterValue = 0
                        Case 61459
                            reg.RegisterValue = 0
                        Case 61460
                            reg.RegisterValue = 0
                        Case 61461
                            reg.RegisterValue = 0
                        Case 61462
                            reg.RegisterValue = 0
                        Case 61464
                            reg.RegisterValue = 0
                        Case 61465
                            reg.RegisterValue = 0
                        Case 61466
                            reg.RegisterValue = 0
                        Case 61467
                            reg.RegisterValue = 0
                        Case 61511
                            reg.RegisterValue = 70
                        Case 61512
                            reg.RegisterValue = 180
                        Case 61513
                            reg.RegisterValue = 17
                        Case 61514
                            reg.RegisterValue = 0
                        Case 61515
                            reg.RegisterValue = 0
                        Case 61516
                            reg.RegisterValue = 138
                        Case 61517
                            reg.RegisterValue = 10
                        Case 61518
                            reg.RegisterValue = 224
                        Case 61520
                            reg.RegisterValue = 65
                        Case 61521
                            reg.RegisterValue = 193
                        Case 61522
                            reg.RegisterValue = 0
                        Case 61523
                            reg.RegisterValue = 240
                        Case 61530
                            reg.RegisterValue = 64
                        Case 61532
                            reg.RegisterValue = 4
                        Case 61533
                            reg.RegisterValue = 152
                        Case 61534
                            reg.RegisterValue = 0
                        Case 61535
                            reg.RegisterValue = 0
                        Case 61536
                            reg.RegisterValue = 230
                        Case 61537
                            reg.RegisterValue = 137
                        Case 61538
                            reg.RegisterValue = 52
                        Case 61539
                            reg.RegisterValue = 140
                        Case 61540
                            reg.RegisterValue = 0
                        Case 61542
                            reg.RegisterValue = 0
                        Case 61543
                            reg.RegisterValue = 10
                        Case 61696
                            reg.RegisterValue = 0
                        Case 61697
                            reg.RegisterValue = 1
                        Case 61700
                            reg.RegisterValue = 21
                        Case 61701
                            reg.RegisterValue = 11
                        Case 61704
                            reg.RegisterValue = 1
                        Case 61705
                            reg.RegisterValue = 8
                        Case 61728
                            reg.RegisterValue = 0
                        Case 61729
                            reg.RegisterValue = 0
                        Case 61730
                            reg.RegisterValue = 0
                        Case 61731
                            reg.RegisterValue = 0
                        Case 61732
                            reg.RegisterValue = 26
                        Case 61734
                            reg.RegisterValue = 102
                        Case 61736
                            reg.RegisterValue = 4
                        Case 61744
                            reg.RegisterValue = 4
                        Case 61745
                            reg.RegisterValue = 152
                        Case 61746
                            reg.RegisterValue = 4
                        Case 61747
                            reg.RegisterValue = 119
                        Case 61748
                            reg.RegisterValue = 0
                        Case 61749
                            reg.RegisterValue = 0
                        Case 61750
                            reg.RegisterValue = 255
                        Case 61751
                            reg.RegisterValue = 1
                        Case 61752
                            reg.RegisterValue = 0
                        Case 61753
                            reg.RegisterValue = 255
                        Case 61754
                            reg.RegisterValue = 1
                        Case 61755
                            reg.RegisterValue = 1
                        Case 61756
                            reg.RegisterValue = 47
                        Case 61757
                            reg.RegisterValue = 0
                        Case 61758
                            reg.RegisterValue = 0
                        Case 61759
                            reg.RegisterValue = 0
                        Case 61760
                            reg.RegisterValue = 0
                        Case 61761
                            reg.RegisterValue = 0
                        Case 61762
                            reg.RegisterValue = 0
                        Case 61763
                            reg.RegisterValue = 0
                        Case 61764
                            reg.RegisterValue = 0
                        Case 61765
                            reg.RegisterValue = 0
                        Case 61766
                            reg.RegisterValue = 0
                        Case 61767
                            reg.RegisterValue = 0
                        Case 61768
                            reg.RegisterValue = 0
                        Case 61769
                            reg.RegisterValue = 0
                        Case 61770
                            reg.RegisterValue = 0
                        Case 61771
                            reg.RegisterValue = 0
                        Case 61776
                            reg.RegisterValue = 0
                        Case 61777
                            reg.RegisterValue = 0
                        Case 61778
                            reg.RegisterValue = 0
                        Case 61779
                            reg.RegisterValue = 0
                        Case 61780
                            reg.RegisterValue = 0
                        Case 61781
                            reg.RegisterValue = 0
                        Case 61782
                            reg.RegisterValue = 0
                        Case 61783
                            reg.RegisterValue = 0
                        Case 61784
                            reg.RegisterValue = 0
                        Case 61785
                            reg.RegisterValue = 0
                        Case 61786
                            reg.RegisterValue = 0
                        Case 61787
                            reg.RegisterValue = 0
                        Case 61788
                            reg.RegisterValue = 0
                        Case 61789
                            reg.RegisterValue = 0
                        Case 61790
                            reg.RegisterValue = 0
                        Case 61791
                            reg.RegisterValue = 0
                        Case 61792
                            reg.RegisterValue = 0
                        Case 61793
                            reg.RegisterValue = 0
                        Case 61794
                            reg.RegisterValue = 0
                        Case 61795
                            reg.RegisterValue = 0
                        Case 61796
                            reg.RegisterValue = 0
                        Case 61797
                            reg.RegisterValue = 0
                        Case 61798
                            reg.RegisterValue = 0
                        Case 61799
                            reg.RegisterValue = 0
                        Case 61808
                            reg.RegisterValue = 255
                        Case 61809
                            reg.RegisterValue = 47
                        Case 61810
                            reg.RegisterValue = 0
                        Case 61811
                            reg.RegisterValue = 0
                        Case 61812
                            reg.RegisterValue = 0
                        Case 61813
                            reg.RegisterValue = 0
                        Case 61814
                            reg.RegisterValue = 0
                        Case 61815
                            reg.RegisterValue = 0
                        Case 61952
                            reg.RegisterValue = 0
                        Case 61953
                            reg.RegisterValue = 0
                        Case 61954
                            reg.RegisterValue = 0
                        Case 61955
                            reg.RegisterValue = 0
                        Case 61956
                            reg.RegisterValue = 49
                        Case 61957
                            reg.RegisterValue = 1
                        Case 61960
                            reg.RegisterValue = 0
                        Case 61961
                            reg.RegisterValue = 0
                        Case 61962
                            reg.RegisterValue = 0
                        Case 61963
                            reg.RegisterValue = 0
                        Case 61968
                            reg.RegisterValue = 0
                        Case 61969
                            reg.RegisterValue = 0
                        Case 61970
                            reg.RegisterValue = 0
                        Case 61971
                            reg.RegisterValue = 0
                        Case 61972
                            reg.RegisterValue = 0
                        Case 61973
                            reg.RegisterValue = 0
                        Case 61974
                            reg.RegisterValue = 0
                        Case 61976
                            reg.RegisterValue = 0
                        Case 61977
                            reg.RegisterValue = 0
                        Case 61978
                            reg.RegisterValue = 0
                        Case 61979
                            reg.RegisterValue = 0

                        Case 62000
                            reg.RegisterValue = 0

                        ' From here the values are written in hex but are the same numbers pattern
                        ' 1 uses in decimal. &H80 = 128 at 62015, &HB4 = 180 at 62040 and &H9B =
                        ' 155 at 62058.
                        Case 62015
                            reg.RegisterValue = &H80

                        Case 62017
                            reg.RegisterValue = &HE0

                        Case 62018
                            reg.RegisterValue = 0

                        Case 62019
                            reg.RegisterValue = &H3C

                        Case 62020
                            reg.RegisterValue = &H6E

                        Case 62021
                            reg.RegisterValue = 0

                        Case 62022
                            reg.RegisterValue = 0

                        Case 62026
                            reg.RegisterValue = 0

                        Case 62027
                            reg.RegisterValue = &H80

                        Case 62028
                            reg.RegisterValue = 0

                        Case 62031
                            reg.RegisterValue = &H13

                        Case 62033
                            reg.RegisterValue = &H44

                        Case 62034
                            reg.RegisterValue = 0

                        Case 62035
                            reg.RegisterValue = &H7

                        Case 62036
                            reg.RegisterValue = 0

                        Case 62037
                            reg.RegisterValue = &HF

                        Case 62038
                            reg.RegisterValue = &H9

                        Case 62039
                            reg.RegisterValue = 0

                        Case 62040
                            reg.RegisterValue = &HB4

                        Case 62041
                            reg.RegisterValue = &H3C

                        Case 62045
                            reg.RegisterValue = &H65

                        Case 62052
                            reg.RegisterValue = 0

                        Case 62058
                            reg.RegisterValue = &H9B

                        Case 62059
                            reg.RegisterValue = 20
                    End Select
                ' Pattern 1 writes many more addresses than pattern 0 and gives different values
                ' to several shared ones. Examples: 61512 is 200 instead of 180, 61520 is 1
                ' instead of 65, 61539 is 136 instead of 140 and 61753 is 77 instead of 255.
                Case 1
                    Select Case reg.FullAddress
                        Case 61440
                            reg.RegisterValue = 0
                        Case 61441
                            reg.RegisterValue = 1
                        Case 61442
                            reg.RegisterValue = 0
                        Case 61443
                            reg.RegisterValue = 4
                        Case 61444
                            reg.RegisterValue = 21
                        Case 61445
                            reg.RegisterValue = 10
                        Case 61449
                            reg.RegisterValue = 4
                        Case 61450
                            reg.RegisterValue = 152
                        Case 61452
                            reg.RegisterValue = 0
                        Case 61456
                            reg.RegisterValue = 0
                        Case 61457
                            reg.RegisterValue = 0
                        Case 61458
                            reg.RegisterValue = 0
                        Case 61459
                            reg.RegisterValue = 0
                        Case 61460
                            reg.RegisterValue = 0
                        Case 61461
                            reg.RegisterValue = 0
                        Case 61462
                            reg.RegisterValue = 0
                        Case 61464
                            reg.RegisterValue = 0
                        Case 61465
                            reg.RegisterValue = 0
                        Case 61466
                            reg.RegisterValue = 0
                        Case 61467
                            reg.RegisterValue = 0
                        Case 61511
                            reg.RegisterValue = 70
                        Case 61512
                            reg.RegisterValue = 200
                        Case 61513
                            reg.RegisterValue = 21
                        Case 61514
                            reg.RegisterValue = 0
                        Case 61515
                            reg.RegisterValue = 0
                        Case 61516
                            reg.RegisterValue = 138
                        Case 61517
                            reg.RegisterValue = 10
                        Case 61518
                            reg.RegisterValue = 224
                        Case 61520
                            reg.RegisterValue = 1
                        Case 61521
                            reg.RegisterValue = 193
                        Case 61522
                            reg.RegisterValue = 0
                        Case 61523
                            reg.RegisterValue = 240
                        Case 61530
                            reg.RegisterValue = 64
                        Case 61532
                            reg.RegisterValue = 4
                        Case 61533
                            reg.RegisterValue = 152
                        Case 61534
                            reg.RegisterValue = 0
                        Case 61535
                            reg.RegisterValue = 0
                        Case 61536
                            reg.RegisterValue = 230
                        Case 61537
                            reg.RegisterValue = 137
                        Case 61538
                            reg.RegisterValue = 52
                        Case 61539
                            reg.RegisterValue = 136
                        ' Pattern 1 sets 61540 to 2 where pattern 0 sets 0, and it also writes
                        ' 61541, which pattern 0 leaves as it was.
                        Case 61540
                            reg.RegisterValue = 2
                        Case 61541
                            reg.RegisterValue = 187
                        Case 61542
                            reg.RegisterValue = 2
                        Case 61543
                            reg.RegisterValue = 10
                        Case 61544
                            reg.RegisterValue = 0
                        Case 61545
                            reg.RegisterValue = 4
                        Case 61546
                            reg.RegisterValue = 10
                        Case 61547
                            reg.RegisterValue = 0
                        Case 61548
                            reg.RegisterValue = 2
                        Case 61549
                            reg.RegisterValue = 51
                        Case 61552
                            reg.RegisterValue = 7
                        Case 61553
                            reg.RegisterValue = 1
                        Case 61554
                            reg.RegisterValue = 0
                        Case 61555
                            reg.RegisterValue = 0
                        Case 61600
                            reg.RegisterValue = 0
                        Case 61649
                            reg.RegisterValue = 0
                        Case 61652
                            reg.RegisterValue = 0
                        Case 61658
                            reg.RegisterValue = 0
                        Case 61659
                            reg.RegisterValue = 0
                        Case 61664
                            reg.RegisterValue = 0
                        Case 61665
                            reg.RegisterValue = 0
                        Case 61666
                            reg.RegisterValue = 0
                        Case 61669
                            reg.RegisterValue = 0
                        Case 61670
                            reg.RegisterValue = 0
                        Case 61671
                            reg.RegisterValue = 0
                        Case 61672
                            reg.RegisterValue = 0
                        Case 61673
                            reg.RegisterValue = 0
                        Case 61674
                            reg.RegisterValue = 0
                        Case 61675
                            reg.RegisterValue = 0
                        Case 61676
                            reg.RegisterValue = 0
                        Case 61677
                            reg.RegisterValue = 1
                        Case 61678
                            reg.RegisterValue = 0
                        Case 61680
                            reg.RegisterValue = 2
                        Case 61681
                            reg.RegisterValue = 115
                        Case 61682
                            reg.RegisterValue = 8
                        Case 61696
                            reg.RegisterValue = 0
                        Case 61697
                            reg.RegisterValue = 1
                        Case 61700
                            reg.RegisterValue = 21
                        Case 61701
                            reg.RegisterValue = 11
                        Case 61704
                            reg.RegisterValue = 1
                        Case 61705
                            reg.RegisterValue = 8
                        Case 61728
                            reg.RegisterValue = 0
                        Case 61729
                            reg.RegisterValue = 0
                        Case 61730
                            reg.RegisterValue = 0
                        Case 61731
                            reg.RegisterValue = 0
                        Case 61732
                            reg.RegisterValue = 26
                        Case 61734
                            reg.RegisterValue = 102
                        Case 61736
                            reg.RegisterValue = 4
                        Case 61744
                            reg.RegisterValue = 4
                        Case 61745
                            reg.RegisterValue = 152
                        Case 61746
                            reg.RegisterValue = 4
                        Case 61747
                            reg.RegisterValue = 119
                        Case 61748
                            reg.RegisterValue = 0
                        Case 61749
                            reg.RegisterValue = 0
                        Case 61750
                            reg.RegisterValue = 255
                        Case 61751
                            reg.RegisterValue = 1
                        Case 61752
                            reg.RegisterValue = 0
                        ' 61753 gets 77 here, and 61754–61756 get 0. Pattern 0 gives them 255, 1,
                        ' 1 and 47, so switching patterns changes all four registers.
                        Case 61753
                            reg.RegisterValue = 77
                        Case 61754
                            reg.RegisterValue = 0
                        Case 61755
                            reg.RegisterValue = 0
                        Case 61756
                            reg.RegisterValue = 0
                        Case 61757
                            reg.RegisterValue = 0
                        Case 61758
                            reg.RegisterValue = 0
                        Case 61759
                            reg.RegisterValue = 0
                        Case 61760
                            reg.RegisterValue = 0
                        Case 61761
                            reg.RegisterValue = 0
                        Case 61762
                            reg.RegisterValue = 0
                        Case 61763
                            reg.RegisterValue = 0
                        Case 61764
                            reg.RegisterValue = 0
                        Case 61765
                            reg.RegisterValue = 0
                        Case 61766
                            reg.RegisterValue = 0
                        Case 61767
                            reg.RegisterValue = 0
                        Case 61768
                            reg.RegisterValue = 0
                        Case 61769
                            reg.RegisterValue = 0
                        Case 61770
                            reg.RegisterValue = 0
                        Case 61771
                            reg.RegisterValue = 0
                        Case 61776
                            reg.RegisterValue = 0
                        Case 61777
                            reg.RegisterValue = 0
                        Case 61778
                            reg.RegisterValue = 0
                        Case 61779
                            reg.RegisterValue = 0
                        Case 61780
                            reg.RegisterValue = 0
                        Case 61781
                            reg.RegisterValue = 0
                        Case 61782
                            reg.RegisterValue = 0
                        Case 61783
                            reg.RegisterValue = 0
                        Case 61784
                            reg.RegisterValue = 0
                        Case 61785
                            reg.RegisterValue = 0
                        Case 61786
                            reg.RegisterValue = 0
                        Case 61787
                            reg.RegisterValue = 0
                        Case 61788
                            reg.RegisterValue = 0
                        Case 61789
                            reg.RegisterValue = 0
                        Case 61790
                            reg.RegisterValue = 0
                        Case 61791
                            reg.RegisterValue = 0
                        Case 61792
                            reg.RegisterValue = 0
                        Case 61793
                            reg.RegisterValue = 0
                        Case 61794
                            reg.RegisterValue = 0
                        Case 61795
                            reg.RegisterValue = 0
                        Case 61796
                            reg.RegisterValue = 0
                        Case 61797
                            reg.RegisterValue = 0
                        Case 61798
                            reg.RegisterValue = 0
                        Case 61799
                            reg.RegisterValue = 0
                        Case 61808
                            reg.RegisterValue = 255
                        Case 61809
                            reg.RegisterValue = 47
                        Case 61810
                            reg.RegisterValue = 0
                        Case 61811
                            reg.RegisterValue = 0
                        Case 61812
                            reg.RegisterValue = 0
                        Case 61813
                            reg.RegisterValue = 0
                        Case 61814
                            reg.RegisterValue = 0
                        Case 61815
                            reg.RegisterValue = 0
                        Case 61905
                            reg.RegisterValue = 0
                        Case 61908
                            reg.RegisterValue = 0
                        Case 61914
                            reg.RegisterValue = 0
                        Case 61915
                            reg.RegisterValue = 0
                        Case 61952
                            reg.RegisterValue = 0
                        Case 61953
                            reg.RegisterValue = 0
                        Case 61954
                            reg.RegisterValue = 0
                        Case 61955
                            reg.RegisterValue = 0
                        Case 61956
                            reg.RegisterValue = 49
                        Case 61957
                            reg.RegisterValue = 1
                        Case 61960
                            reg.RegisterValue = 0
                        Case 61961
                            reg.RegisterValue = 0
                        Case 61962
                            reg.RegisterValue = 0
                        Case 61963
                            reg.RegisterValue = 0
                        Case 61968
                            reg.RegisterValue = 0
                        Case 61969
                            reg.RegisterValue = 0
                        Case 61970
                            reg.RegisterValue = 0
                        Case 61971
                            reg.RegisterValue = 0
                        Case 61972
                            reg.RegisterValue = 0
                        Case 61973
                            reg.RegisterValue = 0
                        Case 61974
                            reg.RegisterValue = 0
                        Case 61976
                            reg.RegisterValue = 0
                        Case 61977
                            reg.RegisterValue = 0
                        Case 61978
                            reg.RegisterValue = 0
                        Case 61979
                            reg.RegisterValue = 0
                        Case 62000
                            reg.RegisterValue = 0
                        Case 62015
                            reg.RegisterValue = 128
                        Case 62016
                            reg.RegisterValue = 0
                        Case 62017
                            reg.RegisterValue = 224
                        Case 62018
                            reg.RegisterValue = 0
                        Case 62019
                            reg.RegisterValue = 60
                        Case 62020
                            reg.RegisterValue = 110
                        Case 62021
                            reg.RegisterValue = 0
                        Case 62022
                            reg.RegisterValue = 0
                        Case 62023
                            reg.RegisterValue = 119
                        Case 62024
                            reg.RegisterValue = 85
                        Case 62025
                            reg.RegisterValue = 0
                        Case 62026
                            reg.RegisterValue = 0
                        Case 62027
                            reg.RegisterValue = 128
                        Case 62028
                            reg.RegisterValue = 0
                        Case 62029
                            reg.RegisterValue = 1
                        Case 62030
                            reg.RegisterValue = 129
                        Case 62031
                            reg.RegisterValue = 19
                        Case 62032
                            reg.RegisterValue = 193
                        Case 62033
                            reg.RegisterValue = 68
                        Case 62034
                            reg.RegisterValue = 0
                        Case 62035
                            reg.RegisterValue = 7
                        Case 62036
                            reg.RegisterValue = 0
                        Case 62037
                            reg.RegisterValue = 15
                        Case 62038
                            reg.RegisterValue = 9
                        Case 62039
                            reg.RegisterValue = 0
                        Case 62040
                            reg.RegisterValue = 180
                        Case 62041
                            reg.RegisterValue = 60
                        Case 62042
                            reg.RegisterValue = 176
                        Case 62043
                            reg.RegisterValue = 67
                        Case 62044
                            reg.RegisterValue = 0
                        Case 62045
                            reg.RegisterValue = 101
                        Case 62046
                            reg.RegisterValue = 0
                        Case 62047
                            reg.RegisterValue = 99
                        Case 62048
                            reg.RegisterValue = 0
                        Case 62049
                            reg.RegisterValue = 176
                        Case 62050
                            reg.RegisterValue = 128
                        Case 62051
                            reg.RegisterValue = 129
                        Case 62052
                            reg.RegisterValue = 0
                        Case 62053
                            reg.RegisterValue = 128
                        Case 62054
                            reg.RegisterValue = 1
                        Case 62055
                            reg.RegisterValue = 129
                        Case 62056
                            reg.RegisterValue = 129
                        Case 62057
                            reg.RegisterValue = 0
                        Case 62058
                            reg.RegisterValue = 155
                        Case 62059
                            reg.RegisterValue = 20
                        ' 62161–62197 (&HF2D1–&HF2F5) have low bytes of &HD0 or higher.
                        ' FindChecksum() without arguments therefore counts each of them as 0,
                        ' even though values such as 64, 128, 144 and 192 are written here.
                        Case 62161
                            reg.RegisterValue = 0
                        Case 62164
                            reg.RegisterValue = 0
                        Case 62168
                            reg.RegisterValue = 0
                        Case 62170
                            reg.RegisterValue = 5
                        Case 62171
                            reg.RegisterValue = 0
                        Case 62176
                            reg.RegisterValue = 0
                        Case 62177
                            reg.RegisterValue = 0
                        Case 62178
                            reg.RegisterValue = 0
                        Case 62179
                            reg.RegisterValue = 0
                        Case 62180
                            reg.RegisterValue = 0
                        Case 62181
                            reg.RegisterValue = 0
                        Case 62182
                            reg.RegisterValue = 0
                        Case 62183
                            reg.RegisterValue = 64
                        Case 62184
                            reg.RegisterValue = 128
                        Case 62185
                            reg.RegisterValue = 192
                        Case 62186
                            reg.RegisterValue = 0
                        Case 62187
                            reg.RegisterValue = 0
                        Case 62188
                            reg.RegisterValue = 0
                        Case 62189
                            reg.RegisterValue = 0
                        Case 62190
                            reg.RegisterValue = 0
                        Case 62191
                            reg.RegisterValue = 144
                        Case 62192
                            reg.RegisterValue = 5
                        Case 62193
                            reg.RegisterValue = 0
                        Case 62194
                            reg.RegisterValue = 25
                        ' 62195 gets 5, the same value LoadDefaults writes with &H5. The two
                        ' loaders agree on this address.
                        Case 62195
                            reg.RegisterValue = 5
                        Case 62196
                            reg.RegisterValue = 18
                        Case 62197
                            reg.RegisterValue = 3
                    End Select
            End Select

        Next

    End Sub


#End Region

End Class
