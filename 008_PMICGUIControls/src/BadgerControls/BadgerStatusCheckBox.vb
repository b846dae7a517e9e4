Imports System.Runtime.CompilerServices
Imports PMICGUI_Common_Library
Imports PMICGUI_Encoding_Library

Namespace BadgerControls
Public Class BadgerStatusCheckBox
    Inherits BadgerCheckBox
    Implements clsBadgerIF.IBadgerControlProperties, clsBadgerIF.IBadgerRegisterBit

    ''' <summary>
    ''' With AutoCheck off, clicks don't toggle the box; its state changes only from code.
    ''' </summary>
    Public Sub New()
        Me.AutoCheck = False
        'This makes sure you can only have 1 bit number in this. Doesn't work when people just enter the number 1
        Me.NumOfBits = 1
    End Sub

    Public ReadOnly Property ControlBaseName As String
        Get
            Return "StatusCheckBox"
        End Get
    End Property

    ''' <summary>
    ''' Overloads hides the base property instead of overriding it, so a set through a
    ''' BadgerCheckBox reference skips this check. Every set here stores 1.
    ''' </summary>
    Public Overloads Property NumOfBits As Byte
        Get
            Return _bytNumOfBits
        End Get
        Set(value As Byte)
            If value <> 1 Then
                MsgBox("BadgerStatusCheckbox can only have NumOfBits value of 1")
            End If
            _bytNumOfBits = 1

        End Set
    End Property

End Class
End Namespace
