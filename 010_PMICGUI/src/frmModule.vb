Imports BadgerInterfaces.Interfaces
Imports ModuleRegs
Imports PMICGUI_Common_Library
Imports PMICGUI_Controller
Imports PMICGUI_Encoding_Library
Imports PMICGUIControls
Imports PMICGUIControls.BadgerControls

''' <summary>
''' The window of one module. Its Name is the module form name the controller and clsBadgerMain
''' match on. It shows the module's register map in a grid, holds one of each Badger input control
''' bound to two read-write registers and two status controls bound to a status register, and moves
''' the map over the bus wrapper it is given: read, write, dumps and sequencer scripts.
''' </summary>
Public Class frmModule
    Inherits Form
    Implements IPMICGUI_Form, clsBadgerIF.IPMICGUI_Form_Dict

    ''' <summary>
    ''' Register map from GetModuleRegisters. Its order sets the grid rows and the read and write
    ''' order. Its first register is the one ShowRegisters passes to the controller and the one
    ''' SaveDump takes the high address bits from.
    ''' </summary>
    Private _lstRegs As List(Of IBadgerRegister)
    ''' <summary>
    ''' Built over _lstRegs. GetField reads register values by address through it, and LoadDump
    ''' writes them through it.
    ''' </summary>
    Private _objUpdates As clsRegisterUpdates
    ''' <summary>
    ''' GetModuleRegisters fills this through its ByRef argument with a setter for the module's
    ''' loaded flag; OnLoad calls it with True and OnFormClosed with False.
    ''' </summary>
    Private _setLoaded As Action(Of Boolean)
    ''' <summary>
    ''' Maps a full address to its grid row; when two registers share an address, the first row
    ''' added keeps the entry.
    ''' </summary>
    Private ReadOnly _dictGrid As New Dictionary(Of Long, Integer)
    ''' <summary>
    ''' Keyed by control Name, so the constructor can find each control with Controls.Find and reach
    ''' the txtValue setup as _dictProps("txtValue").
    ''' </summary>
    Private ReadOnly _dictProps As New Dictionary(Of String, clsBadgerIF.IBadgerControlProps)
    ''' <summary>
    ''' Starts empty, and lblChecksum stays blank until GUIChecksum is first set.
    ''' </summary>
    Private _strChecksum As String = ""
    Public ReadOnly Bus As CommunicationProtocol

    ''' <summary>
    ''' Rows come only from the constructor, because users can neither add rows nor edit cells.
    ''' </summary>
    Public ReadOnly grdRegisters As New DataGridView With {.Name = "grdRegisters", .Location = New Point(10, 10), .Size = New Size(330, 540),
        .AllowUserToAddRows = False, .ReadOnly = True, .RowHeadersVisible = False, .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left}
    Public ReadOnly optBin As New RadioButton With {.Name = "optBin", .Text = "Bin", .Location = New Point(350, 10), .Width = 55}
    Public ReadOnly optDec As New RadioButton With {.Name = "optDec", .Text = "Dec", .Location = New Point(410, 10), .Width = 55}
    ''' <summary>
    ''' Hex is checked in the initializer, before the constructor attaches the format handlers, so
    ''' this starting choice does not trigger ShowRegisters.
    ''' </summary>
    Public ReadOnly optHex As New RadioButton With {.Name = "optHex", .Text = "Hex", .Location = New Point(470, 10), .Width = 55, .Checked = True}
    Public ReadOnly lblChecksum As New Label With {.Name = "lblChecksum", .Location = New Point(540, 14), .AutoSize = True}
    Public ReadOnly lblRegBit As New Label With {.Name = "lblRegBit", .Location = New Point(350, 75), .AutoSize = True}
    Public ReadOnly lblScript As New Label With {.Name = "lblScript", .Location = New Point(350, 100), .AutoSize = True}
    Public ReadOnly tcMain As New TabControl With {.Name = "tabMain", .Location = New Point(350, 130), .Size = New Size(570, 420)}
    Public ReadOnly tabSettings As New TabPage With {.Name = "tabSettings", .Text = "Settings"}
    Public ReadOnly tabStatus As New TabPage With {.Name = "tabStatus", .Text = "Status"}

    ''' <summary>
    ''' Its Tag becomes the caption of the docked lblMode that the constructor adds; its radio
    ''' buttons sit below that label.
    ''' </summary>
    Public ReadOnly pnlMode As New BadgerPanel With {.Name = "pnlMode", .Location = New Point(10, 10), .Size = New Size(160, 125), .BorderStyle = BorderStyle.FixedSingle}
    Public ReadOnly lblMode As New Label With {.Name = "lblMode", .Dock = DockStyle.Top}
    ''' <summary>
    ''' Four slots, indexes 0 to 3, one for each value of the two-bit mode field; the constructor
    ''' creates the buttons.
    ''' </summary>
    Public ReadOnly optMode(3) As BadgerRadioButton
    ''' <summary>
    ''' A maximum of 7 covers every value of the three-bit Level field, bits 5:3.
    ''' </summary>
    Public ReadOnly trkLevel As New BadgerTrackBar With {.Name = "trkLevel", .Location = New Point(190, 10), .Width = 200, .Maximum = 7}
    Public ReadOnly chkEnable As New BadgerCheckBox With {.Name = "chkEnable", .Location = New Point(190, 70), .Width = 200}
    Public ReadOnly lblValue As New Label With {.Name = "lblValue", .Location = New Point(190, 110), .Width = 100}
    Public ReadOnly txtValue As New BadgerTextBox With {.Name = "txtValue", .Location = New Point(300, 108), .Width = 120}
    Public ReadOnly lblSelect As New Label With {.Name = "lblSelect", .Location = New Point(190, 145), .Width = 100}
    Public ReadOnly cboSelect As New BadgerComboBox With {.Name = "cboSelect", .Location = New Point(300, 143), .Width = 120, .DropDownStyle = ComboBoxStyle.DropDownList}
    Public ReadOnly lblStatus As New BadgerStatusLabel With {.Name = "lblStatus", .Location = New Point(10, 10), .Width = 300}
    Public ReadOnly chkStatus As New BadgerStatusCheckBox With {.Name = "chkStatus", .Location = New Point(10, 40), .Width = 300}

    ''' <summary>
    ''' strFormName is the module form name the controller knows (frmRGB, frmCharger, ...).
    ''' </summary>
    Public Sub New(strFormName As String, objBus As CommunicationProtocol)
        ' The controller and clsBadgerMain match the form by Name, so Name is set from the
        ' argument exactly as given, case included.
        Name = strFormName
        Text = strFormName
        Bus = objBus
        Size = New Size(940, 600)
        ' For an unknown name GetModuleRegisters returns Nothing and leaves _setLoaded unset, so
        ' the constructor stops at the next line before any control is built.
        _lstRegs = GetModuleRegisters(strFormName, _setLoaded)
        If _lstRegs Is Nothing Then Throw New ArgumentException("Unknown module form: " & strFormName)
        _objUpdates = New clsRegisterUpdates(_lstRegs)

        ' Column 0 holds the bare hex address the controller reads back; DictGrid points each
        ' address at its first row.
        grdRegisters.Columns.Add("Address", "Address")
        grdRegisters.Columns.Add("Value", "Value")
        For Each reg As IBadgerRegister In _lstRegs
            ' Hex gives uppercase digits with no prefix, so address &H1A40 shows as "1A40"; the
            ' value cells stay empty until ShowRegisters runs on load.
            Dim intRow As Integer = grdRegisters.Rows.Add(Hex(reg.FullAddress), "")
            If Not _dictGrid.ContainsKey(reg.FullAddress) Then _dictGrid.Add(reg.FullAddress, intRow)
        Next

        Dim intButton As Integer = 0
        For Each btn As Button In {New Button With {.Text = "Read"}, New Button With {.Text = "Write"}, New Button With {.Text = "Save dump"},
                                   New Button With {.Text = "Load dump"}, New Button With {.Text = "Run script"}}
            ' Places the five buttons in a row 95 pixels apart, at x = 350, 445, 540, 635 and 730,
            ' each 90 pixels wide.
            btn.Location = New Point(350 + 95 * intButton, 40)
            btn.Width = 90
            Controls.Add(btn)
            ' Button_Click tells the buttons apart by their Text, so renaming a caption here also
            ' needs the matching case changed there.
            AddHandler btn.Click, AddressOf Button_Click
            intButton += 1
        Next
        Controls.AddRange({grdRegisters, optBin, optDec, optHex, lblChecksum, lblRegBit, lblScript, tcMain})
        tcMain.TabPages.AddRange({tabSettings, tabStatus})
        pnlMode.Controls.Add(lblMode)
        For i As Integer = 0 To 3
            ' The names optMode0 to optMode3 are the _dictProps keys used below; the buttons stack
            ' 24 pixels apart from y = 25, under the caption label.
            optMode(i) = New BadgerRadioButton With {.Name = "optMode" & i, .Location = New Point(10, 25 + 24 * i)}
            pnlMode.Controls.Add(optMode(i))
        Next
        tabSettings.Controls.AddRange({pnlMode, trkLevel, chkEnable, lblValue, txtValue, lblSelect, cboSelect})
        tabStatus.Controls.AddRange({lblStatus, chkStatus})

        ' The input controls share the first read-write register (bits 7:6, 5:3, 2 and 1:0); the
        ' text box takes the whole second one. A map with fewer than two read-write registers
        ' lends its first registers instead. The status controls take a read-only register.
        Dim lstRW As List(Of IBadgerRegister) = _lstRegs.FindAll(Function(r) r.ReadWriteAttribute = AccessType.RW)
        ' With this fallback, reg1 and reg2 are simply the first two registers of the map,
        ' whatever their access, so the map needs at least two registers.
        If lstRW.Count < 2 Then lstRW = _lstRegs
        Dim reg1 As IBadgerRegister = lstRW(0)
        Dim reg2 As IBadgerRegister = lstRW(1)
        ' The status register is the first read-only register that is neither input register.
        ' Without one, the last register of the map is used, and that register can be reg1 or
        ' reg2.
        Dim regStatus As IBadgerRegister = _lstRegs.Find(Function(r) r.ReadWriteAttribute = AccessType.R AndAlso r IsNot reg1 AndAlso r IsNot reg2)
        If regStatus Is Nothing Then regStatus = _lstRegs(_lstRegs.Count - 1)

        ' The panel and its four radio buttons describe the same field, bits 7:6, and each
        ' button's index is the field value it stands for, 0 to 3.
        AddProps(pnlMode, "Mode", reg1.FullAddress, 7, 2)
        For i As Integer = 0 To 3
            AddProps(optMode(i), "Mode " & i, reg1.FullAddress, 7, 2, i)
        Next
        AddProps(trkLevel, "Level", reg1.FullAddress, 5, 3)
        ' The check box gets index 1, which ApplyProps sets as its SettingIndex.
        AddProps(chkEnable, "Enable", reg1.FullAddress, 2, 1, 1)
        ' Two bits, 1:0, give the combo box four items once ApplyProps fills it.
        AddProps(cboSelect, "Select", reg1.FullAddress, 1, 2)
        AddProps(txtValue, "Voltage", reg2.FullAddress, 7, 8)
        ' Set after AddProps has stored the entry and before ApplyProps copies these four values
        ' onto the text box.
        With _dictProps("txtValue")
            .DataType = clsEncoding.EncodingType.mygeneric
            .Exponent = 10
            .Unit = "V"
            .FormatString = "0.00"
        End With
        ' Both status controls read regStatus: the label shows the whole byte, and the check box
        ' shows only bit 7.
        AddProps(lblStatus, "Status", regStatus.FullAddress, 7, 8)
        AddProps(chkStatus, "Status bit 7", regStatus.FullAddress, 7, 1)

        ' frmCharger's controls take these properties from GetBadgerMain on load; every other
        ' form sets them here.
        If Name.ToUpper <> "frmCharger".ToUpper Then
            For Each kv In _dictProps
                ' Each key is searched for recursively inside the tab control, which reaches the
                ' radio buttons inside pnlMode; the first match is taken.
                ApplyProps(tcMain.Controls.Find(kv.Key, True)(0), kv.Value)
            Next
        End If

        ' The track bar writes its SettingIndex, so its position is copied there before the write.
        AddHandler trkLevel.ValueChanged, Sub() trkLevel.SettingIndex = CByte(trkLevel.Value)
        ' Switching base raises CheckedChanged on both the old and the new button;
        ' Format_CheckedChanged acts only for the checked one, so the grid is redrawn once.
        AddHandler optBin.CheckedChanged, AddressOf Format_CheckedChanged
        AddHandler optDec.CheckedChanged, AddressOf Format_CheckedChanged
        AddHandler optHex.CheckedChanged, AddressOf Format_CheckedChanged
    End Sub

    ''' <summary>
    ''' Dictionary.Add throws on a repeated control Name. The part family is the global part name at
    ''' construction time, not at load.
    ''' </summary>
    Private Sub AddProps(ctl As Control, strText As String, lngRegister As Long, bytStartingBit As Byte, bytNumOfBits As Byte, Optional intIndex As Integer = 0)
        _dictProps.Add(ctl.Name, New clsBadgerIF.BadgerControlProps With {.Text = strText, .Register = lngRegister, .StartingBit = bytStartingBit,
                       .NumOfBits = bytNumOfBits, .Index = intIndex, .PartFamilyList = clsGlobals.gstrPartName})
    End Sub

    ''' <summary>
    ''' Binds a control to its register bits and gives it its caption, as GetBadgerMain does for
    ''' frmCharger.
    ''' </summary>
    Private Sub ApplyProps(ctl As Object, p As clsBadgerIF.IBadgerControlProps)
        ' ctl is Object, so these members are bound by name at run time, and a control that lacks
        ' one throws a MissingMemberException here.
        ctl.PartFamilyList = p.PartFamilyList
        ctl.Register = p.Register
        ctl.StartingBit = p.StartingBit
        ctl.NumOfBits = p.NumOfBits
        Dim bctl As New clsBadgerControls
        ' The first matching case wins. Every control type not named below, such as the radio
        ' buttons, the track bar and both check boxes, takes the Else branch.
        Select Case True
            Case TypeOf ctl Is BadgerPanel
                ' Tag must be set before SetCaption, which gives the docked label the Tag's text.
                ctl.Tag = p.Text
                bctl.SetCaption(ctl)
            Case TypeOf ctl Is BadgerTextBox
                bctl.GetLabelControl(ctl, ctl.Parent).Text = p.Text
                ctl.DataType = p.DataType
                ctl.FormatString = p.FormatString
                ctl.Unit = p.Unit
                ' BitWidth repeats the field width, which is 8 for the whole-register txtValue.
                ctl.BitWidth = p.NumOfBits
                ctl.Exponent = p.Exponent
                ctl.Sign = p.Sign
            Case TypeOf ctl Is BadgerComboBox
                bctl.GetLabelControl(ctl, ctl.Parent).Text = p.Text
                ' Comes after NumOfBits is set above, because the item count is taken from it.
                PopulateBadgerLabels_Combos(ctl)
            Case TypeOf ctl Is BadgerStatusLabel
            ' The status label gets no caption here; ShowRegisters writes its text.
            Case Else
                ctl.Text = p.Text
                ctl.SettingIndex = p.Index
        End Select
    End Sub

    ''' <summary>
    ''' On load the module counts as loaded for the controller, and clsBadgerMain is built anew
    ''' from this form's controls for the part.
    ''' </summary>
    Protected Overrides Sub OnLoad(e As EventArgs)
        ' The loaded flag is set before clsBadgerMain is rebuilt, and ShowRegisters runs last so
        ' the grid is filled using the final setup.
        MyBase.OnLoad(e)
        _setLoaded(True)
        clsBadgerMain.InvalidateBadgerMain(Name)
        clsBadgerMain.GetBadgerMain(Me, clsGlobals.gblnSambaMode, clsGlobals.gstrPartName)
        ShowRegisters()
    End Sub

    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        ' Cleared before the base call raises FormClosed.
        _setLoaded(False)
        MyBase.OnFormClosed(e)
    End Sub

    Private Sub Format_CheckedChanged(sender As Object, e As EventArgs)
        If CType(sender, RadioButton).Checked Then ShowRegisters()
    End Sub

    Private Sub Button_Click(sender As Object, e As EventArgs)
        ' Matched against the button captions set in the constructor; any other text does nothing.
        Select Case CType(sender, Button).Text
            Case "Read" : ReadRegisters()
            Case "Write" : WriteRegisters()
            Case "Save dump"
                Using dlg As New SaveFileDialog With {.Filter = New clsDump().GetFilter(clsDump.FileType.ALL)}
                    If dlg.ShowDialog(Me) = DialogResult.OK Then SaveDump(dlg.FileName)
                End Using
            Case "Load dump"
                Using dlg As New OpenFileDialog With {.Filter = New clsDump().GetFilter(clsDump.FileType.ALL)}
                    If dlg.ShowDialog(Me) = DialogResult.OK Then LoadDump(dlg.FileName)
                End Using
            Case "Run script"
                ' This dialog has no filter, so any file can be picked as a script.
                Using dlg As New OpenFileDialog
                    If dlg.ShowDialog(Me) = DialogResult.OK Then RunScript(dlg.FileName)
                End Using
        End Select
    End Sub

    ''' <summary>
    ''' The controller rewrites the grid in the chosen base and the checksum; with gblnRead set it
    ''' changes no register. The status controls then show their bits.
    ''' </summary>
    Public Sub ShowRegisters()
        ' gblnRead is saved, forced True for the controller call and then restored, so a refresh
        ' never writes registers, whatever the flag held before.
        Dim blnRead As Boolean = clsGlobals.gblnRead
        clsGlobals.gblnRead = True
        ' Passes the first register as a whole byte, bits 7:0, with value 0.
        clsPMIC_GUI_Controller.GetPMICGUIController().UIControlChange(Me, _lstRegs(0).FullAddress, 7, 8, 0)
        clsGlobals.gblnRead = blnRead
        ' Shown in decimal whatever base the grid uses.
        lblStatus.Text = GetField(lblStatus.Register, lblStatus.StartingBit, lblStatus.NumOfBits).ToString
        ' The width is forced to 1 here, so only bit 7 counts, whatever NumOfBits holds.
        chkStatus.Checked = GetField(chkStatus.Register, chkStatus.StartingBit, 1) = 1
    End Sub

    ''' <summary>
    ''' The field runs down from its starting bit: (7, 2) is bits 7:6.
    ''' </summary>
    Private Function GetField(lngRegister As Long, bytStartingBit As Byte, bytNumOfBits As Byte) As Integer
        ' Example: a value of &HB4 with start 5 and width 3 gives a shift of 5 + 1 - 3 = 3. Then
        ' &HB4 >> 3 = 22, and 22 And 7 = 6, which is the bits 110 at 5:3.
        Return (_objUpdates.GetBadgerRegisterValueFromAddress(lngRegister) >> (bytStartingBit + 1 - bytNumOfBits)) And ((1 << bytNumOfBits) - 1)
    End Function

    ''' <summary>
    ''' Reads every register of the module through the bus into the map, then shows them.
    ''' </summary>
    Public Sub ReadRegisters()
        For Each reg As IBadgerRegister In _lstRegs
            Dim bytData() As Byte = Bus.ReadByte(reg)
            ' Only the first byte returned is kept; Nothing or an empty array leaves the
            ' register's value as it was.
            If bytData IsNot Nothing AndAlso bytData.Length > 0 Then reg.RegisterValue = bytData(0)
        Next
        ShowRegisters()
    End Sub

    ''' <summary>
    ''' Writes every register of the module from the map through the bus.
    ''' </summary>
    Public Sub WriteRegisters()
        ' Every register is written in map order, read-only ones included, whether or not it has
        ' changed.
        For Each reg As IBadgerRegister In _lstRegs
            Bus.WriteByte(reg)
        Next
    End Sub

    ''' <summary>
    ''' A file named .xml gets the XML dump, any other the CSV dump.
    ''' </summary>
    Public Sub SaveDump(strFileName As String)
        Dim objDump As New clsDump
        ' The extension check ignores case, so "dump.Xml" is saved as XML.
        If strFileName.ToUpper.EndsWith(".XML") Then
            ' The last argument is the first register's address shifted right by 16, so &H21A40
            ' gives 2.
            objDump.SaveXML(strFileName, _lstRegs, clsGlobals.gstrPartName, clsGlobals.gProtocolTypeSelected.ToString, CInt(_lstRegs(0).FullAddress >> 16))
        Else
            objDump.SaveCSV(strFileName, _lstRegs)
        End If
    End Sub

    ''' <summary>
    ''' Reads a dump of the type its content shows into the map; the readers' error entries
    ''' (negative values) are left out.
    ''' </summary>
    Public Sub LoadDump(strFileName As String)
        Dim objDump As New clsDump
        ' Each entry pairs a register address with its value, and the entries are applied in the
        ' order the reader returns them.
        For Each kv In objDump.LoadFile(strFileName, objDump.FindDumpFileType(strFileName))
            If kv.Value >= 0 Then _objUpdates.UpdateBadgerRegister(kv.Key, kv.Value)
        Next
        ' The grid and status controls show the loaded values, but nothing reaches the bus until
        ' Write is clicked.
        ShowRegisters()
    End Sub

    ''' <summary>
    ''' Runs a text file of sequencer commands through the bus and shows the values it read.
    ''' </summary>
    Public Function RunScript(strFileName As String) As List(Of Long)
        ' Every line of the file is one command. When Seq_Run returns Nothing, an empty list
        ' stands in, so the label and the return value still work.
        Dim lstValues As List(Of Long) = If(Bus.Seq_Run(IO.File.ReadAllLines(strFileName).ToList), New List(Of Long))
        ' Values are joined as hex without a prefix, so 26 and 255 show as "1A, FF".
        lblScript.Text = "Script read: " & String.Join(", ", lstValues.Select(Function(v) Hex(v)))
        Return lstValues
    End Function

    ''' <summary>
    ''' A combo box offers every index of its field.
    ''' </summary>
    Public Sub PopulateBadgerLabels_Combos(ctl As Control) Implements clsBadgerIF.IPMICGUI_Form_Dict.PopulateBadgerLabels_Combos
        If TypeOf ctl Is BadgerComboBox Then
            Dim cbo As BadgerComboBox = ctl
            cbo.Items.Clear()
            ' A two-bit field gives items "0" to "3", and a zero-bit field still gets one item,
            ' "0".
            For i As Integer = 0 To (1 << cbo.NumOfBits) - 1
                cbo.Items.Add(i.ToString)
            Next
        End If
    End Sub

    Public Function GetBadgerControlProperties_Dict() As Dictionary(Of String, clsBadgerIF.IBadgerControlProps) Implements clsBadgerIF.IPMICGUI_Form_Dict.GetBadgerControlProperties_Dict
        ' Returns the live dictionary, so changes a caller makes reach this form's setup.
        Return _dictProps
    End Function

    Public ReadOnly Property Form_Name As String Implements IPMICGUI_Form.Form_Name
        Get
            Return Name
        End Get
    End Property

    Public ReadOnly Property TabMain As TabControl Implements IPMICGUI_Form.TabMain
        Get
            Return tcMain
        End Get
    End Property

    Public ReadOnly Property RegBitMouseMoveLabel As Label Implements IPMICGUI_Form.RegBitMouseMoveLabel
        Get
            Return lblRegBit
        End Get
    End Property

    Public Property GUIChecksum As String Implements IPMICGUI_Form.GUIChecksum
        Get
            Return _strChecksum
        End Get
        Set(value As String)
            _strChecksum = value
            ' Each time the value is set, the label shows it after the word Checksum.
            lblChecksum.Text = "Checksum " & value
        End Set
    End Property

    Public ReadOnly Property DictGrid As Dictionary(Of Long, Integer) Implements IPMICGUI_Form.DictGrid
        Get
            ' The same dictionary the constructor filled, mapping each address to its first row.
            Return _dictGrid
        End Get
    End Property

    Public ReadOnly Property RadioBin As RadioButton Implements IPMICGUI_Form.RadioBin
        Get
            Return optBin
        End Get
    End Property

    Public ReadOnly Property RadioDec As RadioButton Implements IPMICGUI_Form.RadioDec
        Get
            Return optDec
        End Get
    End Property

    Public ReadOnly Property RadioHex As RadioButton Implements IPMICGUI_Form.RadioHex
        Get
            Return optHex
        End Get
    End Property

    Public ReadOnly Property GridRegs As DataGridView Implements IPMICGUI_Form.GridRegs
        Get
            Return grdRegisters
        End Get
    End Property

    ''' <summary>
    ''' The register map of each module form the controller knows, and the setter of that module's
    ''' loaded flag. Nothing for any other name.
    ''' </summary>
    Private Shared Function GetModuleRegisters(strFormName As String, ByRef setLoaded As Action(Of Boolean)) As List(Of IBadgerRegister)
        ' ToUpper on both sides makes the name match case-insensitive. Each case sets the setter
        ' for that module's own loaded flag and returns the list from its GetRegs().
        Select Case strFormName.ToUpper
            Case "frmTemplate".ToUpper
                setLoaded = Sub(b) clsTemplateGlobals.gblnIsModuleFormLoaded = b
                Return clsTemplateRegisters.GetRegs().TemplateRegisters
            Case "frmRevId".ToUpper
                setLoaded = Sub(b) clsREVIDGlobals.gblnIsModuleFormLoaded = b
                Return clsRevIdRegisters.GetRegs().RevIdRegisters
            Case "frmCharger".ToUpper
                setLoaded = Sub(b) clsChargerGlobals.gblnIsModuleFormLoaded = b
                Return clsChargerRegisters.GetRegs().ChargerRegisters
            Case "frmHaptics".ToUpper
                setLoaded = Sub(b) clsHapticsGlobals.gblnIsModuleFormLoaded = b
                Return clsHapticsRegisters.GetRegs().HapticsRegisters
            Case "frmQG".ToUpper
                setLoaded = Sub(b) clsQGGlobals.gblnIsModuleFormLoaded = b
                Return clsQGRegisters.GetRegs().QGRegisters
            Case "frmRGB".ToUpper
                setLoaded = Sub(b) clsRGBGlobals.gblnIsModuleFormLoaded = b
                Return clsRGBRegisters.GetRegs().RGBRegisters
            Case "frmFlash".ToUpper
                setLoaded = Sub(b) clsFlashGlobals.gblnIsModuleFormLoaded = b
                Return clsFlashRegisters.GetRegs().FlashRegisters
            Case "frmBoB".ToUpper
                setLoaded = Sub(b) clsBoBGlobals.gblnIsModuleFormLoaded = b
                Return clsBoBRegisters.GetRegs().BoBRegisters
            Case "frmBoB2".ToUpper
                setLoaded = Sub(b) clsBoBGlobals2.gblnIsModuleFormLoaded = b
                Return clsBoBRegisters2.GetRegs().BoBRegisters2
            Case "frmUSBPHY".ToUpper
                setLoaded = Sub(b) clsUSBPHYGlobals.gblnIsModuleFormLoaded = b
                Return clsUSBPHYRegisters.GetRegs().USBPHYRegisters
            Case "frmFTS_V8D".ToUpper
                setLoaded = Sub(b) clsFTSGlobals_V8D.gblnIsModuleFormLoaded = b
                Return clsFTSRegisters_V8D.GetRegs().FTSRegisters_V8
            Case "frmFTS_V8F".ToUpper
                setLoaded = Sub(b) clsFTSGlobals_V8F.gblnIsModuleFormLoaded = b
                Return clsFTSRegisters_V8F.GetRegs().FTSRegisters_V8
            Case "frmFTS_V8G".ToUpper
                setLoaded = Sub(b) clsFTSGlobals_V8G.gblnIsModuleFormLoaded = b
                Return clsFTSRegisters_V8G.GetRegs().FTSRegisters_V8
            Case "frmFTS_V8I".ToUpper
                setLoaded = Sub(b) clsFTSGlobals_V8I.gblnIsModuleFormLoaded = b
                Return clsFTSRegisters_V8I.GetRegs().FTSRegisters_V8
            Case "frmLDO_V8D".ToUpper
                setLoaded = Sub(b) clsLDOGlobals_V8D.gblnIsModuleFormLoaded = b
                Return clsLDORegisters_V8D.GetRegs().LDORegisters_V8
            Case "frmLDO_V8F".ToUpper
                setLoaded = Sub(b) clsLDOGlobals_V8F.gblnIsModuleFormLoaded = b
                Return clsLDORegisters_V8F.GetRegs().LDORegisters_V8
            Case "frmLDO_V8G".ToUpper
                setLoaded = Sub(b) clsLDOGlobals_V8G.gblnIsModuleFormLoaded = b
                Return clsLDORegisters_V8G.GetRegs().LDORegisters_V8
            Case "frmLDO_V8I".ToUpper
                setLoaded = Sub(b) clsLDOGlobals_V8I.gblnIsModuleFormLoaded = b
                Return clsLDORegisters_V8I.GetRegs().LDORegisters_V8
            Case "frmLDO_NaloK".ToUpper
                setLoaded = Sub(b) clsLDOGlobals_NaloK.gblnIsModuleFormLoaded = b
                Return clsLDORegisters_NaloK.GetRegs().LDORegisters_NaloK
            Case "frmFTS_V6F".ToUpper
                setLoaded = Sub(b) clsFTSGlobals_V6F.gblnIsModuleFormLoaded = b
                Return clsFTSRegisters_V6F.GetRegs().FTSRegisters_V6
            Case "frmFTS_V6J".ToUpper
                setLoaded = Sub(b) clsFTSGlobals_V6J.gblnIsModuleFormLoaded = b
                Return clsFTSRegisters_V6J.GetRegs().FTSRegisters_V6
            Case "frmLDO_Humu".ToUpper
                setLoaded = Sub(b) clsLDOGlobals_Humu.gblnIsModuleFormLoaded = b
                Return clsLDORegisters_Humu.GetRegs().LDORegisters_Humu
            Case "frmLDO_V6F".ToUpper
                setLoaded = Sub(b) clsLDOGlobals_V6F.gblnIsModuleFormLoaded = b
                Return clsLDORegisters_V6F.GetRegs().LDORegisters_V6
            Case "frmLDO_V6J".ToUpper
                setLoaded = Sub(b) clsLDOGlobals_V6J.gblnIsModuleFormLoaded = b
                Return clsLDORegisters_V6J.GetRegs().LDORegisters_V6
            Case "frmGPIO_Humu".ToUpper
                setLoaded = Sub(b) clsGPIOGlobals_Humu.gblnIsModuleFormLoaded = b
                Return clsGPIORegisters_Humu.GetRegs().GPIORegisters_Humu
            Case "frmLDO_AlrinorM".ToUpper
                setLoaded = Sub(b) clsLDOGlobals_AlrinorM.gblnIsModuleFormLoaded = b
                Return clsLDORegisters_AlrinorM.GetRegs().LDORegisters_AlrinorM
            Case "frmLDO_AlrinorN".ToUpper
                setLoaded = Sub(b) clsLDOGlobals_AlrinorN.gblnIsModuleFormLoaded = b
                Return clsLDORegisters_AlrinorN.GetRegs().LDORegisters_AlrinorN
            ' No setter is assigned in this case, so _setLoaded stays Nothing.
            Case Else
                Return Nothing
        End Select
    End Function

End Class
