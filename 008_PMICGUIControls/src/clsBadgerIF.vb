' Groups the interfaces and classes that describe register-backed GUI controls and their status
' texts. The interfaces describe bit fields inside registers and the per-control metadata that
' forms expose through a string-keyed dictionary. BadgerControlProps is the shown implementation
' of that metadata and stores each value exactly as given. StatusTextItems holds StatusText
' entries and reports them to TypeDescriptor as one property per position. Each property is a
' StatusTextCollectionPropertyDescriptor that keeps a reference to the collection and reads its
' entry back by position through the collection's default Item property.
Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Reflection
Imports PMICGUI_Common_Library
Imports PMICGUI_Encoding_Library
Imports System.Text


''' <summary>
''' Holds only nested types and has no members of its own, so code refers to the types as
''' clsBadgerIF.ISetting, clsBadgerIF.StatusTextItems and so on.
''' </summary>
Public Class clsBadgerIF

    ''' <summary>
    ''' Describes a field of NumOfBits bits that starts at BitStart inside Register; only Value can
    ''' be written through the interface.
    ''' </summary>
    Public Interface ISetting
        ReadOnly Property Register() As Integer
        ReadOnly Property BitStart() As Integer
        ReadOnly Property NumOfBits() As Integer
        Property Value() As Integer
    End Interface

    ''' <summary>
    ''' Uses Long for the register and Byte for the starting bit, where ISetting uses Integer, so
    ''' code that moves values between the two needs explicit conversions under Option Strict.
    ''' </summary>
    Public Interface IBadgerRegisterBit
        Property Register() As Long
        Property StartingBit() As Byte
        Function RegisterBitDescNoType() As String
        Function RegisterBitDesc() As String
    End Interface


    ''' <summary>
    ''' A form that implements this hands out its control metadata keyed by string and fills the
    ''' labels and combo boxes of a given control.
    ''' </summary>
    Public Interface IPMICGUI_Form_Dict
        Function GetBadgerControlProperties_Dict() As Dictionary(Of String, IBadgerControlProps)

        Sub PopulateBadgerLabels_Combos(ByVal ctl As Control)

    End Interface


    Public Interface IBadgerControlProperties
        Property RegisterType() As BadgerInterfaces.Interfaces.BadgerRegisterTypes
        Property HiddenInGUI() As Boolean
        Property PartFamilyList() As String
        Property PartModule() As String
        Property SummitRegisterType() As clsBadgerMain.SummitRegisterType
        Property SettingType() As clsBadgerMain.SettingType
    End Interface

    ''' <summary>
    ''' Gathers the register location, encoding, display format and item list for one control;
    ''' BadgerControlProps is the implementation shown here.
    ''' </summary>
    Public Interface IBadgerControlProps
        Property ControlName() As String
        Property Text() As String
        Property Register() As Long
        Property StartingBit() As Byte
        Property NumOfBits() As Byte
        Property PartFamilyList() As String
        Property HiddenInGUI() As Boolean
        Property PartModule() As String
        Property ControlItems() As List(Of BadgerList)
        Property InversePolarity() As Boolean
        Property Index() As Integer
        Property DataType() As clsEncoding.EncodingType
        Property FormatString() As String
        Property Unit() As String
        Property Exponent() As Integer
        Property Sign() As Integer
        Property BitWidth() As Integer
        Sub UpdateControlsPerPart(ByVal frm As Form, ByVal strSetting As String)
    End Interface

    ''' <summary>
    ''' Gives a status indicator one colour for the true state and another for the false state.
    ''' </summary>
    Public Interface ISettingStatusOvalColor
        Property TrueColor() As Color
        Property FalseColor() As Color
    End Interface

    ''' <summary>
    ''' Pairs a status text with an index; the index is whatever the caller gives and is not tied to
    ''' the entry's position in StatusTextItems.
    ''' </summary>
    Public Class StatusText
        Public Sub New()

        End Sub
        Public Sub New(ByVal i As Integer, ByVal strTxt As String)
            _intIndex = i
            _strText = strTxt
        End Sub
        Dim _intIndex As Integer
        Dim _strText As String
        Dim _intMaxIndex As Integer
        Public Property Index() As Integer
            Get
                Return _intIndex
            End Get
            Set(ByVal Value As Integer)
                _intIndex = Value
            End Set
        End Property
        Public Property Text() As String
            Get
                Return _strText
            End Get
            Set(ByVal Value As String)
                _strText = Value
            End Set
        End Property
        ''' <summary>
        ''' Writes the text, a comma, then the index; Text "Ready" with Index 3 gives "Ready,3", and
        ''' a Nothing text gives ",3" because StringBuilder appends nothing for a null string.
        ''' </summary>
        Public Overrides Function ToString() As String
            Dim retStr As New StringBuilder
            retStr.Append(Text)
            retStr.Append(",")
            retStr.Append(Index)
            Return retStr.ToString
        End Function
    End Class

    ''' <summary>
    ''' CollectionBase keeps the entries in an untyped list, so Add, Remove and Item give typed
    ''' access, and the ICustomTypeDescriptor part lets TypeDescriptor consumers such as a property
    ''' grid list each entry as its own property.
    ''' </summary>
    Public Class StatusTextItems
        Inherits CollectionBase
        Implements ICustomTypeDescriptor

#Region "CollectionBase implementation"
        ''' <summary>
        ''' Duplicates are allowed and the entry's Index is not changed to match its position.
        ''' </summary>
        Public Sub Add(ByVal st As StatusText)
            Me.List.Add(st)
        End Sub

        ''' <summary>
        ''' StatusText does not override Equals, so only the same object instance matches;
        ''' CollectionBase throws ArgumentException when the object is not in the list.
        ''' </summary>
        Public Sub Remove(ByVal st As StatusText)
            Me.List.Remove(st)
        End Sub

        ''' <summary>
        ''' An index past the end returns a new, unstored placeholder with empty text and the
        ''' requested index, so a list of 2 asked for item 5 gives Text "" and Index 5; a negative
        ''' index still reaches the list and throws ArgumentOutOfRangeException.
        ''' </summary>
        Default Public Overloads ReadOnly Property Item(ByVal index As Integer) As StatusText
            Get
                If index < Me.List.Count Then
                    Return CType(Me.List(index), StatusText)
                Else
                    Dim st As New StatusText
                    st.Text = ""
                    st.Index = index
                    Return st
                End If
            End Get
        End Property

#End Region  'CollectionBase implementation
#Region "ICustomTypeDescriptor explicit interface implemetation"

        ''' <summary>
        ''' Each of these members passes True as noCustomTypeDesc so TypeDescriptor uses the default
        ''' reflection data and does not call back into this descriptor, which would recurse without
        ''' end.
        ''' </summary>
        Function GetAttributes() As AttributeCollection Implements System.ComponentModel.ICustomTypeDescriptor.GetAttributes
            Return TypeDescriptor.GetAttributes(Me, True)
        End Function

        Function GetClassName() As String Implements System.ComponentModel.ICustomTypeDescriptor.GetClassName
            Return TypeDescriptor.GetClassName(Me, True)
        End Function

        Function GetComponentName() As String Implements System.ComponentModel.ICustomTypeDescriptor.GetComponentName
            Return TypeDescriptor.GetComponentName(Me, True)
        End Function

        Function GetConverter() As System.ComponentModel.TypeConverter Implements System.ComponentModel.ICustomTypeDescriptor.GetConverter
            Return TypeDescriptor.GetConverter(Me, True)
        End Function

        Function GetDefaultEvent() As System.ComponentModel.EventDescriptor Implements System.ComponentModel.ICustomTypeDescriptor.GetDefaultEvent
            Return TypeDescriptor.GetDefaultEvent(Me, True)
        End Function

        Function GetDefaultProperty() As System.ComponentModel.PropertyDescriptor Implements System.ComponentModel.ICustomTypeDescriptor.GetDefaultProperty
            Return TypeDescriptor.GetDefaultProperty(Me, True)
        End Function

        Function GetEditor(ByVal editorBaseType As System.Type) As Object Implements System.ComponentModel.ICustomTypeDescriptor.GetEditor
            Return TypeDescriptor.GetEditor(Me, editorBaseType, True)
        End Function

        Function GetEvents() As System.ComponentModel.EventDescriptorCollection Implements System.ComponentModel.ICustomTypeDescriptor.GetEvents
            Return TypeDescriptor.GetEvents(Me, True)
        End Function

        Function GetEvents(ByVal attributes() As System.Attribute) As System.ComponentModel.EventDescriptorCollection Implements System.ComponentModel.ICustomTypeDescriptor.GetEvents
            Return TypeDescriptor.GetEvents(Me, attributes, True)
        End Function


        ''' <summary>
        ''' Builds one descriptor per position, named "#0" up to "#n-1"; an empty collection gives
        ''' an empty set, and descriptors made before entries are added or removed keep their old
        ''' positions.
        ''' </summary>
        Function GetProperties() As System.ComponentModel.PropertyDescriptorCollection Implements System.ComponentModel.ICustomTypeDescriptor.GetProperties
            ' Create a collection object to hold property descriptors
            Dim pds As New PropertyDescriptorCollection(Nothing)
            ' Iterate the list of status texts
            Dim i As Integer
            For i = 0 To Me.List.Count - 1

                ' Create a property descriptor for the item and add to the property descriptor collection
                Dim pd As New StatusTextCollectionPropertyDescriptor(Me, i)
                pds.Add(pd)
            Next
            ' return the property descriptor collection
            Return pds
        End Function

        ''' <summary>
        ''' The attribute filter is ignored and every entry is returned.
        ''' </summary>
        Function GetProperties(ByVal attributes() As System.Attribute) As System.ComponentModel.PropertyDescriptorCollection Implements System.ComponentModel.ICustomTypeDescriptor.GetProperties
            Return Me.GetProperties()
        End Function

        Function GetPropertiesSupported(ByVal context As System.ComponentModel.ITypeDescriptorContext) As Boolean
            Return True
        End Function


        ''' <summary>
        ''' Reports the collection as the owner of every entry property, so descriptors are handed
        ''' the collection as their component.
        ''' </summary>
        Function GetPropertyOwner(ByVal pd As System.ComponentModel.PropertyDescriptor) As Object Implements System.ComponentModel.ICustomTypeDescriptor.GetPropertyOwner
            Return Me
        End Function

#End Region  'ICustomTypeDescriptor explicit interface implemetation
    End Class

    ''' <summary>
    ''' Exposes the entry at a fixed position of a StatusTextItems as a property, so each status
    ''' text appears as its own row.
    ''' </summary>
    Public Class StatusTextCollectionPropertyDescriptor
        Inherits PropertyDescriptor

        Dim collection As StatusTextItems
        ''' <summary>
        ''' The -1 default is always replaced by the constructor's position.
        ''' </summary>
        Dim index As Integer = -1

        Public Sub New(ByVal coll As StatusTextItems, ByVal indx As Integer)
            ' The name is the position with a "#" prefix, for example "#2"; no attributes are
            ' attached.
            MyBase.New("#" + indx.ToString(), Nothing)
            collection = coll
            index = indx
        End Sub

        Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
            Return False
        End Function

        Public Overrides ReadOnly Property ComponentType() As System.Type
            Get
                ' Reports the collection's runtime type as the type that owns the property.
                Return collection.GetType()
            End Get
        End Property

        ''' <summary>
        ''' The component argument is ignored; the value comes from the stored collection through
        ''' its default Item property, so a position past the end yields the empty placeholder
        ''' instead of an exception.
        ''' </summary>
        Public Overrides Function GetValue(ByVal component As Object) As Object
            Return collection(Me.index)
        End Function

        Public Overrides ReadOnly Property IsReadOnly() As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Looks up the entry on each call; both branches of Item return a StatusText, so the type
        ''' is StatusText whenever the position is not negative.
        ''' </summary>
        Public Overrides ReadOnly Property PropertyType() As System.Type
            Get
                Return collection(Me.index).GetType()
            End Get
        End Property

        Public Overrides Sub ResetValue(ByVal component As Object)
            'Have to implement really - do nothing.
        End Sub

        ''' <summary>
        ''' The incoming value is discarded, so only edits made to properties of a StatusText object
        ''' returned by GetValue remain, and only for entries that are actually stored in the list.
        ''' </summary>
        Public Overrides Sub SetValue(ByVal component As Object, _
                   ByVal value As Object)
            'Have to implement really - do nothing.
        End Sub

        ''' <summary>
        ''' Always reports the value as needing serialization, whatever it holds.
        ''' </summary>
        Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
            Return True
        End Function

    End Class

    ''' <summary>
    ''' Stores each value as given without validation; ControlItems stays Nothing until it is set.
    ''' </summary>
    Public Class BadgerControlProps
        Implements clsBadgerIF.IBadgerControlProps

        Private _ControlName As String
        Private _ControlText As String
        Private _Register As Long
        ''' <summary>
        ''' Byte limits the starting bit to 0 to 255, and converting a larger Integer or Long with
        ''' CByte throws OverflowException.
        ''' </summary>
        Private _StartingBit As Byte
        ''' <summary>
        ''' Has the same 0 to 255 range as StartingBit, so both come from Byte conversions when set
        ''' from wider values.
        ''' </summary>
        Private _NumOfBits As Byte
        Private _PartFamilyList As String
        Private _HiddenInGUI As Boolean
        Private _PartModule As String
        Private _Items As List(Of BadgerList)
        Private _InversePolarity As Boolean
        Private _Index As Integer
        Private _DataType As clsEncoding.EncodingType
        Private _FormatString As String
        Private _Unit As String
        Private _Exponent As Integer
        Private _Sign As Integer
        Private _BitWidth As Integer

        Public Property ControlName() As String Implements IBadgerControlProps.ControlName
            Get
                Return _ControlName
            End Get
            Set(ByVal Value As String)
                _ControlName = Value
            End Set
        End Property

        Public Property Text() As String Implements IBadgerControlProps.Text
            Get
                Return _ControlText
            End Get
            Set(ByVal Value As String)
                _ControlText = Value
            End Set
        End Property


        Public Property Register() As Long Implements IBadgerControlProps.Register
            Get
                Return _Register
            End Get
            Set(ByVal Value As Long)
                _Register = Value
            End Set
        End Property

        Public Property StartingBit() As Byte Implements IBadgerControlProps.StartingBit
            Get
                Return _StartingBit
            End Get
            Set(ByVal Value As Byte)
                _StartingBit = Value
            End Set
        End Property

        Public Property NumOfBits() As Byte Implements IBadgerControlProps.NumOfBits
            Get
                Return _NumOfBits
            End Get
            Set(ByVal Value As Byte)
                _NumOfBits = Value
            End Set
        End Property

        Public Property PartFamilyList() As String Implements IBadgerControlProps.PartFamilyList
            Get
                Return _PartFamilyList
            End Get
            Set(ByVal Value As String)
                _PartFamilyList = Value
            End Set
        End Property

        Public Property HiddenInGUI() As Boolean Implements IBadgerControlProps.HiddenInGUI
            Get
                Return _HiddenInGUI
            End Get
            Set(ByVal Value As Boolean)
                _HiddenInGUI = Value
            End Set
        End Property

        Public Property PartModule() As String Implements IBadgerControlProps.PartModule
            Get
                Return _PartModule
            End Get
            Set(ByVal Value As String)
                _PartModule = Value
            End Set
        End Property
        ''' <summary>
        ''' The getter returns the stored list object itself, so changes made to the returned list
        ''' show through this property.
        ''' </summary>
        Public Property ControlItems() As System.Collections.Generic.List(Of BadgerList) Implements IBadgerControlProps.ControlItems
            Get
                Return _Items
            End Get
            Set(ByVal value As System.Collections.Generic.List(Of BadgerList))
                _Items = value
            End Set
        End Property
        Public Property InversePolarity() As Boolean Implements IBadgerControlProps.InversePolarity
            Get
                Return _InversePolarity
            End Get
            Set(ByVal value As Boolean)
                _InversePolarity = value
            End Set
        End Property
        Public Property Index() As Integer Implements IBadgerControlProps.Index
            Get
                Return _Index
            End Get
            Set(ByVal value As Integer)
                _Index = value
            End Set
        End Property

        ''' <summary>
        ''' Holds a value of clsEncoding.EncodingType, which comes from the encoding library, so
        ''' only that library's members are valid here.
        ''' </summary>
        Public Property DataType() As PMICGUI_Encoding_Library.clsEncoding.EncodingType Implements IBadgerControlProps.DataType
            Get
                Return _DataType
            End Get
            Set(ByVal value As PMICGUI_Encoding_Library.clsEncoding.EncodingType)
                _DataType = value
            End Set
        End Property
        Public Property FormatString() As String Implements IBadgerControlProps.FormatString
            Get
                Return _FormatString
            End Get
            Set(ByVal value As String)
                _FormatString = value
            End Set
        End Property
        Public Property Unit() As String Implements IBadgerControlProps.Unit
            Get
                Return _Unit
            End Get
            Set(ByVal Value As String)
                _Unit = Value
            End Set
        End Property
        Public Property Exponent() As Integer Implements IBadgerControlProps.Exponent
            Get
                Return _Exponent
            End Get
            Set(ByVal Value As Integer)
                _Exponent = Value
            End Set
        End Property
        Public Property Sign() As Integer Implements IBadgerControlProps.Sign
            Get
                Return _Sign
            End Get
            Set(ByVal Value As Integer)
                _Sign = Value
            End Set
        End Property
        Public Property BitWidth() As Integer Implements IBadgerControlProps.BitWidth
            Get
                Return _BitWidth
            End Get
            Set(ByVal Value As Integer)
                _BitWidth = Value
            End Set
        End Property
        Public Sub UpdateControlsPerPart(ByVal frm As Form, ByVal strSetting As String) Implements clsBadgerIF.IBadgerControlProps.UpdateControlsPerPart

        End Sub

    End Class

End Class
