Imports BadgerInterfaces.Interfaces
Imports Bus_Wrappers
Imports PMICGUI_Common_Library
Imports ProjectLibraries.Generic.Common

''' <summary>
''' The program's start: "PMICGUI.exe [module form] [bus]" opens the window of the module form the
''' controller knows by that name (frmRGB when none is given) on the bus named (spmi when none is
''' given): spmi, fpga, fpga_uc, tf_spmi, tf_i2c or none.
''' </summary>
Public Module Program

    Public Const DEFAULT_FORM As String = "frmRGB"
    Public Const DEFAULT_BUS As String = "spmi"

    <STAThread>
    Public Sub Main(args() As String)
        Application.EnableVisualStyles()
        Application.Run(CreateModuleForm(args))
    End Sub

    ''' <summary>
    ''' Builds the module window named by args(0) on the bus named by args(1).
    ''' </summary>
    Public Function CreateModuleForm(args() As String) As frmModule
        Dim strForm As String = If(args.Length > 0, args(0), DEFAULT_FORM)
        Dim strBus As String = If(args.Length > 1, args(1), DEFAULT_BUS)
        Return New frmModule(strForm, GetBusWrapper(strBus))
    End Function

    ''' <summary>
    ''' Sets the selection globals for the bus named, then gets the wrapper they select through its
    ''' own factory. The globals don't tell the FPGA dongle's two wrappers apart, so fpga_uc is
    ''' carried by the name; "none" selects no dongle. A name not listed is the USB SPMI dongle.
    ''' </summary>
    Public Function GetBusWrapper(strBus As String) As CommunicationProtocol
        Select Case strBus.ToLower
            Case "none"
                Return clsImplementationOnly.GetSPMIWrapper()
            Case "tf_i2c"
                clsGlobals.gProtocolTypeSelected = clsGlobals.ProtocolType.I2C
                clsGlobals.gI2CType = clsGlobals.I2CType.TF4P0
            Case "tf_spmi"
                clsGlobals.gProtocolTypeSelected = clsGlobals.ProtocolType.SPMI
                clsGlobals.gSPMIType = clsGlobals.SPMIType.TF4P0
            Case "fpga", "fpga_uc"
                clsGlobals.gProtocolTypeSelected = clsGlobals.ProtocolType.SPMI
                clsGlobals.gSPMIType = clsGlobals.SPMIType.FPGA
            Case Else
                clsGlobals.gProtocolTypeSelected = clsGlobals.ProtocolType.SPMI
                clsGlobals.gSPMIType = clsGlobals.SPMIType.V2_BITBANG
        End Select

        ' The TF 4.0 board is reached through a register access object, kept in the global meant
        ' for it and handed to the wrapper.
        If clsGlobals.gProtocolTypeSelected = clsGlobals.ProtocolType.I2C Or clsGlobals.gSPMIType = clsGlobals.SPMIType.TF4P0 Then
            If clsGlobals.objTF4P0_RegAccess Is Nothing Then clsGlobals.objTF4P0_RegAccess = New RegisterAccess
        End If

        If clsGlobals.gProtocolTypeSelected = clsGlobals.ProtocolType.I2C Then
            Return clsI2CWrapper_TF_4P0.GetI2CWrapper(clsGlobals.objTF4P0_RegAccess)
        End If

        Select Case clsGlobals.gSPMIType
            Case clsGlobals.SPMIType.FPGA
                If strBus.ToLower = "fpga_uc" Then Return clsSPMIWrapper_FPGA_uC.GetSPMIWrapper()
                Return clsSPMIWrapper_FPGA.GetSPMIWrapper()
            Case clsGlobals.SPMIType.TF4P0
                Return clsSPMIWrapper_TF_4P0.GetSPMIWrapper(clsGlobals.objTF4P0_RegAccess)
            Case Else
                Return clsSPMIWrapper.GetSPMIWrapper()
        End Select
    End Function

End Module
