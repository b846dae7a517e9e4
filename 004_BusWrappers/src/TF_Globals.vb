''' <summary>
''' Holds process-wide shared state: two integer selections, one register-access reference, and an
''' enumeration that numbers five external I2C channels from 1 to 5.
''' </summary>
Public Class TF_Globals

    Public Shared gintTFDIOSelect As Integer
    Public Shared gintTFSeqSelect As Integer
    Public Enum eI2CExtBus
        Chan1_DIO0_83_89 = 1
        Chan2_DIO0_43_30
        Chan3_DIO0_65_64
        Chan4_DIO0_39_36
        Chan5_DIO1_31_92
    End Enum
    'DIO 31-92
    '64-65
    'DIO 36,39
    'DIO 89,83
    Public Shared objTF4P0_RegAccess As ProjectLibraries.Interfaces.Common.IRegisterAccess

End Class
