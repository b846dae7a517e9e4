''' <summary>
''' Translates a peripheral name into its base address by matching the upper-cased name against a
''' fixed table, and returns -1 when the name is not in the table.
''' </summary>
Public Class clsPeripheralNames 'NOTE: THESE CLASSES ARE ENTIRELY B-SIDE MODULE SPECIFIC

    ''' <summary>
    ''' Matching is on the whole string after upper-casing, so "gpio03" yields &amp;H8A00 (35328),
    ''' but " GPIO03" with a leading space yields -1; every address it returns is positive and ends
    ''' in 00 hex, from &amp;H100 up to &amp;HFE00.
    ''' </summary>
    Public Function GetPeripheralAddressFromName(strName As String) As Long

        ' Upper-casing makes the lookup case-insensitive; a Nothing name throws a
        ' NullReferenceException here instead of reaching Case Else.
        Select Case strName.ToUpper
            Case "AB"
                Return &HF900
            Case "ADC_CAL"
                Return &H3A00
            ' Each Case tests for equality, so listing ADC_CMN2 before ADC_CMN cannot make either
            ' name match the other.
            Case "ADC_CMN2"
                Return &H3000
            Case "ADC_CMN"
                Return &H3900
            Case "ADC_PBS"
                Return &H3600
            Case "BCLBIG_COMP"
                Return &H4700
            Case "BCLBIG_PLM"
                Return &H4800
            Case "BMD"
                Return &H3C00
            Case "BSI"
                Return &H3D00
            Case "BUS"
                Return &H400
            Case "CLK_DIST"
                Return &H5100
            Case "DIV_CLK"
                Return &H5E00
            ' The eight GPIO names map to consecutive &H100 steps, from GPIO01 at &H8800 through
            ' GPIO08 at &H8F00, so GPIOn sits at &H8700 + n * &H100.
            Case "GPIO01"
                Return &H8800
            Case "GPIO02"
                Return &H8900
            Case "GPIO03"
                Return &H8A00
            Case "GPIO04"
                Return &H8B00
            Case "GPIO05"
                Return &H8C00
            Case "GPIO06"
                Return &H8D00
            Case "GPIO07"
                Return &H8E00
            Case "GPIO08"
                Return &H8F00
            Case "HAPTICS_BOOST"
                Return &HF200
            Case "HAPTICS_CFG"
                Return &HF000
            Case "HAPTICS_PATTERN"
                Return &HF100
            Case "IBB"
                Return &HF800
            Case "INT"
                Return &H500
            Case "LDO01"
                Return &HC100
            Case "MBG1"
                Return &HB00
            Case "MISC"
                Return &H900
            Case "MISC_PBS1"
                Return &H1C00
            Case "MISC_PBS2"
                Return &H1D00
            Case "MISC_PBS3"
                Return &H1E00
            Case "MISC_PBS4"
                Return &H1F00
            Case "OLEDB"
                Return &HFA00
            Case "PBS_CLIENT0"
                Return &H1700
            Case "PBS_CLIENT1"
                Return &H1800
            Case "PBS_CLIENT2"
                Return &H1900
            Case "PBS_CORE"
                Return &H1600
            Case "PON_PBS"
                Return &H800
            Case "QBG_IRQ"
                Return &H4E00
            Case "QBG_MAIN"
                Return &H4F00
            Case "REVID"
                Return &H100
            Case "SCPQ_P_BATIF"
                Return &H2800
            Case "SCPQ_P_CHGR"
                Return &H2600
            Case "SCPQ_P_DCDC"
                Return &H2700
            Case "SCPQ_P_MISC"
                Return &H2C00
            Case "SCPQ_P_TYPEC"
                Return &H2B00
            Case "SCPQ_P_USB"
                Return &H2900
            Case "SCPQ_P_WLS"
                Return &H2A00
            Case "SPMI"
                Return &H600
            Case "SPMI_MONITOR"
                Return &HF00
            Case "TEMP_ALARM"
                Return &HA00
            Case "TRUSTED_PBUS_MASTER"
                Return &HFE00
            Case "USB_PD_PHY"
                Return &H2D00
            Case "VDDGEN"
                Return &HE00
            Case "VDDGEN_VREG_AVDD"
                Return &H1400
            ' Any unknown or empty name lands here; since no real address is negative, a caller
            ' can tell a miss from a hit by testing for -1 before using the result.
            Case Else
                Return -1
        End Select

    End Function

End Class
