' Builds, for each recognised Windows Forms module form, an index of the custom controls whose
' type names start with "Badger", each of which carries a register, a starting bit, a bit count
' and a comma-separated part-family list, and turns them into a sorted list of BadgerSettings
' records. The shared GetBadgerMain factory keeps at most one instance per form name, and the
' private constructor walks the form's TabMain to cache Badger controls and "lbl" labels. It then
' fills the settings list either from a property dictionary supplied by the charger form or by
' scanning tab pages, status areas and the command group. The list is ordered by register
' ascending and, within a register, by starting bit descending, which is the order FindMissingBits
' walks. Other methods map a register/bit/width triple back to a control, either from the cache or
' by recursive reflection-based searches, and control visibility follows the HiddenInGUI flag and
' whether the part name appears in a control's part-family list.
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports PMICGUIControls.BadgerControls
Imports BadgerInterfaces

''' <summary>
''' Both constructors are private, so in the code shown GetBadgerMain is the only way to obtain an
''' instance, and each instance stays tied to the form it was built from until InvalidateBadgerMain
''' drops it or a rebuild replaces it.
''' </summary>
Public Class clsBadgerMain

    ''' <summary>
    ''' Badger controls and every Badger or container descendant collected by GetCtls, in the order
    ''' the tree is walked. SetBadgerControlPropertiesFromDict, ShowHideControls,
    ''' GetControlFromRegBit and the default property all read this cache rather than walking the
    ''' form again.
    ''' </summary>
    Private _lstControls As List(Of Control)
    ''' <summary>
    ''' Labels whose type name starts with LABEL and whose Name starts with LBL, cached once so
    ''' ShowHideControls can find a companion label by name without scanning the form.
    ''' </summary>
    Private _lstLabelControls As List(Of Label)

    ''' <summary>
    ''' Counts the controls whose names were found in the charger form's dictionary. The counter is
    ''' reset just before SetBadgerControlPropertiesFromDict runs, so it reflects only the latest
    ''' pass.
    ''' </summary>
    Private _intControlsUpdated As Integer = 0
    ''' <summary>
    ''' Holds the record list after the constructor sorts it with SortRegisterBitHelper. The
    ''' BadgerSettingsList properties hand it out or filter it.
    ''' </summary>
    Private _lstBadgerSettings As List(Of BadgerSettings)
    Private lstRegTypes As New List(Of PMICGUI_Common_Library.clsBadgerGlobals.BadgerRegisterTypeStructure)
    ''' <summary>
    ''' Part name matched against each entry of a control's comma-separated PartFamilyList in
    ''' SearchPartFamily. Both sides are trimmed there, so surrounding spaces do not matter.
    ''' </summary>
    Private _strPartName As String = ""

    Public Const ControlCategory As String = "Badger Specific Settings"

    ''' <summary>
    ''' The parameterless constructor does nothing and is private, so no instance can exist without
    ''' a form. Each instance is built from a form and a part name.
    ''' </summary>
    Private Sub New()

    End Sub

    ''' <summary>
    ''' The order of steps matters. The part name is stored first because the scans call
    ''' SearchPartFamily, which reads it. The control and label caches are built next because
    ''' SetBadgerControlPropertiesFromDict and ShowHideControls iterate them. The settings list is
    ''' sorted last, after both construction paths have filled it.
    ''' </summary>
    Private Sub New(frmM As BadgerInterfaces.Interfaces.IPMICGUI_Form, strPartName As String)
        _strPartName = strPartName
        Dim _RegisterGlobal As New PMICGUI_Common_Library.BadgerRegisterType
        lstRegTypes = _RegisterGlobal.GetRegisterTypes

        ' Only controls reachable from TabMain are cached. Controls placed directly on the form
        ' outside the tab control are not in _lstControls, although the status scan can still turn
        ' some of them into settings.
        _lstControls = GetCtls(frmM.TabMain)
        _lstLabelControls = GetLabelControl(frmM.TabMain)

        ' The comparison ignores case, so any casing of the charger form's name selects the
        ' dictionary-driven path. Every other form gets its settings from the properties already
        ' set on its controls.
        If frmM.Form_Name.ToUpper = "frmCharger".ToUpper Then
            Dim dictSettings As New Dictionary(Of String, clsBadgerIF.IBadgerControlProps)
            ' The dictionary is keyed by control Name. SetBadgerControlPropertiesFromDict looks up
            ' each cached control under that key and copies the entry's register, bits, text and
            ' display settings onto the control.
            dictSettings = GetBadgerControlPropertiesDict(frmM)
            _intControlsUpdated = 0
            SetBadgerControlPropertiesFromDict(dictSettings, frmM)

            ' On this path the records come from the dictionary values, not from the controls, so
            ' every entry yields a record even if no control carries its name. Only four fields
            ' are copied, so RegType keeps the default 3, SummitType stays Badger and ControlType
            ' stays empty.
            Dim lstBDP As List(Of clsBadgerIF.IBadgerControlProps) = dictSettings.Values.ToList
            Dim lstA As New List(Of BadgerSettings)
            For Each x In lstBDP
                Dim y As New BadgerSettings
                y.NumOfBits = x.NumOfBits
                y.PartFamily = x.PartFamilyList
                y.Register = x.Register
                y.StartingBit = x.StartingBit
                lstA.Add(y)
            Next

            _lstBadgerSettings = lstA

        Else

            ' The general scan runs first and the status scan is appended after it. Status records
            ' always carry RegType 0, while the general scan uses each control's own RegisterType,
            ' so one control can contribute one record from each scan.
            _lstBadgerSettings = GetBadgerSettingsFromControls(frmM)
            _lstBadgerSettings.AddRange(GetBadgerStatusSettingsFromControls(frmM))

        End If

        ' The sort orders by register ascending, then by starting bit descending. For example,
        ' (reg 5, bit 2), (reg 3, bit 0) and (reg 3, bit 6) end up as (3,6), (3,0), (5,2).
        ' List.Sort is not stable, so records with the same register and starting bit have no
        ' guaranteed relative order.
        Dim srh As New SortRegisterBitHelper
        _lstBadgerSettings.Sort(srh)

    End Sub

    Private Function CheckBadgerControlPropertiesDuplicateIndex(dict As Dictionary(Of String, clsBadgerIF.IBadgerControlProps))

        Dim lstA As List(Of clsBadgerIF.IBadgerControlProps) = dict.Values.ToList

        Dim blnFound As Boolean = lstA.Any(Function(p As clsBadgerIF.IBadgerControlProps) lstA.ToArray.Count(Function(q As clsBadgerIF.IBadgerControlProps) p.Register = q.Register) > 1)
        Dim lstDuplicates As IEnumerable(Of clsBadgerIF.IBadgerControlProps) = lstA.Where(Function(p As clsBadgerIF.IBadgerControlProps) lstA.ToArray.Count(Function(q As clsBadgerIF.IBadgerControlProps) p.Register = q.Register And p.StartingBit = q.StartingBit And p.NumOfBits = q.NumOfBits) > 1)

        Dim lstOptIndexDuplicates As IEnumerable(Of KeyValuePair(Of String, clsBadgerIF.IBadgerControlProps)) = dict.Where(Function(p As KeyValuePair(Of String, clsBadgerIF.IBadgerControlProps)) dict.ToArray.Count(Function(q As KeyValuePair(Of String, clsBadgerIF.IBadgerControlProps)) p.Key.StartsWith("opt") And p.Value.Index = q.Value.Index) > 1)

        Dim strA As New List(Of String)
        For Each x In dict
            If x.Key.StartsWith("opt") Then
                strA.Add(x.Key & "_Index=" & x.Value.Index)
            End If
        Next

        Dim strB As New List(Of String)
        strB = strA.Distinct.ToList

        Return lstDuplicates
    End Function

    ''' <summary>
    ''' Thin pass-through to the form. The dictionary it returns drives both the property copy and
    ''' the record list on the charger path.
    ''' </summary>
    Public Function GetBadgerControlPropertiesDict(f As clsBadgerIF.IPMICGUI_Form_Dict) As Dictionary(Of String, clsBadgerIF.IBadgerControlProps)
        Return f.GetBadgerControlProperties_Dict
    End Function

    ''' <summary>
    ''' Returns a new list of the cached controls whose runtime type name starts with BADGER in any
    ''' case. Because of the FindAll, adding to or removing from the result leaves _lstControls
    ''' unchanged.
    ''' </summary>
    Default Public ReadOnly Property GetBadgerControlsByName(ByVal intReg As Integer) As List(Of Control)
        Get
            Return _lstControls.FindAll(Function(p As Control) As Boolean
                                            Return p.GetType.Name.ToUpper.StartsWith("BADGER")
                                        End Function)
        End Get
    End Property

    ''' <summary>
    ''' Copies the shared properties from a dictionary entry onto a control. The control must
    ''' implement both IBadgerControlProperties and IBadgerRegisterBit, because the implicit
    ''' conversions to those interfaces throw InvalidCastException otherwise. Setting the locals to
    ''' Nothing only drops the interface references, not the control.
    ''' </summary>
    Private Sub UpdateBadgerControlProperties(bctl As Control, bcp As clsBadgerIF.BadgerControlProps)
        Dim b As clsBadgerIF.IBadgerControlProperties = bctl
        b.PartFamilyList = bcp.PartFamilyList
        b.HiddenInGUI = bcp.HiddenInGUI
        b.PartModule = bcp.PartModule
        b = Nothing

        Dim br As clsBadgerIF.IBadgerRegisterBit = bctl
        br.Register = bcp.Register
        br.StartingBit = bcp.StartingBit
        ' NumOfBits is set through late binding on the control object, so the call resolves
        ' against the control's actual runtime type at run time rather than through the interface
        ' declared for br.
        CObj(br).NumOfBits = bcp.NumOfBits
        br = Nothing

    End Sub

    ''' <summary>
    ''' Applies the charger dictionary to every cached control. Any cached control whose Name has no
    ''' entry raises its own modal message, so N unmatched controls show N boxes during
    ''' construction.
    ''' </summary>
    Private Sub SetBadgerControlPropertiesFromDict(dictSettings As Dictionary(Of String, clsBadgerIF.IBadgerControlProps), f As clsBadgerIF.IPMICGUI_Form_Dict)
        Dim bctl As New clsBadgerControls
        For Each c In _lstControls
            Dim bcp As New clsBadgerIF.BadgerControlProps
            ' On a match, the common register and display properties are applied first, and then
            ' type-specific text, tags, labels and data-format fields are set from the same entry.
            If dictSettings.TryGetValue(c.Name, bcp) Then
                _intControlsUpdated += 1
                UpdateBadgerControlProperties(c, bcp)

                ' Dispatch is on the uppercased runtime type name. Types not listed here, such as
                ' a track bar, receive only the common properties from
                ' UpdateBadgerControlProperties.
                Select Case c.GetType.Name.ToUpper

                    Case "BadgerStatusCheckBox".ToUpper
                        Dim b As BadgerControls.BadgerStatusCheckBox = c
                        b.Text = bcp.Text
                        ' For status check boxes, Tag and Text both end up holding the dictionary
                        ' text.
                        b.Tag = bcp.Text
                        b = Nothing

                    Case "BadgerCheckBox".ToUpper
                        Dim b As BadgerControls.BadgerCheckBox = c
                        b.SettingIndex = bcp.Index
                        b.Text = bcp.Text
                        b = Nothing

                    Case "BadgerPanel".ToUpper
                        Dim b As BadgerControls.BadgerPanel = c
                        b.Tag = bcp.Text
                        ' The panel's Tag is assigned before SetCaption is called on it, so
                        ' SetCaption sees the dictionary text in Tag.
                        bctl.SetCaption(c)
                        b = Nothing

                    Case "BadgerRadioButton".ToUpper
                        Dim b As BadgerControls.BadgerRadioButton = c
                        b.Text = bcp.Text
                        ' Tag is copied from Text after Text has been replaced, so it equals the
                        ' dictionary text, not the designer text.
                        b.Tag = b.Text
                        b.SettingIndex = bcp.Index
                        b = Nothing

                    Case "BadgerTextBox".ToUpper
                        Dim b As BadgerControls.BadgerTextBox = c
                        ' Here Tag takes the text box's current Text before anything changes. The
                        ' dictionary text goes to the companion label that clsBadgerControls
                        ' finds, not to the text box itself.
                        b.Tag = b.Text
                        Dim lbl As Label = bctl.GetLabelControl(c, c.Parent)
                        lbl.Text = bcp.Text
                        b.DataType = bcp.DataType
                        b.FormatString = bcp.FormatString
                        b.Unit = bcp.Unit
                        ' BitWidth mirrors the entry's NumOfBits, so it matches the bit count
                        ' already set through IBadgerRegisterBit.
                        b.BitWidth = bcp.NumOfBits
                        b.Exponent = bcp.Exponent
                        b.Sign = bcp.Sign
                        b = Nothing

                    Case "BadgerStatusLabel".ToUpper
                        Dim b As BadgerControls.BadgerStatusLabel = c
                        ' Status labels get no text from the dictionary. Their content comes from
                        ' the form's PopulateBadgerLabels_Combos callback.
                        f.PopulateBadgerLabels_Combos(c)
                        b = Nothing

                    Case "BadgerComboBox".ToUpper
                        Dim b As BadgerControls.BadgerComboBox = c
                        b.Tag = b.Text
                        Dim lbl As Label = bctl.GetLabelControl(c, c.Parent)
                        lbl.Text = bcp.Text
                        ' For combo boxes, the dictionary text goes to the companion label, and
                        ' the form's callback then fills the combo itself.
                        f.PopulateBadgerLabels_Combos(c)
                        b = Nothing

                    Case Else


                End Select

            Else
                MsgBox("Control not found: " & c.Name)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Walks each tab page of the given TabControl. A Badger control is added and its children are
    ''' scanned for further Badger controls. A recognised container type is searched without being
    ''' added itself. Any other control is ignored together with its children.
    ''' </summary>
    Public Function GetCtls(tc As TabControl) As List(Of Control)

        Dim lstControls As New List(Of Control)
        'recurse through all tabs in tab control
        For Each tp As TabPage In tc.TabPages
            For Each CTL As Control In tp.Controls
                If CTL.GetType.Name.ToUpper.StartsWith("BADGER") Then
                    lstControls.Add(CTL)
                    If CTL.HasChildren Then
                        Dim lstC As List(Of Control) = ScanControlsRecursive(CTL)
                        If lstC.Count = 0 Then
                            Continue For
                        Else
                            lstControls.AddRange(lstC)
                        End If
                    End If
                Else
                    Select Case CTL.GetType.Name.ToUpper
                        ' TabPage is not in this list because tab pages are only met below a
                        ' nested TabControl, and ScanControlsRecursive handles that case by
                        ' listing TABPAGE among its containers.
                        Case "Panel".ToUpper, "GroupBox".ToUpper, "TableLayoutPanel".ToUpper, "TabControl".ToUpper, "ctlGPIO".ToUpper, "ctlLDO".ToUpper, "ctlFTS".ToUpper, "ctlHF".ToUpper
                            Dim lstC As List(Of Control) = ScanControlsRecursive(CTL)
                            If lstC.Count = 0 Then
                                Continue For
                            Else
                                lstControls.AddRange(lstC)
                            End If
                        Case Else

                    End Select
                End If
            Next
        Next

        Return lstControls

    End Function 'GetCtls

    ''' <summary>
    ''' Walks the same tab pages as GetCtls but gathers labels instead. A control qualifies when its
    ''' type name starts with LABEL and its Name starts with LBL, both ignoring case. Badger
    ''' controls and the user-control types are not searched, so labels inside them are not
    ''' collected.
    ''' </summary>
    Public Function GetLabelControl(tc As TabControl) As List(Of Label)
        Dim lstLabels As New List(Of Label)
        For Each tp As TabPage In tc.TabPages
            For Each ctl As Control In tp.Controls
                If ctl.GetType.Name.ToUpper.StartsWith("LABEL") Then
                    If ctl.Name.ToUpper.StartsWith("LBL") Then
                        lstLabels.Add(ctl)
                    End If
                Else
                    Select Case ctl.GetType.Name.ToUpper
                        Case "Panel".ToUpper, "GroupBox".ToUpper, "TableLayoutPanel".ToUpper, "TabControl".ToUpper
                            Dim lstC As List(Of Label) = ScanLabelControlsRecursive(ctl)
                            If lstC.Count = 0 Then
                                Continue For
                            Else
                                lstLabels.AddRange(lstC)
                            End If
                        Case Else

                    End Select
                End If
            Next
        Next

        Return lstLabels
    End Function 'GetLabelControl()


    ''' <summary>
    ''' Case-insensitive exact lookup in the cached label list. It returns Nothing when no label has
    ''' that name.
    ''' </summary>
    Private Function GetLabelControl(strMainControlName As String) As Label
        Return _lstLabelControls.Find(Function(p As Label) p.Name.ToUpper = strMainControlName.ToUpper)
    End Function
    ''' <summary>
    ''' Sets Visible to blnShow on every cached control whose HiddenInGUI is True, and on the
    ''' companion label of each such combo box or text box. Controls with HiddenInGUI False are
    ''' never touched.
    ''' </summary>
    Public Sub ShowHideControls(blnShow As Boolean)

        ' The property is read by reflection, so each cached control must expose both HiddenInGUI
        ' and ControlBaseName. A missing property makes GetProperty return Nothing, and the
        ' following GetValue call then throws.
        Dim lstVisibleBadgerControls As List(Of Control) = _lstControls.FindAll(Function(p As Control) p.GetType.GetProperty("HiddenInGUI").GetValue(p) = True)
        For Each c As Control In lstVisibleBadgerControls
            c.Visible = blnShow
            'for comboboxes, check if there is a label
            Select Case c.GetType.GetProperty("ControlBaseName").GetValue(c)
                Case "ComboBox"
                    ' The label name comes from a case-sensitive Replace on the control's Name.
                    ' For example, "cboMode" becomes "lblMode". Every occurrence of "cbo" is
                    ' replaced, and a missing label is simply skipped.
                    Dim lbl As Label = GetLabelControl(c.Name.Replace("cbo", "lbl"))
                    If Not IsNothing(lbl) Then
                        lbl.Visible = blnShow
                    End If
                Case "TextBox"
                    Dim lbl As Label = GetLabelControl(c.Name.Replace("txt", "lbl"))
                    If Not IsNothing(lbl) Then
                        lbl.Visible = blnShow
                    End If
            End Select
        Next
    End Sub

    Private Function GetBadgerChildControls(ctrl As System.Windows.Forms.Control) As List(Of Control)
        Dim lstBadgerControls As New List(Of Control)
        For Each obj In ctrl.Controls
            If obj.GetType.Name.ToUpper = "BADGER" Then
                lstBadgerControls.Add(obj)
            End If
        Next

        Return lstBadgerControls
    End Function

    Private Function ScanControlsRecursive(ctrl As Control) As List(Of Control)
        Dim lstControls As New List(Of Control)
        'recurse through all controls in tab
        For Each CTL As Control In ctrl.Controls
            If CTL.GetType.Name.ToUpper.StartsWith("BADGER") Then
                lstControls.Add(CTL)
                If CTL.HasChildren Then
                    Dim lstC As List(Of Control) = ScanControlsRecursive(CTL)
                    If lstC.Count = 0 Then
                        Continue For
                    Else
                        lstControls.AddRange(lstC)
                    End If
                End If
            Else
                Select Case CTL.GetType.Name.ToUpper
                    Case "Panel".ToUpper, "GroupBox".ToUpper, "TableLayoutPanel".ToUpper, "TabControl".ToUpper, "TABPAGE".ToUpper, "ctlGPIO".ToUpper, "ctlLDO".ToUpper, "ctlFTS".ToUpper, "ctlHF".ToUpper
                        Dim lstC As List(Of Control) = ScanControlsRecursive(CTL)
                        If lstC.Count = 0 Then
                            Continue For
                        Else
                            lstControls.AddRange(lstC)
                        End If
                    Case Else

                End Select
            End If
        Next

        Return lstControls
    End Function 'ScanControlsRecursive(CTL)

    Private Function ScanLabelControlsRecursive(ctrl As Control) As List(Of Label)
        Dim lstControls As New List(Of Label)
        'recurse through all controls in tab
        For Each CTL As Control In ctrl.Controls
            If CTL.GetType.Name.ToUpper.StartsWith("LABEL") Then
                If CTL.Name.ToUpper.StartsWith("LBL") Then
                    lstControls.Add(CTL)
                End If
            Else
                Select Case CTL.GetType.Name.ToUpper
                    Case "Panel".ToUpper, "GroupBox".ToUpper, "TableLayoutPanel".ToUpper, "TabControl".ToUpper, "TABPAGE".ToUpper
                        Dim lstC As List(Of Label) = ScanLabelControlsRecursive(CTL)
                        If lstC.Count = 0 Then
                            Continue For
                        Else
                            lstControls.AddRange(lstC)
                        End If
                    Case Else

                End Select
            End If
        Next

        Return lstControls
    End Function

    ''' <summary>
    ''' Per-form factory. The uppercased form name selects one shared slot. A new instance is built
    ''' when the slot is empty, or on every call when blnSambaMode is True, and the slot's instance
    ''' is returned. Names not listed return Nothing and build nothing.
    ''' </summary>
    Public Shared Function GetBadgerMain(frm2 As System.Windows.Forms.Form, blnSambaMode As Boolean, strPN As String) As clsBadgerMain
        Select Case frm2.Name.ToUpper
            Case "frmRevId".ToUpper
                ' When blnSambaMode is True the slot is overwritten, so callers still holding the
                ' previous instance keep its stale control cache and settings list.
                If BadgerMainRevId Is Nothing Or blnSambaMode Then
                    BadgerMainRevId = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainRevId
            Case "frmTemplate".ToUpper
                If BadgerMainTemplate Is Nothing Or blnSambaMode Then
                    BadgerMainTemplate = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainTemplate
            Case "frmCharger".ToUpper
                If BadgerMainCharger Is Nothing Or blnSambaMode Then
                    BadgerMainCharger = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainCharger
            Case "frmHaptics".ToUpper
                If BadgerMainHaptics Is Nothing Or blnSambaMode Then
                    BadgerMainHaptics = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainHaptics
            Case "frmUSBPHY".ToUpper
                If BadgerMainUSBPHY Is Nothing Or blnSambaMode Then
                    BadgerMainUSBPHY = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainUSBPHY
            Case "frmQG".ToUpper
                If BadgerMainQG Is Nothing Or blnSambaMode Then
                    BadgerMainQG = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainQG

            Case "frmRGB".ToUpper
                If BadgerMainRGB Is Nothing Or blnSambaMode Then
                    BadgerMainRGB = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainRGB
            Case "frmFlash".ToUpper
                If BadgerMainFlash Is Nothing Or blnSambaMode Then
                    BadgerMainFlash = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainFlash
            Case "frmBoB".ToUpper
                If BadgerMainBoB Is Nothing Or blnSambaMode Then
                    BadgerMainBoB = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainBoB

            Case "frmBoB2".ToUpper
                If BadgerMainBoB2 Is Nothing Or blnSambaMode Then
                    BadgerMainBoB2 = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainBoB2

            Case "frmFTS_V8D".ToUpper
                If BadgerMainFTS_V8D Is Nothing Or blnSambaMode Then
                    BadgerMainFTS_V8D = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainFTS_V8D
            Case "frmLDO_V8D".ToUpper
                If BadgerMainLDO_V8D Is Nothing Or blnSambaMode Then
                    BadgerMainLDO_V8D = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainLDO_V8D
            Case "frmFTS_V8F".ToUpper
                If BadgerMainFTS_V8F Is Nothing Or blnSambaMode Then
                    BadgerMainFTS_V8F = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainFTS_V8F
            Case "frmLDO_V8F".ToUpper
                If BadgerMainLDO_V8F Is Nothing Or blnSambaMode Then
                    BadgerMainLDO_V8F = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainLDO_V8F
            Case "frmFTS_V8G".ToUpper
                If BadgerMainFTS_V8G Is Nothing Or blnSambaMode Then
                    BadgerMainFTS_V8G = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainFTS_V8G
            Case "frmLDO_V8G".ToUpper
                If BadgerMainLDO_V8G Is Nothing Or blnSambaMode Then
                    BadgerMainLDO_V8G = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainLDO_V8G

            Case "frmFTS_V8I".ToUpper
                If BadgerMainFTS_V8I Is Nothing Or blnSambaMode Then
                    BadgerMainFTS_V8I = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainFTS_V8I
            Case "frmLDO_V8I".ToUpper
                If BadgerMainLDO_V8I Is Nothing Or blnSambaMode Then
                    BadgerMainLDO_V8I = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainLDO_V8I

            Case "frmLDO_NaloK".ToUpper
                If BadgerMainLDO_NaloK Is Nothing Or blnSambaMode Then
                    BadgerMainLDO_NaloK = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainLDO_NaloK
            Case "frmFTS_V6F".ToUpper
                If BadgerMainFTS_V6F Is Nothing Or blnSambaMode Then
                    BadgerMainFTS_V6F = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainFTS_V6F
            Case "frmFTS_V6J".ToUpper
                If BadgerMainFTS_V6J Is Nothing Or blnSambaMode Then
                    BadgerMainFTS_V6J = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainFTS_V6J

            Case "frmLDO_Humu".ToUpper
                If BadgerMainLDO_Humu Is Nothing Or blnSambaMode Then
                    BadgerMainLDO_Humu = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainLDO_Humu
            Case "frmLDO_V6F".ToUpper
                If BadgerMainLDO_V6F Is Nothing Or blnSambaMode Then
                    BadgerMainLDO_V6F = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainLDO_V6F
            Case "frmLDO_V6J".ToUpper
                If BadgerMainLDO_V6J Is Nothing Or blnSambaMode Then
                    BadgerMainLDO_V6J = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainLDO_V6J

            Case "frmGPIO_Humu".ToUpper
                If BadgerMainGPIO_Humu Is Nothing Or blnSambaMode Then
                    BadgerMainGPIO_Humu = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainGPIO_Humu

            Case "frmLDO_AlrinorM".ToUpper
                If BadgerMainLDO_AlrinorM Is Nothing Or blnSambaMode Then
                    BadgerMainLDO_AlrinorM = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainLDO_AlrinorM
            Case "frmLDO_AlrinorN".ToUpper
                If BadgerMainLDO_AlrinorN Is Nothing Or blnSambaMode Then
                    BadgerMainLDO_AlrinorN = New clsBadgerMain(frm2, strPN)
                End If
                Return BadgerMainLDO_AlrinorN
            Case Else
                Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Lookup only. It never builds an instance, so it returns Nothing for a recognised name until
    ''' the two-argument overload has run for that form, and again after InvalidateBadgerMain.
    ''' </summary>
    Public Shared Function GetBadgerMain(strModuleFormName As String) As clsBadgerMain
        Select Case strModuleFormName.ToUpper

            Case "frmREVID".ToUpper
                Return BadgerMainRevId
            Case "frmTemplate".ToUpper
                Return BadgerMainTemplate
            Case "frmCharger".ToUpper
                Return BadgerMainCharger
            Case "frmHaptics".ToUpper
                Return BadgerMainHaptics
            Case "frmUSBPHY".ToUpper
                Return BadgerMainUSBPHY
            Case "frmQG".ToUpper
                Return BadgerMainQG

            Case "frmRGB".ToUpper
                Return BadgerMainRGB
            Case "frmFlash".ToUpper
                Return BadgerMainFlash
            Case "frmBoB".ToUpper
                Return BadgerMainBoB
            Case "frmBoB2".ToUpper
                Return BadgerMainBoB2

            Case "frmFTS_V8D".ToUpper
                Return BadgerMainFTS_V8D
            Case "frmLDO_V8D".ToUpper
                Return BadgerMainLDO_V8D
            Case "frmFTS_V8F".ToUpper
                Return BadgerMainFTS_V8F
            Case "frmLDO_V8F".ToUpper
                Return BadgerMainLDO_V8F
            Case "frmFTS_V8G".ToUpper
                Return BadgerMainFTS_V8G
            Case "frmLDO_V8G".ToUpper
                Return BadgerMainLDO_V8G

            Case "frmFTS_V8I".ToUpper
                Return BadgerMainFTS_V8I
            Case "frmLDO_V8I".ToUpper
                Return BadgerMainLDO_V8I

            Case "frmLDO_NaloK".ToUpper
                Return BadgerMainLDO_NaloK
            Case "frmFTS_V6F".ToUpper
                Return BadgerMainFTS_V6F
            Case "frmFTS_V6J".ToUpper
                Return BadgerMainFTS_V6J
            Case "frmLDO_Humu".ToUpper
                Return BadgerMainLDO_Humu
            Case "frmLDO_V6F".ToUpper
                Return BadgerMainLDO_V6F
            Case "frmLDO_V6J".ToUpper
                Return BadgerMainLDO_V6J
            Case "frmGPIO_Humu".ToUpper
                Return BadgerMainGPIO_Humu
            Case "frmLDO_AlrinorM".ToUpper
                Return BadgerMainLDO_AlrinorM
            Case "frmLDO_AlrinorN".ToUpper
                Return BadgerMainLDO_AlrinorN

            Case Else
                Return Nothing
        End Select

    End Function

    ''' <summary>
    ''' One slot per recognised form name. These slots are shared by all callers for the life of the
    ''' process, and only GetBadgerMain and InvalidateBadgerMain write to them.
    ''' </summary>
    Private Shared BadgerMainRevId As clsBadgerMain
    Private Shared BadgerMainTemplate As clsBadgerMain

    Private Shared BadgerMainCharger As clsBadgerMain
    Private Shared BadgerMainHaptics As clsBadgerMain
    Private Shared BadgerMainUSBPHY As clsBadgerMain
    Private Shared BadgerMainQG As clsBadgerMain

    Private Shared BadgerMainRGB As clsBadgerMain
    Private Shared BadgerMainFlash As clsBadgerMain
    Private Shared BadgerMainBoB As clsBadgerMain
    Private Shared BadgerMainBoB2 As clsBadgerMain

    Private Shared BadgerMainFTS_V8D As clsBadgerMain
    Private Shared BadgerMainLDO_V8D As clsBadgerMain
    Private Shared BadgerMainFTS_V8G As clsBadgerMain
    Private Shared BadgerMainLDO_V8G As clsBadgerMain

    Private Shared BadgerMainFTS_V8I As clsBadgerMain
    Private Shared BadgerMainLDO_V8I As clsBadgerMain

    Private Shared BadgerMainLDO_NaloK As clsBadgerMain
    Private Shared BadgerMainFTS_V6F As clsBadgerMain
    Private Shared BadgerMainFTS_V6J As clsBadgerMain
    Private Shared BadgerMainLDO_Humu As clsBadgerMain

    Private Shared BadgerMainLDO_V6F As clsBadgerMain
    Private Shared BadgerMainLDO_V6J As clsBadgerMain
    Private Shared BadgerMainLDO_AlrinorM As clsBadgerMain
    Private Shared BadgerMainLDO_AlrinorN As clsBadgerMain

    Private Shared BadgerMainFTS_V8F As clsBadgerMain
    Private Shared BadgerMainLDO_V8F As clsBadgerMain

    Private Shared BadgerMainGPIO_Humu As clsBadgerMain

    ''' <summary>
    ''' Clears the slot for the named form, so the next two-argument GetBadgerMain call rebuilds
    ''' from the live form. Unknown names are ignored without error.
    ''' </summary>
    Public Shared Sub InvalidateBadgerMain(strModuleFormName As String)
        Select Case strModuleFormName.ToUpper

            Case "frmREVID".ToUpper
                BadgerMainRevId = Nothing
            Case "frmTemplate".ToUpper
                BadgerMainTemplate = Nothing
            Case "frmCharger".ToUpper
                BadgerMainCharger = Nothing
            Case "frmHaptics".ToUpper
                BadgerMainHaptics = Nothing
            Case "frmUSBPHY".ToUpper
                BadgerMainUSBPHY = Nothing
            Case "frmQG".ToUpper
                BadgerMainQG = Nothing

            Case "frmRGB".ToUpper
                BadgerMainRGB = Nothing
            Case "frmFlash".ToUpper
                BadgerMainFlash = Nothing
            Case "frmBoB".ToUpper
                BadgerMainBoB = Nothing
            Case "frmBoB2".ToUpper
                BadgerMainBoB2 = Nothing

            Case "frmFTS_V8D".ToUpper
                BadgerMainFTS_V8D = Nothing
            Case "frmLDO_V8D".ToUpper
                BadgerMainLDO_V8D = Nothing
            Case "frmFTS_V8F".ToUpper
                BadgerMainFTS_V8F = Nothing
            Case "frmLDO_V8F".ToUpper
                BadgerMainLDO_V8F = Nothing
            Case "frmFTS_V8G".ToUpper
                BadgerMainFTS_V8G = Nothing
            Case "frmLDO_V8G".ToUpper
                BadgerMainLDO_V8G = Nothing
            Case "frmFTS_V8I".ToUpper
                BadgerMainFTS_V8I = Nothing
            Case "frmLDO_V8I".ToUpper
                BadgerMainLDO_V8I = Nothing

            Case "frmLDO_NaloK".ToUpper
                BadgerMainLDO_NaloK = Nothing
            Case "frmFTS_V6F".ToUpper
                BadgerMainFTS_V6F = Nothing
            Case "frmFTS_V6J".ToUpper
                BadgerMainFTS_V6J = Nothing
            Case "frmLDO_Humu".ToUpper
                BadgerMainLDO_Humu = Nothing
            Case "frmLDO_V6F".ToUpper
                BadgerMainLDO_V6F = Nothing
            Case "frmLDO_V6J".ToUpper
                BadgerMainLDO_V6J = Nothing
            Case "frmGPIO_Humu".ToUpper
                BadgerMainGPIO_Humu = Nothing

            Case "frmLDO_AlrinorM".ToUpper
                BadgerMainLDO_AlrinorM = Nothing
            Case "frmLDO_AlrinorN".ToUpper
                BadgerMainLDO_AlrinorN = Nothing

        End Select

    End Sub

    ''' <summary>
    ''' Orders records by register ascending and, within one register, by starting bit descending.
    ''' For example, (3, bit 0) sorts after (3, bit 6). The constructor relies on this order, and it
    ''' matches the high-to-low walk in FindMissingBits.
    ''' </summary>
    Public Class SortRegisterBitHelper

        Implements System.Collections.Generic.IComparer(Of BadgerSettings)

        Public Function Compare(ByVal x As BadgerSettings, ByVal y As BadgerSettings) As Integer Implements System.Collections.Generic.IComparer(Of BadgerSettings).Compare

            If x.Register < y.Register Then
                Return -1
            ElseIf x.Register > y.Register Then
                Return 1
            Else
                If x.StartingBit < y.StartingBit Then
                    Return 1
                ElseIf x.StartingBit > y.StartingBit Then
                    Return -1
                Else 'same
                    Return 0
                End If
            End If


        End Function
    End Class

    ''' <summary>
    ''' Orders records by register only. Records in the same register compare equal, so their
    ''' relative order after a sort is not defined.
    ''' </summary>
    Public Class SortRegisterHelper

        Implements System.Collections.Generic.IComparer(Of BadgerSettings)

        Public Function Compare(ByVal x As BadgerSettings, ByVal y As BadgerSettings) As Integer Implements System.Collections.Generic.IComparer(Of BadgerSettings).Compare

            If x.Register < y.Register Then
                Return -1
            ElseIf x.Register > y.Register Then
                Return 1
            Else
                Return 0
            End If


        End Function
    End Class

    ''' <summary>
    ''' Orders records by starting bit ascending and ignores the register, so it is meaningful only
    ''' on a list already narrowed to one register.
    ''' </summary>
    Public Class SortStartingBitHelper

        Implements System.Collections.Generic.IComparer(Of BadgerSettings)

        Public Function Compare(ByVal x As BadgerSettings, ByVal y As BadgerSettings) As Integer Implements System.Collections.Generic.IComparer(Of BadgerSettings).Compare

            If x.StartingBit < y.StartingBit Then
                Return -1
            ElseIf x.StartingBit > y.StartingBit Then
                Return 1
            Else
                Return 0
            End If


        End Function
    End Class

    ''' <summary>
    ''' Returns the internal list instance itself, so a caller that sorts, adds to or edits it
    ''' changes the state that every other accessor of this instance sees.
    ''' </summary>
    Public ReadOnly Property BadgerSettingsList() As List(Of BadgerSettings)
        Get
            Return _lstBadgerSettings
        End Get
    End Property

    ''' <summary>
    ''' Returns a new filtered list, in the same register/bit order as the source. It is empty, not
    ''' Nothing, when no record has that register.
    ''' </summary>
    Public ReadOnly Property BadgerSettingsListByRegister(ByVal intReg As Integer) As List(Of BadgerSettings)
        Get
            Return _lstBadgerSettings.FindAll(Function(p As BadgerSettings) p.Register = intReg)
        End Get
    End Property

    Public ReadOnly Property BadgerSettingsListRegisterByType(ByVal intRegType As BadgerInterfaces.Interfaces.BadgerRegisterTypes) As List(Of BadgerSettings)
        Get
            ' RegType is stored as an Integer, so the enum argument is compared by its numeric
            ' value. Status-scan records (0) and dictionary-built records (3) fall into their
            ' fixed groups.
            Return _lstBadgerSettings.FindAll(Function(p As BadgerSettings) p.RegType = intRegType)
        End Get
    End Property

    ''' <summary>
    ''' No code in this class sets SummitType, so records built here all keep the Badger default
    ''' unless a caller changes them through BadgerSettingsList.
    ''' </summary>
    Public ReadOnly Property BadgerSettingsListRegisterBySummitType(ByVal intRegType As SummitRegisterType) As List(Of BadgerSettings)
        Get
            Return _lstBadgerSettings.FindAll(Function(p As BadgerSettings) p.SummitType = intRegType)
        End Get
    End Property

    ''' <summary>
    ''' Lists, as one concatenated digit string, the bits of an 8-bit register not covered by any
    ''' record. The input must be one register's records sorted by starting bit descending. Bits are
    ''' checked from 7 downward.
    ''' </summary>
    Public Function FindMissingBits(lst As List(Of BadgerSettings)) As String
        Dim strMissing As String = ""
        Dim intBit As Integer = 7
        For Each x In lst
            Dim intStartBit As Integer = x.StartingBit
            ' Emits bits until the current record's starting bit is reached. If that bit lies
            ' above the current position, because of an overlap or an unsorted list, the loop runs
            ' out at -1, emits every remaining bit, and later records add nothing.
            Do While intBit >= 0
                If intBit <> intStartBit Then
                    strMissing = strMissing & intBit
                    intBit -= 1
                Else
                    ' Jumps past the bits this record covers. Example: records (bit 7, width 2)
                    ' then (bit 3, width 1). After the first record intBit is 5, then 5 and 4 are
                    ' emitted and the second record moves intBit to 2.
                    intBit = intStartBit - x.NumOfBits
                    Exit Do
                End If
            Loop
        Next
        ' Emits whatever lies below the last record. In the example above it adds 2, 1 and 0, so
        ' the result is "54210". An empty input list gives "76543210".
        Do While intBit >= 0
            strMissing = strMissing & intBit
            intBit -= 1
        Loop

        Return strMissing
    End Function

    ''' <summary>
    ''' Returns True when the trimmed part name equals one trimmed entry of the comma-separated
    ''' list. The match is case-sensitive. For example, with part name "B", the list "A, B ,C"
    ''' matches.
    ''' </summary>
    Public Function SearchPartFamily(strPF As String) As Boolean

        ' In Visual Basic, comparing a string to Nothing with = is also True for an empty string,
        ' so both Nothing and "" return False without splitting.
        If strPF = Nothing Then
            Return False
        End If

        Dim strArray() As String = strPF.Split(",")

        For i = 0 To strArray.Length - 1
            If strArray(i).Trim = _strPartName.Trim Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' A control counts as visible only when HiddenInGUI is False and the part name appears in its
    ''' PartFamilyList. Both values are read by reflection. Any failure, such as a control type
    ''' lacking either property, shows a message naming the control and returns False, which hides
    ''' it.
    ''' </summary>
    Private Function BadgerControlVisible(ctlBadger As Control, strControlType As String) As Boolean
        Try

            Dim blnHiddenInGUI As Boolean = ctlBadger.GetType.GetProperty("HiddenInGUI").GetValue(ctlBadger)
            Dim strPFList As String = ctlBadger.GetType.GetProperty("PartFamilyList").GetValue(ctlBadger)
            If blnHiddenInGUI Then
                Return False
            End If

            Return SearchPartFamily(strPFList)


        Catch ex As Exception
            MsgBox("Error checking control visible property: " & ctlBadger.Name)
            Return False

        End Try


    End Function

    ''' <summary>
    ''' Turns one top-level Badger control into records. A BadgerPanel is expanded through its
    ''' direct children. Any other Badger control yields exactly one record, with an empty
    ''' ControlType, built from its own properties.
    ''' </summary>
    Private Function GetBadgerSettingsFromParent(ctlParent As Control) As List(Of BadgerSettings)
        Dim lst As New List(Of BadgerSettings)

        Dim bitset As New BadgerSettings

        Dim blnRadioExists As Boolean = False

        ' Visibility is set as a side effect of scanning. The records themselves are not filtered
        ' by visibility or part family, so hidden controls still contribute settings.
        ctlParent.Visible = BadgerControlVisible(ctlParent, ctlParent.GetType.Name)

        'add panel control if panel visiabillity, bitwidth and bitoffset is specified
        Select Case ctlParent.GetType.Name.ToUpper

            Case "BADGERPANEL"
                Dim bitPanelSet As New BadgerSettings
                ' The panel's own register, bits and register type are read once and tagged
                ' "Panel". The panel record is added only if a track bar, combo or text box is
                ' found among its children.
                bitPanelSet = UpdateControlList(ctlParent, "Panel")
                Dim intParentRegister As Integer = bitPanelSet.Register
                Dim strParentControlType As String = bitPanelSet.ControlType
                Dim bytParentStartingBit As Byte = bitPanelSet.StartingBit
                Dim bytParentNumOfBits As Byte = bitPanelSet.NumOfBits
                Dim bytRegType As BadgerInterfaces.Interfaces.BadgerRegisterTypes = bitPanelSet.RegType


                For Each ctrl As Control In ctlParent.Controls

                    'update variables for each control of specific type

                    Select Case ctrl.GetType.Name.ToUpper
                        Case "Label".ToUpper
                            'do nothing
                        Case "Button".ToUpper

                        ' Every child other than a plain Label or Button gets its visibility from
                        ' BadgerControlVisible. A non-Badger child without HiddenInGUI therefore
                        ' triggers that method's error message and ends up hidden.
                        Case Else

                            'show hide control within tab based on PartFamilyList
                            ctrl.Visible = BadgerControlVisible(ctrl, ctrl.GetType.Name)


                            Select Case ctrl.GetType.Name.ToUpper

                                Case "BadgerCheckBox".ToUpper, "BadgerStatusCheckBox".ToUpper
                                    ' Check boxes map to their own bits, so each one adds a
                                    ' separate record with an empty ControlType.
                                    bitset = UpdateControlList(ctrl, "")
                                    lst.Add(bitset)

                                Case "BadgerRadioButton".ToUpper
                                    ' The radio buttons in one panel share the panel's bit field,
                                    ' so only the first one met adds a record built from the
                                    ' panel's values, and later radio buttons add nothing.
                                    ' Example: a panel on bit 5 with width 2 holding three radio
                                    ' buttons yields one (bit 5, width 2) record.
                                    If blnRadioExists = False Then
                                        Dim bitRadio As New BadgerSettings
                                        bitRadio.ControlType = strParentControlType
                                        bitRadio.NumOfBits = bytParentNumOfBits
                                        bitRadio.Register = intParentRegister
                                        bitRadio.StartingBit = bytParentStartingBit
                                        bitRadio.RegType = bytRegType
                                        lst.Add(bitRadio)
                                        blnRadioExists = True
                                    End If


                                Case "BadgerTrackBar".ToUpper,
                                 "BadgerComboBox".ToUpper,
                                  "BadgerTextBox".ToUpper
                                    ' Each track bar, combo box or text box adds the same
                                    ' bitPanelSet object. Two such children put one shared
                                    ' instance into the list twice, so editing one entry changes
                                    ' both.
                                    lst.Add(bitPanelSet)


                            End Select

                    End Select
                Next
            Case Else
                bitset = UpdateControlList(ctlParent, "")
                lst.Add(bitset)

        End Select

        Return lst

    End Function

    ''' <summary>
    ''' Scans only TabControls placed directly on the form. Inside each tab page it descends up to
    ''' seven levels. The first Badger control met on any path is handed to
    ''' GetBadgerSettingsFromParent and not descended further by this method.
    ''' </summary>
    Private Function GetBadgerSettingsFromControls(_frm As Form) As List(Of BadgerSettings)
        Dim lst As New List(Of BadgerSettings)
        Dim lstDeepControls As New List(Of String)
        For Each ctrl As Control In _frm.Controls
            Select Case ctrl.GetType.Name.ToUpper
                Case "TabControl".ToUpper
                    For Each tp As TabPage In CType(ctrl, TabControl).TabPages
                        For Each CTL As Control In tp.Controls

                            ' Unlike GetCtls, this scan descends into non-Badger controls of any
                            ' type, not just recognised containers.
                            If CTL.GetType.Name.ToUpper.StartsWith("BADGER") Then
                                Dim lstC As List(Of clsBadgerMain.BadgerSettings) = GetBadgerSettingsFromParent(CTL)
                                For Each x In lstC
                                    lst.Add(x)
                                Next

                            Else
                                For Each ct As Control In CTL.Controls
                                    If ct.GetType.Name.ToUpper.StartsWith("BADGER") Then
                                        Dim lstC As List(Of clsBadgerMain.BadgerSettings) = GetBadgerSettingsFromParent(ct)
                                        For Each x In lstC
                                            lst.Add(x)
                                        Next

                                    Else
                                        For Each ct2 As Control In ct.Controls
                                            If ct2.GetType.Name.ToUpper.StartsWith("BADGER") Then
                                                Dim lstC As List(Of clsBadgerMain.BadgerSettings) = GetBadgerSettingsFromParent(ct2)
                                                For Each x In lstC
                                                    lst.Add(x)
                                                Next

                                            Else

                                                For Each ct3 As Control In ct2.Controls

                                                    If ct3.GetType.Name.ToUpper.StartsWith("BADGER") Then
                                                        Dim lstC As List(Of clsBadgerMain.BadgerSettings) = GetBadgerSettingsFromParent(ct3)
                                                        For Each x In lstC
                                                            lst.Add(x)
                                                        Next

                                                    Else

                                                        For Each ct4 As Control In ct3.Controls
                                                            If ct4.GetType.Name.ToUpper.StartsWith("BADGER") Then
                                                                Dim lstC As List(Of clsBadgerMain.BadgerSettings) = GetBadgerSettingsFromParent(ct4)
                                                                For Each x In lstC
                                                                    lst.Add(x)
                                                                Next

                                                            Else

                                                                For Each ct5 As Control In ct4.Controls

                                                                    If ct5.GetType.Name.ToUpper.StartsWith("BADGER") Then
                                                                        Dim lstC As List(Of clsBadgerMain.BadgerSettings) = GetBadgerSettingsFromParent(ct5)
                                                                        For Each x In lstC
                                                                            lst.Add(x)
                                                                        Next
                                                                    Else

                                                                        For Each ct6 As Control In ct5.Controls

                                                                            If ct6.GetType.Name.ToUpper.StartsWith("BADGER") Then
                                                                                Dim lstC As List(Of clsBadgerMain.BadgerSettings) = GetBadgerSettingsFromParent(ct6)
                                                                                For Each x In lstC
                                                                                    lst.Add(x)
                                                                                Next
                                                                            Else

                                                                                Select Case ct6.GetType.Name.ToUpper
                                                                                    ' At the deepest level, non-Badger controls other
                                                                                    ' than labels, buttons and the parts of a
                                                                                    ' NumericUpDown are recorded by name. Nothing below
                                                                                    ' this level is inspected.
                                                                                    Case "LABEL", "BUTTON", "NumericUpDown".ToUpper, "UPDOWNBUTTONS".ToUpper, "UPDOWNEDIT".ToUpper
                                                                                    Case Else
                                                                                        lstDeepControls.Add(ct6.Name)
                                                                                End Select

                                                                            End If

                                                                        Next
                                                                    End If

                                                                Next
                                                            End If
                                                        Next
                                                    End If
                                                Next

                                            End If
                                        Next

                                    End If

                                Next
                            End If


                        Next

                    Next

            End Select
        Next

        ' A non-zero Count converts to True. A single modal message then lists every skipped deep
        ' control name, one per line.
        If lstDeepControls.Count Then
            Dim strNames As String = ""
            For Each x In lstDeepControls
                strNames = strNames & vbCrLf & x
            Next

            MsgBox("Very deep controls not included: " & vbCrLf & strNames)
        End If


        Return lst
    End Function

    Private Function GetBadgerSettingsFromControls1(_frm As Form) As List(Of BadgerSettings)

        Dim lst As New List(Of BadgerSettings)

    End Function

    ''' <summary>
    ''' The GetBadgerStatusSettingsFromControls routine iterates 
    ''' through the controls on the form and adds the badger status 
    ''' settings to the list that is returned. Status settings on the
    ''' Status tab and the Status Registers tab are scanned
    ''' </summary>
    ''' <param name="_frm">The form being scanned for Status Settings</param>
    ''' <returns>The list of badger status settings</returns>
    ''' <remarks>Does not currently add settings on the Field Geo tab.  If more
    ''' status registers are added  to the Status tab need to add them
    ''' to this routine.</remarks>
    Private Function GetBadgerStatusSettingsFromControls(_frm As Form) As List(Of BadgerSettings)
        ' B is reused as a scratch list for each GetBadgerStatusControls result. The entries are
        ' copied into lst, which is the only list returned.
        Dim lst As New List(Of BadgerSettings)
        Dim B As New List(Of BadgerSettings)

        For Each ctrl As Control In _frm.Controls
            Select Case ctrl.GetType.Name.ToUpper
                Case "TabControl".ToUpper
                    For Each tp As TabPage In CType(ctrl, TabControl).TabPages
                        ' Tab page names are compared case-sensitively here, unlike the uppercased
                        ' type-name checks elsewhere in this class. Pages named in this Case are
                        ' scanned in full for status controls.
                        Select Case tp.Name
                            Case "tabStatus", "tabInterrupts"
                                B = Me.GetBadgerStatusControls(tp)
                                For Each x In B
                                    lst.Add(x)
                                Next
                            Case "TabPageOperation", "TabPageStatus", "tpStatus",
                             "tpStatus2", "tpIntStatus"

                                B = Me.GetBadgerStatusControls(tp)
                                For Each x In B
                                    lst.Add(x)
                                Next
                            ' This page holds a nested TabControl named tabPeripherals. Its status
                            ' pages are scanned in full, while its ADC and engineering pages
                            ' contribute only their grpStatusNoTab group boxes.
                            Case "tabPagePeripherals"
                                For Each tp1 As Control In tp.Controls
                                    If tp1.Name = "tabPeripherals" Then
                                        For Each tp2 As TabPage In CType(tp1, TabControl).TabPages
                                            Select Case tp2.Name
                                                Case "tabPagePeripheralStatus", "tabPagePeripheralStatus2",
                                               "tpADCStatus"
                                                    lst.AddRange(Me.GetBadgerStatusControls(tp2))
                                                Case "tpADCUSR", "tpADCMDM", "tabEngg"

                                                    For Each c1 As Control In tp2.Controls
                                                        Select Case c1.Name
                                                            Case "grpStatusNoTab", "grpStatusNoTab1", "grpStatusNoTab2", "grpStatusNoTab3"
                                                                B = Me.GetBadgerStatusControls(c1)
                                                                For Each x In B
                                                                    lst.Add(x)
                                                                Next
                                                            Case Else

                                                        End Select
                                                    Next
                                                Case Else

                                            End Select

                                        Next

                                    End If
                                Next

                            ' For every other tab page, only specific named group boxes and panels
                            ' and the user-control types ctlGPIO, ctlLDO, ctlFTS and ctlHF are
                            ' scanned. Status controls placed directly on such a page are not
                            ' collected.
                            Case Else

                                For Each c2 As Control In tp.Controls
                                    Select Case c2.Name
                                        Case "grpStatusNoTab", "grpStatusNoTab1", "grpStatusNoTab2", "grpStatusNoTab3",
                                         "pnlStatus", "pnlStatus2", "pnlStatus3"
                                            B = Me.GetBadgerStatusControls(c2)


                                            For Each x In B
                                                lst.Add(x)
                                            Next
                                        Case Else

                                    End Select
                                Next

                                ' This second pass matches on type name rather than Name. A named
                                ' container of one of these types would be picked up by both
                                ' passes and contribute its records twice.
                                For Each c2 As Control In tp.Controls

                                    Select Case c2.GetType.Name.ToUpper

                                        Case "ctlGPIO".ToUpper, "ctlLDO".ToUpper, "ctlFTS".ToUpper, "ctlHF".ToUpper
                                            B = Me.GetBadgerStatusControls(c2)

                                            For Each x In B
                                                lst.Add(x)
                                            Next

                                    End Select
                                Next


                                ' The engineering configuration page is handled separately. Only
                                ' the tpEngStatus page of its inner TabControl is scanned.
                                If tp.Name.ToUpper = "tabEngConfig".ToUpper Then
                                    For Each c3 As Control In tp.Controls
                                        Select Case c3.GetType.Name.ToUpper

                                            Case "TabControl".ToUpper
                                                For Each TP4 As TabPage In CType(c3, TabControl).TabPages
                                                    Select Case TP4.Name
                                                        Case "tpEngStatus"
                                                            B = Me.GetBadgerStatusControls(TP4)
                                                            For Each x In B
                                                                lst.Add(x)
                                                            Next
                                                        Case Else

                                                    End Select
                                                Next
                                        End Select
                                    Next


                                End If

                        End Select
                    Next

                ' Status group boxes can also sit directly on the form, outside any tab control.
                Case "GroupBox".ToUpper
                    Select Case ctrl.Name
                        Case "grpStatusNoTab", "grpStatusNoTab1", "grpStatusNoTab2", "grpStatusNoTab3"
                            B = Me.GetBadgerStatusControls(ctrl)
                            For Each x In B
                                lst.Add(x)
                            Next
                        Case Else
                    End Select


            End Select
        Next

        'need to find the control and add the setting even if on tab 1
        For Each ctrl As Control In _frm.Controls
            ' The command group is scanned through GetBadgerSettingsFromParent rather than the
            ' status routine, so its records keep each control's own register type. Only two
            ' levels inside the group are searched.
            Select Case ctrl.Name.ToUpper
                Case "grpCommand".ToUpper
                    For Each c3 As Control In ctrl.Controls
                        If c3.GetType.Name.ToUpper.StartsWith("BADGER") Then
                            Dim lstC As List(Of BadgerSettings) = GetBadgerSettingsFromParent(c3)
                            For Each x In lstC
                                lst.Add(x)
                            Next
                        Else
                            ' c4 has no declared type, so it is an Object, and the calls on it and
                            ' the hand-off to GetBadgerSettingsFromParent are resolved by late
                            ' binding at run time.
                            For Each c4 In c3.Controls
                                If c4.GetType.Name.ToUpper.StartsWith("BADGER") Then
                                    Dim lstC As List(Of BadgerSettings) = GetBadgerSettingsFromParent(c4)
                                    For Each x In lstC
                                        lst.Add(x)
                                    Next
                                End If
                            Next

                        End If

                    Next

            End Select
        Next

        Return lst
    End Function

    ''' <summary>
    ''' Recursively collects BadgerStatusLabel and BadgerDomainUpDown controls whose part family
    ''' includes the current part. Each record is forced to register type 0, whatever the control
    ''' declares.
    ''' </summary>
    Private Function GetBadgerStatusControls(ctlParent As Control) As List(Of BadgerSettings)

        Dim lstBadgerSettings As New List(Of BadgerSettings)

        For Each ctrl As Control In ctlParent.Controls

            If ctrl.GetType.Name.ToUpper.StartsWith("badger".ToUpper) Then
                Select Case True
                    Case TypeOf ctrl Is BadgerControls.BadgerStatusLabel
                        Dim bitset As New BadgerSettings
                        Dim lblS As BadgerControls.BadgerStatusLabel = ctrl
                        If SearchPartFamily(lblS.PartFamilyList) Then
                            bitset.NumOfBits = lblS.NumOfBits
                            bitset.PartFamily = lblS.PartFamilyList
                            bitset.Register = lblS.Register
                            bitset.StartingBit = lblS.StartingBit
                            bitset.RegType = CType(0, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
                            lstBadgerSettings.Add(bitset)
                        End If
                        lblS = Nothing

                    Case TypeOf ctrl Is BadgerControls.BadgerDomainUpDown
                        Dim bitset As New BadgerSettings
                        Dim updk As BadgerControls.BadgerDomainUpDown = ctrl
                        If SearchPartFamily(updk.PartFamilyList) Then
                            bitset.NumOfBits = updk.NumOfBits
                            bitset.PartFamily = updk.PartFamilyList
                            bitset.Register = updk.Register
                            bitset.StartingBit = updk.StartingBit
                            bitset.RegType = CType(0, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
                            lstBadgerSettings.Add(bitset)
                        End If
                        updk = Nothing

                    Case Else


                End Select

            End If

            ' The recursion also enters Badger controls that have children, so a status control
            ' nested inside another Badger control is still found.
            If ctrl.HasChildren Then
                lstBadgerSettings.AddRange(GetBadgerStatusControls(ctrl))

            End If
        Next

        Return lstBadgerSettings

    End Function

    ''' <summary>
    ''' Searches only TabControls placed directly on the form, and only pages named tabStatus,
    ''' tabStatusFG or tabInterrupts. It returns the first control, walking depth-first, whose
    ''' register, starting bit and width match with register type 0, or Nothing.
    ''' </summary>
    Public Function GetStatusControlFromRegBit(_frm As Form, ByVal intReg As Integer, ByVal bytSBit As Byte, ByVal bytNumBits As Byte) As Control

        For Each ctrl As Control In _frm.Controls

            Select Case ctrl.GetType.Name.ToUpper

                Case "TabControl".ToUpper
                    For Each tp As TabPage In CType(ctrl, TabControl).TabPages
                        Select Case tp.Name
                            Case "tabStatus", "tabStatusFG", "tabInterrupts"
                                For Each cm As Control In tp.Controls
                                    Dim ctlReturn As Control = GetChildControlStatus(cm, intReg, bytSBit, bytNumBits)
                                    If ctlReturn Is Nothing Then
                                        Continue For
                                    Else
                                        Return ctlReturn

                                    End If
                                Next


                        End Select  'case tp.name for status tabs

                    Next

            End Select
        Next

        Return Nothing

    End Function

    ''' <summary>
    ''' Returns the command control by recursing through all controls on the form
    ''' </summary>
    ''' <param name="mainCtl">The main control starting the recursive search.</param>
    ''' <param name="intReg">The register matched against when iterating through 
    ''' the children.</param>
    ''' <param name="bytSBit">The starting bit to match for.</param>
    ''' <param name="bytNumBits">The number of bits to match against. </param>
    ''' <returns>Null if not found or a control reference</returns>
    Public Function GetCommandControlFromRegBit(mainCtl As Control, intReg As Integer, bytSBit As Byte, bytNumBits As Byte) As Control

        Dim ctlReturn As Control = mainCtl

        ' Each child's own subtree is searched before the child itself is tested against register
        ' type 3. mainCtl is never tested, so a match deeper down wins over a matching ancestor.
        For Each ctrl As Control In mainCtl.Controls

            If ctrl.HasChildren Then
                Dim ctlRet As Control = GetCommandControlFromRegBit(ctrl, intReg, bytSBit, bytNumBits)
                If ctlRet IsNot Nothing Then
                    Return ctlRet
                End If
            End If

            Dim ctlCheck As Control = ScanBadgerContainer(ctrl, intReg, bytSBit, bytNumBits,
                                                          CType(3, BadgerInterfaces.Interfaces.BadgerRegisterTypes))
            If ctlCheck Is Nothing Then
                Continue For
            Else
                Return ctlCheck
            End If
        Next

        Return Nothing

    End Function


    ''' <summary>
    ''' Pre-order search: the control itself is tested first with register type 0, then each child
    ''' in turn, and the first match found is returned.
    ''' </summary>
    Private Function GetChildControlStatus(ctlChild As Control, intReg As Integer, bytSBit As Byte, bytNumBits As Byte) As Control

        Dim ctlCheck As Control = ScanBadgerContainer(ctlChild, intReg, bytSBit, bytNumBits, CType(0, BadgerInterfaces.Interfaces.BadgerRegisterTypes))
        If ctlCheck IsNot Nothing Then
            Return ctlCheck
        End If

        'can have mulliple levels of child controls
        If ctlChild.HasChildren Then
            For Each cc1 As Control In ctlChild.Controls
                Dim ctlReturn As Control = GetChildControlStatus(cc1, intReg, bytSBit, bytNumBits)
                If ctlReturn Is Nothing Then
                    Continue For
                Else
                    Return ctlReturn
                End If

            Next


        End If

        Return Nothing
    End Function

    ''' <summary>
    ''' Searches the cached _lstControls instead of walking the tab control. Each cached control is
    ''' cast to IBadgerRegisterBit for the register and starting bit, and its NumOfBits is read by
    ''' late binding. And does not short-circuit, so all three values are read for every control.
    ''' </summary>
    Public Function GetControlFromRegBit(tMain As TabControl, intReg As Integer, bytSBit As Byte, bytNumBits As Byte, myRegType As BadgerInterfaces.Interfaces.BadgerRegisterTypes) As Control

        Dim lstBadgerControls As List(Of Control) = _lstControls.FindAll(Function(p As Control) _
                                                                             CType(p, clsBadgerIF.IBadgerRegisterBit).Register = intReg _
                                         And CType(p, clsBadgerIF.IBadgerRegisterBit).StartingBit = bytSBit _
                                         And CObj(p).NumOfBits = bytNumBits)

        If lstBadgerControls.Count = 0 Then
            Return Nothing
        ElseIf lstBadgerControls.Count > 1 And lstBadgerControls(0).GetType.Name.ToUpper <> "BadgerPanel".ToUpper Then
            MsgBox("Error: found multiple controls for same register/bit combo")
        End If

        Return lstBadgerControls(0)

    End Function

    ''' <summary>
    ''' loops through the controls in the scan container and checks if they match the register, bit position and bit width
    ''' </summary>
    Private Function ScanContainerRecursive(ctrl As Control, intReg As Integer, bytSBit As Byte, bytNumBits As Byte, myRegType As BadgerInterfaces.Interfaces.BadgerRegisterTypes) As Control

        For Each CTL As Control In ctrl.Controls
            Dim ctlRet As Control = ScanBadgerContainer(CTL, intReg, bytSBit, bytNumBits, myRegType)

            If ctlRet Is Nothing Then
                If CTL.HasChildren Then
                    Dim ctlRet2 As Control = ScanContainerRecursive(CTL, intReg, bytSBit, bytNumBits, myRegType)
                    If ctlRet2 Is Nothing Then
                        Continue For
                    Else
                        Return ctlRet2
                    End If
                End If
            Else
                Return ctlRet

            End If
        Next

        Return Nothing


    End Function

    ''' <summary>
    ''' Checks if the control matches the register, bit position, bit width and register type
    ''' </summary>
    Private Function ScanBadgerContainer(ctlBadger As Control, intReg1 As Integer, bytSBit1 As Byte, bytNumBits1 As Byte, myRegType As BadgerInterfaces.Interfaces.BadgerRegisterTypes) As Control

        ' Properties are read by reflection, so a control lacking any of them throws, and the
        ' Catch turns that into Nothing. Non-Badger controls therefore never match instead of
        ' stopping a search.
        Try
            Dim intReg As Long = ctlBadger.GetType.GetProperty("Register").GetValue(ctlBadger)
            Dim intRegType As BadgerInterfaces.Interfaces.BadgerRegisterTypes = ctlBadger.GetType.GetProperty("RegisterType").GetValue(ctlBadger)
            Dim bytNumBits As Byte = ctlBadger.GetType.GetProperty("NumOfBits").GetValue(ctlBadger)
            Dim bytSBit As Byte = ctlBadger.GetType.GetProperty("StartingBit").GetValue(ctlBadger)
            Dim strPFList As String = ctlBadger.GetType.GetProperty("PartFamilyList").GetValue(ctlBadger)

            ' All four values must match. For example, a control on register 4, bit 3, width 2
            ' with register type 0 is found by a status search but not by a command search, which
            ' asks for type 3.
            If intReg = intReg1 And bytSBit = bytSBit1 And bytNumBits = bytNumBits1 And intRegType = myRegType Then
                Return ctlBadger
            End If


        Catch ex As Exception
            Return Nothing
        End Try

        Return Nothing

    End Function

    ''' <summary>
    ''' Copies a control's register, type, width, starting bit and part-family list into a new
    ''' record by reflection, and tags it with strType. If any property is missing, the exception is
    ''' swallowed and Nothing is returned, which callers add to their lists unchanged.
    ''' </summary>
    Private Function UpdateControlList(ctrl As Control, strType As String) As BadgerSettings
        Dim bitSet As New BadgerSettings
        Try
            bitSet.Register = ctrl.GetType.GetProperty("Register").GetValue(ctrl)

            bitSet.RegType = ctrl.GetType.GetProperty("RegisterType").GetValue(ctrl)

            bitSet.NumOfBits = ctrl.GetType.GetProperty("NumOfBits").GetValue(ctrl)

            bitSet.StartingBit = ctrl.GetType.GetProperty("StartingBit").GetValue(ctrl)
            bitSet.PartFamily = ctrl.GetType.GetProperty("PartFamilyList").GetValue(ctrl)
            bitSet.ControlType = strType

            Return bitSet
        Catch ex As Exception

        End Try
        Return Nothing
    End Function

    Private Function GetParentTabName(ctl As Control) As String
        Do While ctl.Parent.Name.ToUpper <> "tabMain".ToUpper
            ctl = ctl.Parent
        Loop
        Return ctl.Name
    End Function

    ''' <summary>
    ''' One register bit-field record: the register, its starting bit, its width, a register type
    ''' and part-family text. It implements IComparable by register alone, while the
    ''' SortRegisterBitHelper comparer adds the starting bit.
    ''' </summary>
    Public Class BadgerSettings
        Implements clsBadgerIF.IBadgerRegisterBit
        Implements IComparable

        Private _ControlType As String = ""
        ''' <summary>
        ''' Records not filled from a control keep register type 3, the same value
        ''' GetCommandControlFromRegBit searches for. Records built from the charger dictionary fall
        ''' into that group.
        ''' </summary>
        Private _RegType As BadgerInterfaces.Interfaces.BadgerRegisterTypes = CType(3, BadgerInterfaces.Interfaces.BadgerRegisterTypes)
        Private _Register As Integer = 0
        Private _NumOfBits As Byte = 0
        Private _StartingBit As Byte = 0
        Private _PartFamily As String
        ''' <summary>
        ''' The Badger default is what every record built in this class carries, because nothing
        ''' here assigns SummitType.
        ''' </summary>
        Private _SummitType As SummitRegisterType = SummitRegisterType.Badger

        ''' <summary>
        ''' The implementation is private, so it is reachable only through IComparable, for example
        ''' by List.Sort with no comparer. It compares registers only. A non-BadgerSettings argument
        ''' makes the CType cast throw.
        ''' </summary>
        Private Function CompareTo(obj As Object) As Integer Implements IComparable.CompareTo
            Dim e As clsBadgerMain.BadgerSettings = CType(obj, clsBadgerMain.BadgerSettings)


            If Me.Register < e.Register Then
                Return -1
            ElseIf Me.Register > e.Register Then
                Return 1
            Else
                Return 0
            End If


        End Function

        Public Property ControlType As String
            Get
                Return _ControlType
            End Get
            Set(ByVal value As String)
                _ControlType = value
            End Set
        End Property

        Public Property NumOfBits As Byte
            Get
                Return _NumOfBits
            End Get
            Set(ByVal value As Byte)
                _NumOfBits = value
            End Set
        End Property

        Public Property Register As Long Implements clsBadgerIF.IBadgerRegisterBit.Register
            Get
                Return _Register
            End Get
            Set(ByVal value As Long)
                _Register = value
            End Set
        End Property

        ''' <summary>
        ''' Exposed as Integer although the field is the register-type enum, so callers can assign
        ''' any numeric value, and the filters compare it numerically.
        ''' </summary>
        Public Property RegType As Integer
            Get
                Return _RegType
            End Get
            Set(ByVal value As Integer)
                _RegType = value
            End Set
        End Property

        Public Property SummitType As Integer
            Get
                Return _SummitType
            End Get
            Set(ByVal value As Integer)
                _SummitType = value
            End Set
        End Property

        Public Property SettingType As String
            Get
                Return _SettingType
            End Get
            Set(ByVal value As String)
                _SettingType = value
            End Set
        End Property

        Public Function RegisterBitDesc() As String Implements clsBadgerIF.IBadgerRegisterBit.RegisterBitDesc
            Dim bctl As New clsBadgerControls
            ' Formatting is delegated to clsBadgerControls. The record's SummitType is passed
            ' along with the register, starting bit and width.
            Return bctl.RegisterBitDesc(_SummitType, _Register, _StartingBit, _NumOfBits)
        End Function

        Public Function RegisterBitDescNoType() As String Implements clsBadgerIF.IBadgerRegisterBit.RegisterBitDescNoType
            Dim bctl As New clsBadgerControls
            ' Same delegation as RegisterBitDesc but without the type, so records that differ only
            ' in type produce the same text.
            Return bctl.RegisterBitDescNoType(_Register, _StartingBit, _NumOfBits)
        End Function

        ''' <summary>
        ''' New records start with SettingType Other. No code in this class assigns another value.
        ''' </summary>
        Private _SettingType As clsBadgerMain.SettingType = clsBadgerMain.SettingType.Other

        Public Property StartingBit As Byte Implements clsBadgerIF.IBadgerRegisterBit.StartingBit
            Get
                Return _StartingBit
            End Get
            Set(ByVal value As Byte)
                _StartingBit = value
            End Set
        End Property

        Public Property PartFamily As String
            Get
                Return _PartFamily
            End Get
            Set(ByVal value As String)
                _PartFamily = value
            End Set
        End Property

    End Class

    Public Enum SettingType
        Status
        Interrupt
        Control
        Configuration
        Golden
        Test
        Trim
        Unused
        Other
    End Enum

    Public Enum SummitRegisterType
        Configuration = 0 'to be used for both config, trim and test
        Status = 1
        Command = 2
        Factory = 3
        Trim = 4
        Badger = 5  'will use RegisterType variable
    End Enum

    ''' <summary>
    ''' Validates that the factory settings are accurate by comparing the register/bits against those in the settings file.
    ''' </summary>
    ''' <returns></returns>
    Public Function ValidateFactorySettings() As String
        Dim strResult As String = ""

        Dim lstFactorySettings As List(Of BadgerSettings) = BadgerSettingsListRegisterByType(CType(3, BadgerInterfaces.Interfaces.BadgerRegisterTypes))

        Return strResult
    End Function

End Class
