' Keeps one shared controller that turns control changes on the PMIC module forms into register
' writes and then redraws those forms' register grids. For each module, three fields load that
' module's register set through GetRegs, take its register list, and wrap the list in a
' clsRegisterUpdates object. UIControlChange picks the update object by the form's Form_Name and
' writes the changed bit field only while that module's form-loaded flag is set. It then stores
' the recomputed checksum on the form, refreshes the grid through ShowGridData and, unless
' clsGlobals.gblnRead is set, scrolls to the changed register through ScrollConfigGridByRegister.
' ShowGridData picks the update object again from the grid's parent form Name, so the form-name
' strings in the two Select Case blocks must stay in step.
Option Explicit On

Imports System.Windows.Forms
Imports ModuleRegs
Imports BadgerInterfaces
Imports BadgerInterfaces.Interfaces
Imports PMICGUI_Common_Library

Public Class clsPMIC_GUI_Controller

    ''' <summary>
    ''' Holds the one controller instance. It stays Nothing until the first GetPMICGUIController
    ''' call creates it, and every later call returns the same object.
    ''' </summary>
    Shared _controller As clsPMIC_GUI_Controller
    'clsTemplate

    Private oTemplateRegs As clsTemplateRegisters = clsTemplateRegisters.GetRegs()
    ''' <summary>
    ''' Every module group below uses the same three fields: the register-set object, its register
    ''' list, and an update object built over that list. VB runs field initializers in textual
    ''' order, so each list must be declared after its register object and each update object after
    ''' its list; otherwise Nothing would be passed along.
    ''' </summary>
    Private lstTemplateRegs As List(Of IBadgerRegister) = oTemplateRegs.TemplateRegisters
    ''' <summary>
    ''' This update object is what the frmTemplate branches of UIControlChange and ShowGridData use
    ''' to write registers, compute checksums and look up registers by address.
    ''' </summary>
    Private objRegUpdatesTemplate As New clsRegisterUpdates(lstTemplateRegs)
    'clsTemplate

    'clsREVID
    Private oRevIDRegs As clsRevIdRegisters = clsRevIdRegisters.GetRegs()
    Private lstRevIDRegs As List(Of IBadgerRegister) = oRevIDRegs.RevIdRegisters
    ''' <summary>
    ''' The frmRevId branch of UIControlChange computes its checksum through this object without the
    ''' register-type argument that the other branches pass.
    ''' </summary>
    Private objRegUpdatesREVId As New clsRegisterUpdates(lstRevIDRegs)
    'clsREVID

    'clsCharger
    Private oChargerRegs As clsChargerRegisters = clsChargerRegisters.GetRegs()
    Private lstChargerRegs As List(Of IBadgerRegister) = oChargerRegs.ChargerRegisters
    Private objRegUpdatesCharger As New clsRegisterUpdates(lstChargerRegs)
    'clsCharger

    'clsHaptics
    Private oHapticsRegs As clsHapticsRegisters = clsHapticsRegisters.GetRegs()
    Private lstHapticsRegs As List(Of IBadgerRegister) = oHapticsRegs.HapticsRegisters
    Private objRegUpdatesHaptics As New clsRegisterUpdates(lstHapticsRegs)
    'clsHaptics

    'clsQG
    Private oQGRegs As clsQGRegisters = clsQGRegisters.GetRegs()
    Private lstQGRegs As List(Of IBadgerRegister) = oQGRegs.QGRegisters
    Private objRegUpdatesQG As New clsRegisterUpdates(lstQGRegs)
    'clsQG

    'clsRGB
    Private oRGBRegs As clsRGBRegisters = clsRGBRegisters.GetRegs()
    Private lstRGBRegs As List(Of IBadgerRegister) = oRGBRegs.RGBRegisters
    Private objRegUpdatesRGB As New clsRegisterUpdates(lstRGBRegs)
    'clsRGB

    'clsFlash
    Private oFlashRegs As clsFlashRegisters = clsFlashRegisters.GetRegs()
    Private lstFlashRegs As List(Of IBadgerRegister) = oFlashRegs.FlashRegisters
    Private objRegUpdatesFlash As New clsRegisterUpdates(lstFlashRegs)
    'clsFlash

    'clsBoB
    Private oBoBRegs As clsBoBRegisters = clsBoBRegisters.GetRegs()
    Private lstBoBRegs As List(Of IBadgerRegister) = oBoBRegs.BoBRegisters
    Private objRegUpdatesBoB As New clsRegisterUpdates(lstBoBRegs)
    'clsBoB

    'clsBoB2
    Private oBoBRegs2 As clsBoBRegisters2 = clsBoBRegisters2.GetRegs()
    Private lstBoBRegs2 As List(Of IBadgerRegister) = oBoBRegs2.BoBRegisters2
    ''' <summary>
    ''' BoB2 has its own register class, list and update object, so changes on frmBoB2 never touch
    ''' the frmBoB registers.
    ''' </summary>
    Private objRegUpdatesBoB2 As New clsRegisterUpdates(lstBoBRegs2)
    'clsBoB2

    'clsUSBPHY
    Private oUSBPHYRegs As clsUSBPHYRegisters = clsUSBPHYRegisters.GetRegs()
    Private lstUSBPHYRegs As List(Of IBadgerRegister) = oUSBPHYRegs.USBPHYRegisters
    Private objRegUpdatesUSBPHY As New clsRegisterUpdates(lstUSBPHYRegs)
    'clsUSBPHY

    'clsFTS_V8D
    Private oRegsFTS_V8D As clsFTSRegisters_V8D = clsFTSRegisters_V8D.GetRegs
    ''' <summary>
    ''' The four FTS_V8 variants read a property with the same name, FTSRegisters_V8, from four
    ''' different register classes, and each variant gets its own update object. Mixing up the class
    ''' and the update field here would route one form's changes into another variant's registers.
    ''' </summary>
    Private lstRegsFTS_V8D As List(Of IBadgerRegister) = oRegsFTS_V8D.FTSRegisters_V8
    Private objRegUpdatesFTS_V8D As New clsRegisterUpdates(lstRegsFTS_V8D)
    'clsFTS_V8D

    'clsFTS_V8F
    Private oRegsFTS_V8F As clsFTSRegisters_V8F = clsFTSRegisters_V8F.GetRegs
    Private lstRegsFTS_V8F As List(Of IBadgerRegister) = oRegsFTS_V8F.FTSRegisters_V8
    Private objRegUpdatesFTS_V8F As New clsRegisterUpdates(lstRegsFTS_V8F)
    'clsFTS_V8F

    'clsFTS_V8G
    Private oRegsFTS_V8G As clsFTSRegisters_V8G = clsFTSRegisters_V8G.GetRegs
    Private lstRegsFTS_V8G As List(Of IBadgerRegister) = oRegsFTS_V8G.FTSRegisters_V8
    Private objRegUpdatesFTS_V8G As New clsRegisterUpdates(lstRegsFTS_V8G)
    'clsFTS_V8G

    'clsFTS_V8I
    Private oRegsFTS_V8I As clsFTSRegisters_V8I = clsFTSRegisters_V8I.GetRegs
    Private lstRegsFTS_V8I As List(Of IBadgerRegister) = oRegsFTS_V8I.FTSRegisters_V8
    Private objRegUpdatesFTS_V8I As New clsRegisterUpdates(lstRegsFTS_V8I)
    'clsFTS_V8I

    'clsLDO_V8D
    Private oRegsLDO_V8D As clsLDORegisters_V8D = clsLDORegisters_V8D.GetRegs
    ''' <summary>
    ''' The LDO_V8 variants follow the FTS_V8 pattern: one shared property name, LDORegisters_V8, on
    ''' four distinct classes, each with its own update object.
    ''' </summary>
    Private lstRegsLDO_V8D As List(Of IBadgerRegister) = oRegsLDO_V8D.LDORegisters_V8
    Private objRegUpdatesLDO_V8D As New clsRegisterUpdates(lstRegsLDO_V8D)
    'clsLDO_V8D

    'clsLDO_V8F
    Private oRegsLDO_V8F As clsLDORegisters_V8F = clsLDORegisters_V8F.GetRegs
    Private lstRegsLDO_V8F As List(Of IBadgerRegister) = oRegsLDO_V8F.LDORegisters_V8
    Private objRegUpdatesLDO_V8F As New clsRegisterUpdates(lstRegsLDO_V8F)
    'clsLDO_V8F

    'clsLDO_V8G
    Private oRegsLDO_V8G As clsLDORegisters_V8G = clsLDORegisters_V8G.GetRegs
    Private lstRegsLDO_V8G As List(Of IBadgerRegister) = oRegsLDO_V8G.LDORegisters_V8
    Private objRegUpdatesLDO_V8G As New clsRegisterUpdates(lstRegsLDO_V8G)
    'clsLDO_V8G

    'clsLDO_V8I
    Private oRegsLDO_V8I As clsLDORegisters_V8I = clsLDORegisters_V8I.GetRegs
    Private lstRegsLDO_V8I As List(Of IBadgerRegister) = oRegsLDO_V8I.LDORegisters_V8
    Private objRegUpdatesLDO_V8I As New clsRegisterUpdates(lstRegsLDO_V8I)
    'clsLDO_V8I

    'clsLDO_NaloK
    Private oRegsLDO_NaloK As clsLDORegisters_NaloK = clsLDORegisters_NaloK.GetRegs
    Private lstRegsLDO_NaloK As List(Of IBadgerRegister) = oRegsLDO_NaloK.LDORegisters_NaloK
    Private objRegUpdatesLDO_NaloK As New clsRegisterUpdates(lstRegsLDO_NaloK)
    'clsLDO_NaloK

    'clsFTS_V6F
    Private oRegsFTS_V6F As clsFTSRegisters_V6F = clsFTSRegisters_V6F.GetRegs
    ''' <summary>
    ''' The V6 FTS and LDO variants read FTSRegisters_V6 or LDORegisters_V6 from their own classes,
    ''' the same way the V8 groups do.
    ''' </summary>
    Private lstRegsFTS_V6F As List(Of IBadgerRegister) = oRegsFTS_V6F.FTSRegisters_V6
    Private objRegUpdatesFTS_V6F As New clsRegisterUpdates(lstRegsFTS_V6F)
    'clsFTS_V6F

    'clsFTS_V6J
    Private oRegsFTS_V6J As clsFTSRegisters_V6J = clsFTSRegisters_V6J.GetRegs
    Private lstRegsFTS_V6J As List(Of IBadgerRegister) = oRegsFTS_V6J.FTSRegisters_V6
    Private objRegUpdatesFTS_V6J As New clsRegisterUpdates(lstRegsFTS_V6J)
    'clsFTS_V6J

    'clsLDO_Humu
    Private oRegsLDO_Humu As clsLDORegisters_Humu = clsLDORegisters_Humu.GetRegs
    Private lstRegsLDO_Humu As List(Of IBadgerRegister) = oRegsLDO_Humu.LDORegisters_Humu
    Private objRegUpdatesLDO_Humu As New clsRegisterUpdates(lstRegsLDO_Humu)
    'clsLDO_Humu

    'clsLDO_V6F
    Private oRegsLDO_V6F As clsLDORegisters_V6F = clsLDORegisters_V6F.GetRegs
    Private lstRegsLDO_V6F As List(Of IBadgerRegister) = oRegsLDO_V6F.LDORegisters_V6
    Private objRegUpdatesLDO_V6F As New clsRegisterUpdates(lstRegsLDO_V6F)
    'clsLDO_V6F

    'clsLDO_V6J
    Private oRegsLDO_V6J As clsLDORegisters_V6J = clsLDORegisters_V6J.GetRegs
    Private lstRegsLDO_V6J As List(Of IBadgerRegister) = oRegsLDO_V6J.LDORegisters_V6
    Private objRegUpdatesLDO_V6J As New clsRegisterUpdates(lstRegsLDO_V6J)
    'clsLDO_V6J

    'clsGPIO_Humu
    Private oRegsGPIO_Humu As clsGPIORegisters_Humu = clsGPIORegisters_Humu.GetRegs
    Private lstRegsGPIO_Humu As List(Of IBadgerRegister) = oRegsGPIO_Humu.GPIORegisters_Humu
    Private objRegUpdatesGPIO_Humu As New clsRegisterUpdates(lstRegsGPIO_Humu)
    'clsGPIO_Humu

    'clsLDO_AlrinorM
    Private oRegsLDO_AlrinorM As clsLDORegisters_AlrinorM = clsLDORegisters_AlrinorM.GetRegs
    Private lstRegsLDO_AlrinorM As List(Of IBadgerRegister) = oRegsLDO_AlrinorM.LDORegisters_AlrinorM
    Private objRegUpdatesLDO_AlrinorM As New clsRegisterUpdates(lstRegsLDO_AlrinorM)
    'clsLDO_AlrinorM

    'clsLDO_AlrinorN
    Private oRegsLDO_AlrinorN As clsLDORegisters_AlrinorN = clsLDORegisters_AlrinorN.GetRegs
    Private lstRegsLDO_AlrinorN As List(Of IBadgerRegister) = oRegsLDO_AlrinorN.LDORegisters_AlrinorN
    Private objRegUpdatesLDO_AlrinorN As New clsRegisterUpdates(lstRegsLDO_AlrinorN)
    'clsLDO_AlrinorN

    '----------------------------------------------------------------
    '   Function GetPMICGUIController
    '   Creates and returns the singleton instance of Controller object.
    '----------------------------------------------------------------
    Public Shared Function GetPMICGUIController() As clsPMIC_GUI_Controller

        ' The instance is built lazily on the first request. Because the constructor is private,
        ' this is the only place one is made.
        If (_controller Is Nothing) Then
            _controller = New clsPMIC_GUI_Controller()
        End If

        Return _controller

    End Function

    ''' <summary>
    ''' The constructor is private, so callers must go through GetPMICGUIController. All forms
    ''' therefore share one set of update objects and the register values they hold.
    ''' </summary>
    Private Sub New()

    End Sub

    ''' <summary>
    ''' Called when a control on a module form changes. lngRegister is the register address, and the
    ''' bit position, bit count and index are passed to UpdateRegister unchanged. After the write,
    ''' the grid is always refreshed, even when no branch matched or the module form was not flagged
    ''' as loaded.
    ''' </summary>
    Public Sub UIControlChange(frm As IPMICGUI_Form, lngRegister As Long, bytStartingBit As Byte, bytNumOfBits As Byte, bytIndex As Byte)

        ' Without a form there is no name to route on and no grid to refresh, so the whole call is
        ' skipped.
        If frm Is Nothing Then Exit Sub

        ' Both sides are upper-cased, so the match ignores case. A form name missing from this
        ' list makes no register change, but the grid refresh after the Select still runs.
        Select Case frm.Form_Name.ToUpper

            ' Each branch follows this shape. If the module's gblnIsModuleFormLoaded flag is
            ' False, neither the register nor the form's GUIChecksum changes. If it is True, the
            ' bit field is written first and the checksum is computed afterwards, so the checksum
            ' includes the change.
            Case "frmTemplate".ToUpper
                With frm
                    If clsTemplateGlobals.gblnIsModuleFormLoaded Then
                        objRegUpdatesTemplate.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesTemplate.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmRevId".ToUpper
                With frm
                    If clsREVIDGlobals.gblnIsModuleFormLoaded Then
                        objRegUpdatesREVId.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        ' FindChecksum is called here without the BadgerRegisterTypes.All argument
                        ' that every other branch passes.
                        .GUIChecksum = objRegUpdatesREVId.FindChecksum()
                    End If
                End With

            Case "frmCharger".ToUpper
                With frm
                    If clsChargerGlobals.gblnIsModuleFormLoaded Then
                        objRegUpdatesCharger.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesCharger.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmHaptics".ToUpper
                With frm
                    If clsHapticsGlobals.gblnIsModuleFormLoaded Then
                        objRegUpdatesHaptics.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesHaptics.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmQG".ToUpper
                With frm
                    If clsQGGlobals.gblnIsModuleFormLoaded Then
                        objRegUpdatesQG.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesQG.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmRGB".ToUpper
                With frm
                    If clsRGBGlobals.gblnIsModuleFormLoaded Then
                        objRegUpdatesRGB.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesRGB.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmFlash".ToUpper
                With frm
                    If clsFlashGlobals.gblnIsModuleFormLoaded Then
                        objRegUpdatesFlash.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesFlash.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmBoB".ToUpper
                With frm
                    If clsBoBGlobals.gblnIsModuleFormLoaded Then
                        objRegUpdatesBoB.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesBoB.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            ' Select Case compares whole strings, so "FRMBOB2" never matches the "FRMBOB" case
            ' above and reaches its own update object.
            Case "frmBoB2".ToUpper
                With frm
                    If clsBoBGlobals2.gblnIsModuleFormLoaded Then
                        objRegUpdatesBoB2.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesBoB2.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmUSBPHY".ToUpper
                With frm
                    If clsUSBPHYGlobals.gblnIsModuleFormLoaded Then
                        objRegUpdatesUSBPHY.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesUSBPHY.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmFTS_V8D".ToUpper
                With frm
                    If clsFTSGlobals_V8D.gblnIsModuleFormLoaded Then
                        objRegUpdatesFTS_V8D.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesFTS_V8D.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmLDO_V8D".ToUpper
                With frm
                    If clsLDOGlobals_V8D.gblnIsModuleFormLoaded Then
                        objRegUpdatesLDO_V8D.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesLDO_V8D.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmFTS_V8F".ToUpper
                With frm
                    If clsFTSGlobals_V8F.gblnIsModuleFormLoaded Then
                        objRegUpdatesFTS_V8F.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesFTS_V8F.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmLDO_V8F".ToUpper
                With frm
                    If clsLDOGlobals_V8F.gblnIsModuleFormLoaded Then
                        objRegUpdatesLDO_V8F.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesLDO_V8F.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmFTS_V8G".ToUpper
                With frm
                    If clsFTSGlobals_V8G.gblnIsModuleFormLoaded Then
                        objRegUpdatesFTS_V8G.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesFTS_V8G.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmLDO_V8G".ToUpper
                With frm
                    If clsLDOGlobals_V8G.gblnIsModuleFormLoaded Then
                        objRegUpdatesLDO_V8G.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesLDO_V8G.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmFTS_V8I".ToUpper
                With frm
                    If clsFTSGlobals_V8I.gblnIsModuleFormLoaded Then
                        objRegUpdatesFTS_V8I.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesFTS_V8I.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmLDO_V8I".ToUpper
                With frm
                    If clsLDOGlobals_V8I.gblnIsModuleFormLoaded Then
                        objRegUpdatesLDO_V8I.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesLDO_V8I.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmLDO_NaloK".ToUpper
                With frm
                    If clsLDOGlobals_NaloK.gblnIsModuleFormLoaded Then
                        objRegUpdatesLDO_NaloK.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesLDO_NaloK.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmFTS_V6F".ToUpper
                With frm
                    If clsFTSGlobals_V6F.gblnIsModuleFormLoaded Then
                        objRegUpdatesFTS_V6F.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesFTS_V6F.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmFTS_V6J".ToUpper
                With frm
                    If clsFTSGlobals_V6J.gblnIsModuleFormLoaded Then
                        objRegUpdatesFTS_V6J.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesFTS_V6J.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmLDO_Humu".ToUpper
                With frm
                    If clsLDOGlobals_Humu.gblnIsModuleFormLoaded Then
                        objRegUpdatesLDO_Humu.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesLDO_Humu.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmLDO_V6F".ToUpper
                With frm
                    If clsLDOGlobals_V6F.gblnIsModuleFormLoaded Then
                        objRegUpdatesLDO_V6F.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesLDO_V6F.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmLDO_V6J".ToUpper
                With frm
                    If clsLDOGlobals_V6J.gblnIsModuleFormLoaded Then
                        objRegUpdatesLDO_V6J.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesLDO_V6J.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmGPIO_Humu".ToUpper
                With frm
                    If clsGPIOGlobals_Humu.gblnIsModuleFormLoaded Then
                        objRegUpdatesGPIO_Humu.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesGPIO_Humu.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmLDO_AlrinorM".ToUpper
                With frm
                    If clsLDOGlobals_AlrinorM.gblnIsModuleFormLoaded Then
                        objRegUpdatesLDO_AlrinorM.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesLDO_AlrinorM.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

            Case "frmLDO_AlrinorN".ToUpper
                With frm
                    If clsLDOGlobals_AlrinorN.gblnIsModuleFormLoaded Then
                        objRegUpdatesLDO_AlrinorN.UpdateRegister(lngRegister, bytStartingBit, bytNumOfBits, bytIndex)
                        .GUIChecksum = objRegUpdatesLDO_AlrinorN.FindChecksum(BadgerRegisterTypes.All)
                    End If
                End With

        End Select

        Dim intRowIndex As Integer

        If frm.DictGrid.ContainsKey(lngRegister) Then
            intRowIndex = frm.DictGrid.Item(lngRegister)
        Else : intRowIndex = 0
        End If

        With frm
            ' Passing 0 as the format makes ShowGridData take the number base from the form's
            ' radio buttons. ShowGridData routes by the grid's parent form Name, not by Form_Name.
            ShowGridData(0, .RadioBin, .RadioDec, .RadioHex, .GridRegs)

            ' While clsGlobals.gblnRead is True, the grid values are still redrawn, but the
            ' selection and scroll position stay where they are.
            If Not clsGlobals.gblnRead Then
                ScrollConfigGridByRegister(frm, .GridRegs, lngRegister)

            End If

        End With

    End Sub

    ''' <summary>
    ''' Selects the grid row for a register and scrolls in whole pages, so the row becomes visible.
    ''' DictGrid maps a register address to its row index, and an address not in the dictionary
    ''' falls back to row 0.
    ''' </summary>
    Private Sub ScrollConfigGridByRegister(f As IPMICGUI_Form, grd As DataGridView, lngReg As Long)
        Try

            Dim intRowIndex As Integer
            If f.DictGrid.ContainsKey(lngReg) Then
                intRowIndex = f.DictGrid.Item(lngReg)
            Else : intRowIndex = 0
            End If

            ' A row index above the grid's row count ends the call, leaving the selection
            ' unchanged.
            If intRowIndex > grd.Rows.Count Then Exit Sub

            Dim grdrw As DataGridViewRow = grd.Rows(intRowIndex)

            ' Setting CurrentCell to column 0 moves the grid's current position to the target row
            ' before that row is marked as selected.
            grd.CurrentCell = grdrw.Cells(0)
            grd.Rows(grdrw.Index).Selected = True

            ' DisplayedRowCount(False) counts only fully visible rows, and one is subtracted to
            ' get the page step. Example: with 10 rows fully shown, RowCount is 9.
            Dim RowCount As Integer = grd.DisplayedRowCount(False) - 1
            ' Integer division rounds the row index down to a multiple of the page step. Example:
            ' row 20 with a step of 9 gives 20 \ 9 = 2, and 2 * 9 = 18, so row 18 is at the top
            ' and row 20 is in view. With exactly one fully visible row the step is 0, and the
            ' division throws into the Catch after the selection has already moved.
            grd.FirstDisplayedScrollingRowIndex = grdrw.Index \ RowCount *
                RowCount

        Catch ex As Exception
            ' Any failure while selecting or scrolling ends the call without a message. Whatever
            ' selection was already set is left in place.
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites column 1 of every row in the register grid from the current register values.
    ''' intFormat is the number base: 2, 10 or 16. A value of 0 means the base is taken from the
    ''' three radio buttons.
    ''' </summary>
    Private Sub ShowGridData(intFormat As Integer, optBin As RadioButton, optDec As RadioButton,
           optHex As RadioButton, grd As DataGridView)

        Dim blnModuleFormLoaded As Boolean = False

        ' A grid that is not on a form has no parent name to route on, so nothing is redrawn.
        If Not IsNothing(grd.FindForm()) Then

            ' This is declared as Object so that one variable can hold any module's update object.
            ' The GetBadgerRegisterFromAddress call below is therefore resolved at run time.
            Dim objRegUpdates As Object

            ' This routes on the Windows Forms Name of the grid's parent form, while
            ' UIControlChange routes on Form_Name. A form is redrawn only if its Name matches one
            ' of these strings.
            Select Case grd.FindForm().Name.ToUpper
                Case "frmTemplate".ToUpper : blnModuleFormLoaded = clsTemplateGlobals.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesTemplate

                Case "frmRevId".ToUpper : blnModuleFormLoaded = clsREVIDGlobals.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesREVId

                Case "frmCharger".ToUpper : blnModuleFormLoaded = clsChargerGlobals.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesCharger

                Case "frmHaptics".ToUpper : blnModuleFormLoaded = clsHapticsGlobals.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesHaptics

                Case "frmQG".ToUpper : blnModuleFormLoaded = clsQGGlobals.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesQG

                Case "frmRGB".ToUpper : blnModuleFormLoaded = clsRGBGlobals.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesRGB

                Case "frmFlash".ToUpper : blnModuleFormLoaded = clsFlashGlobals.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesFlash

                Case "frmBoB".ToUpper : blnModuleFormLoaded = clsBoBGlobals.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesBoB

                Case "frmBoB2".ToUpper : blnModuleFormLoaded = clsBoBGlobals2.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesBoB2

                Case "frmUSBPHY".ToUpper : blnModuleFormLoaded = clsUSBPHYGlobals.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesUSBPHY

                Case "frmFTS_V8D".ToUpper : blnModuleFormLoaded = clsFTSGlobals_V8D.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesFTS_V8D

                Case "frmFTS_V8F".ToUpper : blnModuleFormLoaded = clsFTSGlobals_V8F.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesFTS_V8F

                Case "frmFTS_V8G".ToUpper : blnModuleFormLoaded = clsFTSGlobals_V8G.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesFTS_V8G

                Case "frmFTS_V8I".ToUpper : blnModuleFormLoaded = clsFTSGlobals_V8I.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesFTS_V8I

                Case "frmLDO_V8D".ToUpper : blnModuleFormLoaded = clsLDOGlobals_V8D.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesLDO_V8D

                Case "frmLDO_V8F".ToUpper : blnModuleFormLoaded = clsLDOGlobals_V8F.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesLDO_V8F

                Case "frmLDO_V8G".ToUpper : blnModuleFormLoaded = clsLDOGlobals_V8G.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesLDO_V8G

                Case "frmLDO_V8I".ToUpper : blnModuleFormLoaded = clsLDOGlobals_V8I.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesLDO_V8I

                Case "frmLDO_NaloK".ToUpper : blnModuleFormLoaded = clsLDOGlobals_NaloK.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesLDO_NaloK

                Case "frmFTS_V6F".ToUpper : blnModuleFormLoaded = clsFTSGlobals_V6F.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesFTS_V6F

                Case "frmFTS_V6J".ToUpper : blnModuleFormLoaded = clsFTSGlobals_V6J.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesFTS_V6J

                Case "frmLDO_Humu".ToUpper : blnModuleFormLoaded = clsLDOGlobals_Humu.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesLDO_Humu

                Case "frmLDO_V6F".ToUpper : blnModuleFormLoaded = clsLDOGlobals_V6F.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesLDO_V6F

                Case "frmLDO_V6J".ToUpper : blnModuleFormLoaded = clsLDOGlobals_V6J.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesLDO_V6J

                Case "frmGPIO_Humu".ToUpper : blnModuleFormLoaded = clsGPIOGlobals_Humu.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesGPIO_Humu

                Case "frmLDO_AlrinorM".ToUpper : blnModuleFormLoaded = clsLDOGlobals_AlrinorM.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesLDO_AlrinorM

                Case "frmLDO_AlrinorN".ToUpper : blnModuleFormLoaded = clsLDOGlobals_AlrinorN.gblnIsModuleFormLoaded
                    objRegUpdates = objRegUpdatesLDO_AlrinorN

                ' A form not in this list leaves the grid as it is.
                Case Else : Exit Sub
            End Select

            ' While the module's loaded flag is False, the grid is not rewritten.
            If blnModuleFormLoaded Then

                Dim oClsCommonFunctions As New clsCommonFunctions()

                ' The radio checks run in order, so if more than one were checked, hex would win
                ' over decimal and decimal over binary. If none is checked, intFormat stays 0, and
                ' the Case Else below leaves every value cell unchanged.
                If (intFormat = 0) Then

                    If (optBin.Checked) Then
                        intFormat = 2
                    End If

                    If (optDec.Checked) Then
                        intFormat = 10
                    End If

                    If (optHex.Checked) Then
                        intFormat = 16
                    End If

                End If

                With grd
                    ' Each row is handled on its own. Column 0 holds the register address and
                    ' column 1 receives the formatted value.
                    For intRowIndex As Integer = 0 To .Rows.Count - 1

                        ' Column 0 holds the address as bare hex text, and the "&h" prefix makes
                        ' CLng read it as hexadecimal. Example: "1A" becomes &h1A, which is 26.
                        ' Text that is not valid hex makes CLng throw out of this method.
                        Dim lngRegAddr As Long = CLng("&h" & .Rows(intRowIndex).Cells(0).Value.ToString)

                        ' The register is found by the address just parsed, through the update
                        ' object picked above.
                        Dim MyReg As IBadgerRegister = objRegUpdates.GetBadgerRegisterFromAddress(lngRegAddr)

                        Select Case intFormat
                            Case 16
                                ' The FGOTP and SRAM grids show the wider RegisterValueLong padded
                                ' to four hex digits, while all other grids show RegisterValue
                                ' padded to two. Example: a value of 0x12 shows as "0012" in those
                                ' two grids and "12" elsewhere. PadLeft only adds zeros and never
                                ' cuts longer text.
                                Select Case grd.Name.ToUpper
                                    Case "grdRegistersFGOTP".ToUpper,
                                        "grdRegistersSRAM".ToUpper
                                        .Rows(intRowIndex).Cells(1).Value =
                                        Hex(MyReg.RegisterValueLong).PadLeft(4, CChar("0"))
                                    Case Else
                                        .Rows(intRowIndex).Cells(1).Value =
                                            Hex(MyReg.RegisterValue).PadLeft(2, CChar("0"))

                                End Select
                            Case 2
                                ' The value is converted to a base-2 digit string and left-padded
                                ' with zeros to eight characters. Example: 5 gives "101", which
                                ' becomes "00000101".
                                .Rows(intRowIndex).Cells(1).Value = _
                                    oClsCommonFunctions.ConvertDecToBaseN(
                                        CDbl(MyReg.RegisterValue), 2).PadLeft(8, CChar("0"))

                            Case 10
                                ' Decimal values are left-padded to three digits. Example: 7 shows
                                ' as "007", while a three-digit value such as 200 is left as it
                                ' is.
                                .Rows(intRowIndex).Cells(1).Value =
                                    MyReg.RegisterValue.ToString.PadLeft(3, CChar("0"))
                            ' Any other base, including 0 when no radio button was checked, leaves
                            ' the cell's current text in place.
                            Case Else
                        End Select

                    Next
                End With
            End If

        End If

    End Sub

End Class
