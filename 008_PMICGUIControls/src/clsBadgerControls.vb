' Holds helpers shared by the Badger controls. Two formatters turn a register address and bit
' range into hover text, a caption setter copies a panel's Tag into a docked child, and a
' name-based lookup finds the label that belongs to an input control.
Imports System.Runtime.CompilerServices
Imports System.Windows.Forms
Imports PMICGUI_Controller
Imports PMICGUI_Encoding_Library
Imports PMICGUI_Encoding_Library.clsEncoding
Imports PMICGUI_Common_Library
Imports PMICGUI_Controller.clsPMIC_GUI_Controller
Imports BadgerInterfaces

Public Class clsBadgerControls

    ''' <summary>
    ''' The prefix comes from the register type, and types without a case leave it empty. The
    ''' address is written as upper-case hex padded to at least five digits, then the range runs
    ''' from the starting bit down. For example, register 418, start 7 and 3 bits gives 001A2[7:5],
    ''' and a single bit gives 001A2[7].
    ''' </summary>
    Public Function RegisterBitDesc(Type As clsBadgerMain.SummitRegisterType, lngRegister As Long, bytStartingBit As Byte, bytNumOfBits As Byte) As String
        Dim desc As String
        desc = ""
        Select Case Type
            Case clsBadgerMain.SummitRegisterType.Configuration
                desc = "Configuration Register "
            Case clsBadgerMain.SummitRegisterType.Command
                desc = "Command Register "
            Case clsBadgerMain.SummitRegisterType.Factory
                desc = "Factory Prog Register "
            Case clsBadgerMain.SummitRegisterType.Status
                desc = "Status Register "
            Case clsBadgerMain.SummitRegisterType.Trim
                desc = "Trim Register "
            Case clsBadgerMain.SummitRegisterType.Badger
                MsgBox("BadgerType:")
        End Select
        If bytNumOfBits = 1 Then
            desc = desc & Convert.ToString(lngRegister, 16).ToUpper.PadLeft(5, "0"c) & "[" & bytStartingBit & "]"
        Else
            desc = desc & Convert.ToString(lngRegister, 16).ToUpper.PadLeft(5, "0"c) & "[" & bytStartingBit & ":" & (1 + bytStartingBit - bytNumOfBits) & "]"
        End If
        Return desc
    End Function

    ''' <summary>
    ''' Uses the same address and range format as RegisterBitDesc without the prefix; for example,
    ''' register 418, start 7 and 3 bits gives 001A2[7:5].
    ''' </summary>
    Public Function RegisterBitDescNoType(lngRegister As Long, bytStartingBit As Byte, bytNumOfBits As Byte) As String
        Dim desc As String
        desc = ""
        If bytNumOfBits = 1 Then
            desc = desc & Convert.ToString(lngRegister, 16).ToUpper.PadLeft(5, "0"c) & "[" & bytStartingBit & "]"
        Else
            desc = desc & Convert.ToString(lngRegister, 16).ToUpper.PadLeft(5, "0"c) & "[" & bytStartingBit & ":" & (1 + bytStartingBit - bytNumOfBits) & "]"
        End If
        Return desc
    End Function

    ''' <summary>
    ''' Only the first child in collection order that is docked Top or Left receives the panel's Tag
    ''' as its Text. If no child is docked that way, nothing changes.
    ''' </summary>
    Public Sub SetCaption(ByVal pnl As Panel)
        For Each ctl As Control In pnl.Controls
            If ctl.Dock = DockStyle.Top Or ctl.Dock = DockStyle.Left Then
                ctl.Text = pnl.Tag
                Exit For
            End If
        Next
    End Sub

    Public Function GetLabelControl(ByVal mySC As Control, ByVal mySCParent As Control) As Label
        Dim strLabelName As String

        strLabelName = ""
        Dim strTypeName As String
        ' Matching uses the runtime type name, so a subclass with a different name gets no label
        ' name. Replace swaps every occurrence of the prefix case-sensitively; for example,
        ' cboVoltage becomes lblVoltage.
        strTypeName = mySC.GetType.Name.ToUpper
        If strTypeName = "BadgerComboBox".ToUpper Then
            strLabelName = Replace(mySC.Name, "cbo", "lbl")
        ElseIf strTypeName = "BadgerTextBox".ToUpper Then
            strLabelName = Replace(mySC.Name, "txt", "lbl")
        ElseIf strTypeName = "BadgerDomainUpDown".ToUpper OrElse strTypeName = "BadgerDomainUpDownFG2".ToUpper Then
            strLabelName = Replace(mySC.Name, "dud", "lbl")
        End If

        ' Only direct children are searched. For any other control type strLabelName stays empty,
        ' so only a child with an empty Name can match. A match that is not a Label fails the
        ' conversion to the return type.
        For Each con As Control In mySCParent.Controls
            If con.Name.ToUpper = strLabelName.ToUpper Then
                Return con
            End If
        Next
        Return Nothing
    End Function
End Class
