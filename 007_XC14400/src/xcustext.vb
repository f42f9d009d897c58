' Defines a record type of customer-level extension fields whose values all live in the inherited
' SolomonDataObject property store. Every getter reads its own name as a key through
' GetPropertyValue and converts the result, and every setter writes the same key through
' SetPropertyValue. DataBinding gives each property a contiguous PropertyIndex from 0 to 19 and,
' for text, a StringSize. Two instances are shared across the project as public module fields.
Imports Solomon.Kernel

Module Module5

    ''' <summary>
    ''' Both instances are created once when the module initializes. They stay reachable from
    ''' anywhere in the project until the program ends, so a value left in one is still there on the
    ''' next read.
    ''' </summary>
    Public bxcustext As New xcustext
    Public nxcustext As New xcustext

    Public Class xcustext
        Inherits SolomonDataObject

        ''' <summary>
        ''' At 80 characters this is the widest text field in the class.
        ''' </summary>
        <DataBinding(PropertyIndex:=0, StringSize:=80)> _
        Public Property billtoemailaddr() As String
            Get
                Return CStr(GetPropertyValue("billtoemailaddr"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("billtoemailaddr", Value)
            End Set
        End Property

        ''' <summary>
        ''' A 10-character text key. Like every field here, it is stored and returned without any
        ''' check that it is filled in.
        ''' </summary>
        <DataBinding(PropertyIndex:=1, StringSize:=10)> _
        Public Property cpnyid() As String
            Get
                Return CStr(GetPropertyValue("cpnyid"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("cpnyid", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=2)> _
        Public Property crtd_datetime() As Integer
            Get
                Return CInt(GetPropertyValue("crtd_datetime"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("crtd_datetime", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=3, StringSize:=8)> _
        Public Property crtd_prog() As String
            Get
                Return CStr(GetPropertyValue("crtd_prog"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("crtd_prog", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=4, StringSize:=10)> _
        Public Property crtd_user() As String
            Get
                Return CStr(GetPropertyValue("crtd_user"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("crtd_user", Value)
            End Set
        End Property

        ''' <summary>
        ''' A width of 15 matches custid in the notes and contact record types. Keeping the widths
        ''' equal lets a value copied between them fit unchanged.
        ''' </summary>
        <DataBinding(PropertyIndex:=5, StringSize:=15)> _
        Public Property custid() As String
            Get
                Return CStr(GetPropertyValue("custid"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("custid", Value)
            End Set
        End Property

        ''' <summary>
        ''' This declaration breaks the alphabetical run of the others. Indexes still follow
        ''' declaration order, so this property is 6 and lupd_datetime moves to 7.
        ''' </summary>
        <DataBinding(PropertyIndex:=6, StringSize:=1)> _
        Public Property coldunningletter() As String
            Get
                Return CStr(GetPropertyValue("coldunningletter"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("coldunningletter", Value)
            End Set
        End Property

        ''' <summary>
        ''' Declared Integer. CInt returns 0 for an unset value and raises an OverflowException for
        ''' a stored value beyond Integer range.
        ''' </summary>
        <DataBinding(PropertyIndex:=7)> _
        Public Property lupd_datetime() As Integer
            Get
                Return CInt(GetPropertyValue("lupd_datetime"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("lupd_datetime", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=8, StringSize:=8)> _
        Public Property lupd_prog() As String
            Get
                Return CStr(GetPropertyValue("lupd_prog"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("lupd_prog", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=9, StringSize:=10)> _
        Public Property lupd_user() As String
            Get
                Return CStr(GetPropertyValue("lupd_user"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("lupd_user", Value)
            End Set
        End Property

        ''' <summary>
        ''' The same user-slot layout as the notes record: four 30-character strings, two Doubles,
        ''' two 10-character strings and two Integers.
        ''' </summary>
        <DataBinding(PropertyIndex:=10, StringSize:=30)> _
        Public Property user1() As String
            Get
                Return CStr(GetPropertyValue("user1"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user1", Value)
            End Set
        End Property

        ''' <summary>
        ''' user10 comes directly after user1 at index 11 because the declarations sort as text.
        ''' </summary>
        <DataBinding(PropertyIndex:=11)> _
        Public Property user10() As Integer
            Get
                Return CInt(GetPropertyValue("user10"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("user10", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=12, StringSize:=30)> _
        Public Property user2() As String
            Get
                Return CStr(GetPropertyValue("user2"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user2", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=13, StringSize:=30)> _
        Public Property user3() As String
            Get
                Return CStr(GetPropertyValue("user3"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user3", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=14, StringSize:=30)> _
        Public Property user4() As String
            Get
                Return CStr(GetPropertyValue("user4"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user4", Value)
            End Set
        End Property

        ''' <summary>
        ''' No StringSize is given because the value is numeric. CDbl converts the stored object.
        ''' </summary>
        <DataBinding(PropertyIndex:=15)> _
        Public Property user5() As Double
            Get
                Return CDbl(GetPropertyValue("user5"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("user5", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=16)> _
        Public Property user6() As Double
            Get
                Return CDbl(GetPropertyValue("user6"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("user6", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=17, StringSize:=10)> _
        Public Property user7() As String
            Get
                Return CStr(GetPropertyValue("user7"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user7", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=18, StringSize:=10)> _
        Public Property user8() As String
            Get
                Return CStr(GetPropertyValue("user8"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user8", Value)
            End Set
        End Property

        ''' <summary>
        ''' This is the last index, 19, for 20 bound properties in total.
        ''' </summary>
        <DataBinding(PropertyIndex:=19)> _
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
