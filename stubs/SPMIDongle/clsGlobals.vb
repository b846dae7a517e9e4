' Stand-in for the USB SPMI/I2C dongle driver library (SPMIDongle): no hardware is driven.
' This file holds the driver's global settings: the protocol type of the dongle attached.

Public Class clsGlobals

    ''' <summary>The kinds of dongle the driver knows. The sequencer encodes its commands by this type.</summary>
    Public Enum ProtocolType
        NET_BB
        NET_BB_FPGA2
        NET_BB_FPGA3
        NET_I2C_BB
        NET_I2C_v3
    End Enum

    Public Shared Property Dongle_ProtocolType As ProtocolType

End Class
