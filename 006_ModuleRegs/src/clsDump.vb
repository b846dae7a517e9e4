' Writes register lists to five text dump formats and reads such files back into address-to-value
' dictionaries, with helpers for file-dialog filters and header-based format detection. Each saver
' builds the whole text in a StringBuilder, applies the shared no-doc filter, then overwrites the
' target file in one write. The loaders read through LoadFileToList, which strips every space and
' drops blank lines, so header tests compare against space-free text. Failures are shown with
' MsgBox and signalled by sentinel entries instead of exceptions: key 0 with value -1 after an
' error, and -2 when XML is given a blank file name.
Imports System.Text
Imports System.IO
Imports System.Xml
Imports PMICGUI_Common_Library
Imports System.Reflection
Imports BadgerInterfaces

Public Class clsDump
    ''' <summary>
    ''' Values run from 0 to 4 in declaration order. ALL is set to 10, apart from them, and LoadFile
    ''' has no branch for it.
    ''' </summary>
    Public Enum FileType
        CSV
        VI
        XML
        PTE
        IPCATCSV
        ALL = 10
    End Enum

    ''' <summary>
    ''' Returns a file-dialog filter made of description|pattern pairs. VI, PTE and IPCAT dumps are
    ''' also .csv files, so they share the CSV filter, and a value outside the enum gives an empty
    ''' string.
    ''' </summary>
    Public Function GetFilter(ByVal strType As FileType) As String
        Dim strFilter As String = ""
        Select Case strType
            Case FileType.CSV
                strFilter = "CSV Files (*.csv)|*.csv|All files|*.*"
            Case FileType.XML
                strFilter = "XML Files (*.xml)|*.xml|All files|*.*"
            Case FileType.VI
                strFilter = "CSV Files (*.csv)|*.csv|All files|*.*"
            Case FileType.PTE
                strFilter = "CSV Files (*.csv)|*.csv|All files|*.*"
            Case FileType.IPCATCSV
                strFilter = "CSV Files (*.csv)|*.csv|All files|*.*"
            Case FileType.ALL
                strFilter = "All Files (*.*)|*.*"
        End Select
        Return strFilter
    End Function

    Public Sub SaveCSV(strFileName As String, lstRegisters As List(Of Interfaces.IBadgerRegister))

        Dim strSB As New StringBuilder
        Dim strData As String = ""

        strData = "Address, Data"
        strSB.AppendLine(strData)

        ' Every item is cast to BadgerRegister, so any other IBadgerRegister implementation throws
        ' InvalidCastException. A no-doc register is skipped when gblnEnableNoDocProtect is on
        ' and Samba mode is off. With Samba mode on, every register is written. The other savers
        ' use the same filter.
        For Each reg As BadgerRegister In lstRegisters
            'check if noDoc is on
            If reg.IsNoDocRegister And gblnEnableNoDocProtect And Not clsGlobals.gblnSambaMode Then Continue For

            ' The address is written as unpadded hex, while the data is padded to at least two
            ' digits. For example, FullAddress &H1A05 with value 7 gives "1A05,07".
            strData = Hex(reg.FullAddress) & "," & Hex(reg.RegisterValue).PadLeft(2, "0"c)
            strSB.AppendLine(strData)
        Next reg

        ' Passing False opens the file for overwrite, so an existing dump is replaced rather than
        ' appended to.
        Dim sw As New StreamWriter(strFileName, False)
        sw.Write(strSB.ToString)
        sw.Close()
    End Sub

    Public Sub SaveVI(strFileName As String, lstRegisters As List(Of Interfaces.IBadgerRegister))

        Dim strSB As New StringBuilder
        Dim strData As String = ""

        ' There are two header rows. GetAddress_Data skips the first because it contains "ADDRESS"
        ' and the second because it contains "STRING", and FindDumpFileType looks for the first
        ' row to detect this format.
        strData = "5 Byte Address,Data,Peripheral Name,Offset Name"
        strSB.AppendLine(strData)
        strData = "(0x),(0x),(string),(string)"
        strSB.AppendLine(strData)

        For Each reg As BadgerRegister In lstRegisters
            'check if noDoc is on
            If reg.IsNoDocRegister And gblnEnableNoDocProtect And Not clsGlobals.gblnSambaMode Then Continue For

            'Note the ToString.PadLeft() is because the two entries in the CSV are compared as strings and in ASCII 
            'strings a lower digit compares before letter digits so
            '0xFE is > 0x21 which is buggered.
            'so pad it so MrsDolittle (Comes before aardvark!)
            strData = Hex(reg.FullAddress).ToString.PadLeft(5, "0"c) _
                        & "," & Hex(reg.RegisterValue).PadLeft(2, "0"c) _
                        & "," & reg.ParentPeripheralName _
                        & "," & reg.Name
            strSB.AppendLine(strData)
        Next reg

        Dim sw As New StreamWriter(strFileName, False)
        sw.Write(strSB.ToString)
        sw.Close()
    End Sub

    Public Sub SaveXML(strFileName As String, lstRegisters As List(Of Interfaces.IBadgerRegister), strPartName As String, strProtocol As String, intSlaveId As Integer)

        Dim strSB As New StringBuilder
        Dim strData As String = ""

        strSB.AppendLine("<pmicDump version='1'>")
        ' Now() is turned into text in the current culture's date format, and the loader never
        ' reads the timestamp back.
        strSB.AppendLine("  <timestamp>" & Now() & "</timestamp>")
        strSB.AppendLine("  <generator>" & Assembly.GetExecutingAssembly().GetName().Name & "</generator>")
        strSB.AppendLine("  <target>")
        strSB.AppendLine("    <pmic model='" & strPartName & "'>")
        ' The bus line names two consecutive slave IDs: intSlaveId 8 gives slaveid0='0x8' and
        ' slaveid1='0x9'.
        Dim sSlaveId0 As String = Hex(intSlaveId)
        Dim sSlaveId1 As String = Hex(intSlaveId + 1)
        strSB.AppendLine("      <bus type='" & strProtocol & "' slaveid0='0x" & sSlaveId0 & "' slaveid1='0x" & sSlaveId1 & "' />")

        For Each reg As BadgerRegister In lstRegisters
            'check if noDoc is on
            If reg.IsNoDocRegister And gblnEnableNoDocProtect And Not clsGlobals.gblnSambaMode Then Continue For

            ' Values are written unpadded, so 7 gives value='0x7', and LoadXML depends on this
            ' attribute order.
            strData = "      <register address='0x" & Hex(reg.FullAddress) & "' value='0x" & Hex(reg.RegisterValue) & "' />"
            strSB.AppendLine(strData)
        Next reg

        strSB.AppendLine("    </pmic>")
        strSB.AppendLine("  </target>")
        strSB.AppendLine("</pmicDump>")

        Dim sw As New StreamWriter(strFileName, False)
        sw.Write(strSB.ToString)
        sw.Close()
    End Sub

    Public Sub SavePTE(strFileName As String, lstRegisters As List(Of Interfaces.IBadgerRegister))

        Dim strSB As New StringBuilder
        Dim strData As String = ""

        strData = "Command,Address_Offset,Data,Peripheral_Name,Mask"
        strSB.AppendLine(strData)

        ' Only the low byte of FullAddress goes into Address_Offset; the rest is carried by the
        ' peripheral name, which GetAddress_Data_PTE turns back into a base address. For example,
        ' &H1A05 is written as 0x05. The Command column always holds the literal PTE_Command, and
        ' Mask is the register's ReadMask in unpadded hex.
        For Each reg As BadgerRegister In lstRegisters
            'check if noDoc is on
            If reg.IsNoDocRegister And gblnEnableNoDocProtect And Not clsGlobals.gblnSambaMode Then Continue For

            '#PTE Command: 0(<Normal>) / 1(<Page_Select>) / 2(<CDC_Select>) / 3(<INCR_Addr>) /5(<DECR_Addr>) /6(<DELAY>) /7(<FLUSH>)
            strData = "PTE_Command,0x" & Hex(reg.FullAddress And &HFF).PadLeft(2, "0"c) _
                                             & ",0x" & Hex(reg.RegisterValue).PadLeft(2, "0"c) _
                                             & "," & reg.ParentPeripheralName _
                                             & ",0x" & Hex(reg.ReadMask)

            strSB.AppendLine(strData)
        Next reg

        Dim sw As New StreamWriter(strFileName, False)
        sw.Write(strSB.ToString)
        sw.Close()
    End Sub

    Public Sub SaveIPCat(strFileName As String, lstRegisters As List(Of Interfaces.IBadgerRegister), lstComments As List(Of String))

        Dim strSB As New StringBuilder
        Dim strData As String = ""

        'Register address offset;PMIC_NAME Rev# Register Name 
        'Enumeration; Register Field Name; Setting Name
        'EVERYTHING APART FROM THE REGISTERS UPTO THE HEADER ROW HAS TO START WITH A ';'
        If Not IsNothing(lstComments) Then
            ' No ';' is added here, so the caller's lines must already carry it. A Nothing list
            ' writes no comment block at all.
            For Each strComment As String In lstComments
                strSB.AppendLine(strComment)
            Next strComment
        End If
        'Now add the header
        strData = "Register, Address, Access, Reset Value, Read Value"
        ' The reader skips this header because it contains "ACCESS" after its first column.
        strSB.AppendLine(strData)


        ' The columns are name, address, access, default and value. The reader takes only column 1
        ' as the address and column 4 as the value, so this order must be kept. For example, a
        ' register at &H1A05 reading 7 writes ",0x1A05," and ends in ",0x7".
        For Each reg As BadgerRegister In lstRegisters
            'check if noDoc is on
            If reg.IsNoDocRegister And gblnEnableNoDocProtect And Not clsGlobals.gblnSambaMode Then Continue For

            '#SWName;Address;R/W;DefaultValue;Value
            strData = reg.Name _
                        & ",0x" & Hex(reg.FullAddress) _
                        & "," & reg.ReadWriteAttribute _
                        & ",0x" & Hex(reg.DefaultValueIPCAT) _
                        & ",0x" & Hex(reg.RegisterValue)
            strSB.AppendLine(strData)
        Next reg

        Dim sw As New StreamWriter(strFileName, False)
        sw.Write(strSB.ToString)
        sw.Close()
    End Sub

    ''' <summary>
    ''' Routes each format to its parser, with CSV and VI sharing one because both keep the address
    ''' and data in the first two columns. ALL, or any unlisted value, returns the empty dictionary
    ''' made here.
    ''' </summary>
    Public Function LoadFile(strFileName As String, _FileType As FileType) As Dictionary(Of Long, Integer)
        Dim lstAddDat As New Dictionary(Of Long, Integer)
        Select Case _FileType
            Case FileType.CSV
                Return GetAddress_Data(strFileName)
            Case FileType.XML
                Return LoadXML(strFileName)
            Case FileType.VI
                Return GetAddress_Data(strFileName)
            Case FileType.PTE
                Return GetAddress_Data_PTE(strFileName)
            Case FileType.IPCATCSV
                Return GetAddress_Data_IPCAT(strFileName)
        End Select
        Return lstAddDat
    End Function

    ''' <summary>
    ''' Reads the file line by line, removes every space rather than only the ends, and keeps only
    ''' non-empty lines, so "Address, Data" becomes "Address,Data".
    ''' </summary>
    Private Function LoadFileToList(ByVal strFileName) As List(Of String)
        Dim strList As New List(Of String)

        ' The not-found and load catches come ahead of IOException, which both derive from, so
        ' each gets its own message. After any of them the lines read so far are returned,
        ' possibly none, and the dictionary loaders return an empty dictionary for an empty list.
        ' Other exception types propagate to the caller.
        Try
            Using s As StreamReader = File.OpenText(strFileName)
                Dim strLine As String
                Do
                    strLine = s.ReadLine
                    If Not IsNothing(strLine) Then
                        strLine = strLine.Replace(" ", "")
                        If strLine.Length > 0 Then strList.Add(strLine)
                    End If
                Loop Until strLine Is Nothing
            End Using
        Catch ex As System.IO.FileNotFoundException
            MsgBox("File not found")
        Catch ex As System.IO.FileLoadException
            MsgBox("File load error" & vbCrLf & "Is the file open in another application?")

        Catch ex As System.IO.IOException
            MsgBox("File IO error" & vbCrLf & "Is the file open in another application?")
        End Try

        'Return the list
        Return strList
    End Function

#Region "XML HANDLING"
    ''' <summary>
    ''' Parses the layout SaveXML writes, reading each register element under /pmicDump/target/pmic
    ''' as a hex address and a hex value. A blank file name gives {0: -2} without touching the disk.
    ''' Any exception, including a malformed file or a repeated address, is shown and gives {0: -1}.
    ''' </summary>
    Private Function LoadXML(strFileName As String) As Dictionary(Of Long, Integer)
        Try
            If Len(Trim(strFileName)) <> 0 Then
                Dim xmlMain As New XmlDocument()
                ' Setting XmlResolver to Nothing stops Load from fetching external DTDs or
                ' entities named in the file.
                xmlMain.XmlResolver = Nothing
                xmlMain.Load(strFileName)

                Dim lstNodes As XmlNodeList = xmlMain.SelectNodes("/pmicDump/target/pmic/register")
                xmlMain = Nothing

                Dim lstRegAddVal As New Dictionary(Of Long, Integer)
                If lstNodes.Count <> 0 Then
                    For Each prntNode As XmlNode In lstNodes
                        ' Attributes are read by position, not by name, so the address must come
                        ' first and the value second, as SaveXML writes them. The 0x prefix is
                        ' removed before parsing.
                        Dim strAddressHex As String = prntNode.Attributes(0).InnerText.Replace("0x", "") 'Hex
                        Dim strDataHex As String = prntNode.Attributes(1).InnerText.Replace("0x", "") 'Hex

                        Dim lngAddressDec As Long = Convert.ToInt32(strAddressHex.Trim, 16)
                        ' Convert.ToInt16 with base 16 takes at most four hex digits, and values
                        ' from 8000 up come back negative. For example, "FF" gives 255 but "FFFF"
                        ' gives -1.
                        Dim intDataDec As Integer = Convert.ToInt16(strDataHex.Trim, 16)
                        ' Dictionary.Add throws when an address is already present, which lands in
                        ' the catch, so one repeated register makes the whole load return {0: -1}.
                        lstRegAddVal.Add(lngAddressDec, intDataDec)
                    Next
                End If

                Return lstRegAddVal
            Else
                Dim lstRegAddVal As New Dictionary(Of Long, Integer)
                ' Key 0 with value -2 marks a blank file name, kept apart from -1, which marks a
                ' failed load.
                lstRegAddVal.Add(0, -2)
                Return lstRegAddVal
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Dim lstRegAddVal As New Dictionary(Of Long, Integer)
            lstRegAddVal.Add(0, -1)
            Return lstRegAddVal
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Reads CSV and VI dumps, taking column 0 as the hex address and column 1 as the hex data and
    ''' ignoring further columns such as the VI names. For example, the VI row "01A05,07,..." adds
    ''' key 6661 with value 7. An empty file, or one LoadFileToList could not open, gives an empty
    ''' dictionary. A bad row or a repeated address gives {0: -1}.
    ''' </summary>
    Public Function GetAddress_Data(strFileName As String) As Dictionary(Of Long, Integer)
        Try
            Dim lstFile As List(Of String) = LoadFileToList(strFileName)
            If lstFile.Count = 0 Then Return New Dictionary(Of Long, Integer)

            Dim arrData As String()

            Dim lstAddDat As New Dictionary(Of Long, Integer)
            For intLine As Integer = 0 To lstFile.Count - 1
                If lstFile(intLine).ToString.StartsWith(";") Or lstFile(intLine).ToString.StartsWith("#") Then Continue For
                ' These words match the CSV header and both VI header rows. They are looked for ahead
                ' of the register name (VI column 3), since names such as PMIC_COST_SAVING hold them.
                Dim strHead As String = String.Join(",", lstFile(intLine).Split(","c).Take(3)).ToUpper
                If strHead.Contains("ADDRESS") Or
                    strHead.Contains("PMIC") Or
                    strHead.Contains("STRING") Then Continue For

                'Some file formats have a row count which I ignore
                arrData = lstFile(intLine).ToString.Split(","c)

                Dim lngAddress As Long = Convert.ToInt32(arrData(0), 16)
                Dim intData As Integer = Convert.ToInt16(arrData(1), 16)

                lstAddDat.Add(lngAddress, intData)
            Next intLine

            Return lstAddDat
        Catch ex As Exception
            MsgBox(ex.Message)
            Dim lstAddDat As New Dictionary(Of Long, Integer)
            lstAddDat.Add(0, -1)
            Return lstAddDat
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds full addresses from PTE rows. After "0x" is stripped, column 1 is the low-byte
    ''' offset, column 2 the data and column 3 the peripheral name, which clsPeripheralNames maps to
    ''' a base address. A line is skipped as a header if any of its text holds ADDRESS, MASK or
    ''' PERIPHERAL.
    ''' </summary>
    Public Function GetAddress_Data_PTE(strFileName As String) As Dictionary(Of Long, Integer)
        Try
            Dim lstFile As List(Of String) = LoadFileToList(strFileName)
            If lstFile.Count = 0 Then Return New Dictionary(Of Long, Integer)

            Dim arrData As String()

            Dim lstAddDat As New Dictionary(Of Long, Integer)

            'Get a new instance of the periperals
            Dim prnNames As New clsPeripheralNames
            For intLine As Integer = 0 To lstFile.Count - 1
                If lstFile(intLine).ToString.StartsWith(";") Or lstFile(intLine).ToString.StartsWith("#") Then Continue For
                If lstFile(intLine).ToUpper.Contains("ADDRESS") Or
                    lstFile(intLine).ToUpper.Contains("MASK") Or
                    lstFile(intLine).ToUpper.Contains("PERIPHERAL") Then Continue For

                'Some file formats have a row count which I ignore
                Dim strLine As String = lstFile(intLine).ToString
                strLine = strLine.Replace("0x", "")
                arrData = strLine.Split(","c)

                'Get the base address from the name
                Dim lngBaseAddress As Long = prnNames.GetPeripheralAddressFromName(arrData(3).Trim)

                Dim intAddressOffset As Integer = Convert.ToInt16(arrData(1), 16)
                Dim intData As Integer = Convert.ToInt16(arrData(2), 16)

                ' Base and offset are combined with Or, so the offset fills the low byte that
                ' SavePTE kept. For example, base &H1A00 Or offset &H05 gives &H1A05.
                Dim lngTotalAddress As Long = lngBaseAddress Or intAddressOffset
                lstAddDat.Add(lngTotalAddress, intData)
            Next intLine

            Return lstAddDat
        Catch ex As Exception
            MsgBox(ex.Message)
            Dim lstAddDat As New Dictionary(Of Long, Integer)
            lstAddDat.Add(0, -1)
            Return lstAddDat
        End Try
    End Function

    ''' <summary>
    ''' Reads IPCAT dumps, taking column 1 as the address and column 4 as the read value. Both are
    ''' hex with a 0x prefix, which Convert accepts with base 16, so no stripping is needed. The
    ''' access and reset columns are ignored.
    ''' </summary>
    Public Function GetAddress_Data_IPCAT(strFileName As String) As Dictionary(Of Long, Integer)
        Try
            Dim lstFile As List(Of String) = LoadFileToList(strFileName)
            If lstFile.Count = 0 Then Return New Dictionary(Of Long, Integer)

            Dim arrData As String()

            Dim lstAddDat As New Dictionary(Of Long, Integer)
            For intLine As Integer = 0 To lstFile.Count - 1
                If lstFile(intLine).ToString.StartsWith(";") Or
                    lstFile(intLine).ToString.StartsWith("#") Then Continue For
                ' These words match the header written by SaveIPCat. They are looked for after the
                ' register name (column 0), since names such as PERPH_RESET_CTL1 hold them.
                Dim strHead As String = lstFile(intLine).Substring(lstFile(intLine).IndexOf(","c) + 1).ToUpper
                ' When a line has no comma, IndexOf gives -1, so the whole line is tested.
                If strHead.Contains("REGISTER") Or
                    strHead.Contains("ACCESS") Or
                    strHead.Contains("RESET") Then Continue For

                'Some file formats have a row count which I ignore
                arrData = lstFile(intLine).ToString.Split(","c)

                Dim lngAddress As Long = Convert.ToInt32(arrData(1), 16)
                Dim intData As Integer = Convert.ToInt16(arrData(4), 16)

                lstAddDat.Add(lngAddress, intData)
            Next intLine

            Return lstAddDat
        Catch ex As Exception
            MsgBox(ex.Message)
            Dim lstAddDat As New Dictionary(Of Long, Integer)
            lstAddDat.Add(0, -1)
            Return lstAddDat
        End Try
    End Function

    ''' <summary>
    ''' Reads pairs of hex values, Tx from column 0 and Rx from column 1, into two-element Integer
    ''' arrays in file order. Lines holding RX or TX anywhere are treated as headers. Problems are
    ''' reported inside the list itself: an empty file gives one array {-1}, and an exception gives
    ''' one array {0, -1}.
    ''' </summary>
    Public Function Get_VOOC_Data(strFileName As String) As ArrayList
        Try
            Dim lstFile As List(Of String) = LoadFileToList(strFileName)
            If lstFile.Count = 0 Then
                Dim lstRegAddVal As New ArrayList
                Dim arrLine1 As Integer() = New Integer() {-1}
                lstRegAddVal.Add(arrLine1)
                Return lstRegAddVal
            End If

            Dim arrData As String()

            Dim lstAddDat As New ArrayList

            For intLine As Integer = 0 To lstFile.Count - 1
                If lstFile(intLine).ToString.StartsWith(";") Or lstFile(intLine).ToString.StartsWith("#") Then Continue For
                If lstFile(intLine).ToUpper.Contains("RX") Or
                    lstFile(intLine).ToUpper.Contains("TX") Then Continue For

                'Some file formats have a row count which I ignore
                arrData = lstFile(intLine).ToString.Split(","c)

                Dim intTx As Integer = Convert.ToInt16(arrData(0), 16)
                Dim intRx As Integer = Convert.ToInt16(arrData(1), 16)

                ' A new array is made for each row because the ArrayList stores references, and
                ' reusing one array would make every entry show the last row.
                Dim arrData2(1) As Integer : arrData2(0) = intTx : arrData2(1) = intRx
                lstAddDat.Add(arrData2)
            Next intLine

            Return lstAddDat

        Catch ex As Exception
            MsgBox(ex.Message)
            Dim lstRegAddVal As New ArrayList
            Dim arrLine1 As Integer() = New Integer() {0, -1}
            lstRegAddVal.Add(arrLine1)
            Return lstRegAddVal
        End Try
    End Function

    ''' <summary>
    ''' The VI, XML and PTE headers are upper-cased and have their spaces removed to match the
    ''' space-free lines from LoadFileToList, and the first line that starts with a header decides.
    ''' For example, "&lt;pmicDump version='1'&gt;" becomes "&lt;PMICDUMPVERSION='1'&gt;", which
    ''' starts with "&lt;PMICDUMPVERSION=". Only CSV, VI, XML and PTE are tested, and a file with no
    ''' match, or one that could not be read, is reported as CSV.
    ''' </summary>
    Public Function FindDumpFileType(strFileName As String) As FileType
        Dim lstFile As List(Of String) = LoadFileToList(strFileName)
        For Each str As String In lstFile
            If str.ToUpper.StartsWith("Address, Data".ToUpper) Then Return FileType.CSV
            If str.ToUpper.StartsWith("5 Byte Address,Data,Peripheral Name,Offset Name".ToUpper.Replace(" ", "")) Then Return FileType.VI
            If str.ToUpper.StartsWith("<pmicDump version=".ToUpper.Replace(" ", "")) Then Return FileType.XML

            If str.ToUpper.StartsWith("Command,Address_Offset,Data,Peripheral_Name,Mask".ToUpper.Replace(" ", "")) Then Return FileType.PTE
        Next

        Return FileType.CSV
    End Function

    ''' <summary>
    ''' Reads a hex listing in which each non-empty line is split on spaces: the first token is the
    ''' row's start address and the next sixteen are data bytes. It returns one two-element String
    ''' array per byte, holding the "&amp;h" address and the "&amp;h" data. For example, the row
    ''' "0100 AA BB ..." gives ("&amp;h100","&amp;hAA") and then ("&amp;h101","&amp;hBB"). A blank
    ''' name gives one Integer array {-2, 0}. An exception, such as a row with fewer than seventeen
    ''' tokens, gives {-1, 0}.
    ''' </summary>
    Private Function GetDataFromFileHex(strFileName As String) As ArrayList
        Try
            If Len(Trim(strFileName)) <> 0 Then
                Dim tx As StreamReader

                tx = File.OpenText(strFileName)

                Dim i As Integer
                Dim strTemp As String
                Dim arrStr() As String
                Dim lstRegAddVal As New ArrayList
                Dim strAddress = ""

                Dim lstEachRowString As New ArrayList

                While tx.Peek >= 0
                    i += 1
                    strTemp = tx.ReadLine
                    If strTemp.Length > 0 Then
                        arrStr = strTemp.Split(" "c)
                        lstEachRowString.Add(arrStr)
                    End If
                End While

                tx.Close()

                For Each arrData As Object In lstEachRowString
                    'Configure the strAddress
                    Dim intRowStartAddress = CInt(Val("&h" & arrData(0)) And &HFFFF)
                    Dim str16BitAddress As String
                    For i1 = 1 To 16
                        ' PadLeft only ensures two digits, so 5 gives "&h05" while 256 keeps its
                        ' full width as "&h100".
                        str16BitAddress = "&h" & Hex(intRowStartAddress + i1 - 1).ToString.PadLeft(2, "0"c)
                        Dim str8Data As String = "&h" & arrData(i1)
                        Dim arrData2(1) As String : arrData2(0) = str16BitAddress.Trim : arrData2(1) = str8Data.Trim
                        lstRegAddVal.Add(arrData2)
                    Next
                Next

                Return lstRegAddVal
            Else
                Dim arrLine1(1) As Integer
                arrLine1(0) = -2
                Dim lstRegAddVal As New ArrayList
                lstRegAddVal.Add(arrLine1)
                Return lstRegAddVal
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Dim arrLine1(1) As Integer
            arrLine1(0) = -1
            Dim lstRegAddVal As New ArrayList
            lstRegAddVal.Add(arrLine1)
            Return lstRegAddVal
        End Try
    End Function


End Class
