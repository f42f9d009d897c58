' Defines a contact record type whose properties store nothing locally. Each one reads and writes
' a named entry in the inherited SolomonDataObject store through GetPropertyValue and
' SetPropertyValue, with CStr, CInt or CDbl converting on the way out. DataBinding numbers the
' properties from 0 to 23 in declaration order and gives each text field a maximum length. Two
' instances are shared through public module fields, so any code in the project can load and read
' contact values without passing an object.
Imports Solomon.Kernel

Module xnotecontact

    ''' <summary>
    ''' These are created once when the module initializes and are visible project-wide without
    ''' qualification. Both are independent objects, so writing to one does not change the other.
    ''' </summary>
    Public bxnotecontact As New XNoteContact
    Public nxnotecontact As New XNoteContact

    ''' <summary>
    ''' The getter and setter of each property must use the same string key. If they did not, a
    ''' value set through a property would not come back from it.
    ''' </summary>
    Public Class XNoteContact
        Inherits SolomonDataObject

        ''' <summary>
        ''' A two-character code. The class stores it as given and does not check its value.
        ''' </summary>
        <DataBinding(PropertyIndex:=0, StringSize:=2)> _
        Public Property addresstype() As String
            Get
                Return CStr(GetPropertyValue("addresstype"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("addresstype", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=1, StringSize:=10)> _
        Public Property addrid() As String
            Get
                Return CStr(GetPropertyValue("addrid"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("addrid", Value)
            End Set
        End Property

        ''' <summary>
        ''' attn, name and phone each take up to 30 characters.
        ''' </summary>
        <DataBinding(PropertyIndex:=2, StringSize:=30)> _
        Public Property attn() As String
            Get
                Return CStr(GetPropertyValue("attn"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("attn", Value)
            End Set
        End Property

        ''' <summary>
        ''' A width of 10 matches contactid in the notes record type, so a value copied from there
        ''' fits here unchanged.
        ''' </summary>
        <DataBinding(PropertyIndex:=3, StringSize:=10)> _
        Public Property contactid() As String
            Get
                Return CStr(GetPropertyValue("contactid"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("contactid", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=4)> _
        Public Property crtd_datetime() As Integer
            Get
                Return CInt(GetPropertyValue("crtd_datetime"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("crtd_datetime", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=5, StringSize:=8)> _
        Public Property crtd_prog() As String
            Get
                Return CStr(GetPropertyValue("crtd_prog"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("crtd_prog", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=6, StringSize:=10)> _
        Public Property crtd_user() As String
            Get
                Return CStr(GetPropertyValue("crtd_user"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("crtd_user", Value)
            End Set
        End Property

        ''' <summary>
        ''' A width of 15, the same as custid in the other two record types.
        ''' </summary>
        <DataBinding(PropertyIndex:=7, StringSize:=15)> _
        Public Property custid() As String
            Get
                Return CStr(GetPropertyValue("custid"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("custid", Value)
            End Set
        End Property

        ''' <summary>
        ''' Integer stamps go through CInt. An unset value reads as 0, and a value beyond Integer
        ''' range raises an OverflowException.
        ''' </summary>
        <DataBinding(PropertyIndex:=8)> _
        Public Property lupd_datetime() As Integer
            Get
                Return CInt(GetPropertyValue("lupd_datetime"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("lupd_datetime", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=9, StringSize:=8)> _
        Public Property lupd_prog() As String
            Get
                Return CStr(GetPropertyValue("lupd_prog"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("lupd_prog", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=10, StringSize:=10)> _
        Public Property lupd_user() As String
            Get
                Return CStr(GetPropertyValue("lupd_user"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("lupd_user", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=11, StringSize:=30)> _
        Public Property name() As String
            Get
                Return CStr(GetPropertyValue("name"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("name", Value)
            End Set
        End Property

        ''' <summary>
        ''' noteid is an Integer, while the notes record keeps its line number as text, so the two
        ''' are not interchangeable without conversion.
        ''' </summary>
        <DataBinding(PropertyIndex:=12)> _
        Public Property noteid() As Integer
            Get
                ' CInt returns 0 when the store has no value for this key.
                Return CInt(GetPropertyValue("noteid"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("noteid", Value)
            End Set
        End Property

        ''' <summary>
        ''' The phone number is stored as text, so leading zeros, spaces and punctuation are kept
        ''' exactly as entered.
        ''' </summary>
        <DataBinding(PropertyIndex:=13, StringSize:=30)> _
        Public Property phone() As String
            Get
                Return CStr(GetPropertyValue("phone"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("phone", Value)
            End Set
        End Property

        ''' <summary>
        ''' The same user-slot layout as the other record types: user1 to user4 hold 30 characters,
        ''' user5 and user6 are Double, user7 and user8 hold 10 characters, and user9 and user10 are
        ''' Integer.
        ''' </summary>
        <DataBinding(PropertyIndex:=14, StringSize:=30)> _
        Public Property user1() As String
            Get
                Return CStr(GetPropertyValue("user1"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user1", Value)
            End Set
        End Property

        ''' <summary>
        ''' Text ordering puts user10 at index 15, directly after user1 and before user2.
        ''' </summary>
        <DataBinding(PropertyIndex:=15)> _
        Public Property user10() As Integer
            Get
                Return CInt(GetPropertyValue("user10"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("user10", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=16, StringSize:=30)> _
        Public Property user2() As String
            Get
                Return CStr(GetPropertyValue("user2"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user2", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=17, StringSize:=30)> _
        Public Property user3() As String
            Get
                Return CStr(GetPropertyValue("user3"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user3", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=18, StringSize:=30)> _
        Public Property user4() As String
            Get
                Return CStr(GetPropertyValue("user4"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user4", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=19)> _
        Public Property user5() As Double
            Get
                Return CDbl(GetPropertyValue("user5"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("user5", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=20)> _
        Public Property user6() As Double
            Get
                Return CDbl(GetPropertyValue("user6"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("user6", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=21, StringSize:=10)> _
        Public Property user7() As String
            Get
                Return CStr(GetPropertyValue("user7"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user7", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=22, StringSize:=10)> _
        Public Property user8() As String
            Get
                Return CStr(GetPropertyValue("user8"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user8", Value)
            End Set
        End Property

        ''' <summary>
        ''' This is the final index, 23, giving 24 bound properties in all. Any property added after
        ''' it would take index 24.
        ''' </summary>
        <DataBinding(PropertyIndex:=23)> _
        Public Property user9() As Integer
            Get
                Return CInt(GetPropertyValue("user9"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("user9", Value)
            End Set
        End Property
    End Class
End Module
