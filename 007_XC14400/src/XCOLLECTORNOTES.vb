' Defines a record type that keeps no fields of its own: every property reads and writes an entry
' in the inherited SolomonDataObject property store. Each getter calls GetPropertyValue with the
' property's own name as the key and converts the result with CStr, CInt or CDbl. Each setter
' passes the same key and the new value to SetPropertyValue. The DataBinding attribute on each
' property gives its position, PropertyIndex 0 through 33 with no gaps, and for text a maximum
' length in StringSize. Two instances are created when the module initializes and are exposed as
' public module fields, so code anywhere in the project can fill and read them without passing
' them around.
Imports Solomon.Kernel

Module Module1

    ''' <summary>
    ''' Members of a VB module are reachable without qualification across the project. Both
    ''' instances are allocated once and live for the whole run, so a value written to either one
    ''' stays until it is overwritten. The shown code gives the b and n instances no different
    ''' behaviour; they are two separate objects of the same type.
    ''' </summary>
    Public bxcollectornotes As New XCOLLECTORNOTES
    Public nxcollectornotes As New XCOLLECTORNOTES

    ''' <summary>
    ''' Each property's getter and setter must use the same string key. If they differed, a value
    ''' set through a property would not be the value that property returns.
    ''' </summary>
    Public Class XCOLLECTORNOTES
        Inherits SolomonDataObject

        ''' <summary>
        ''' Indexes run from 0 to 33 in declaration order with no gaps. To keep the sequence
        ''' contiguous, inserting a property between two others means renumbering every index after
        ''' it. StringSize 60 sets the length of this text field.
        ''' </summary>
        <DataBinding(PropertyIndex:=0, StringSize:=60)> _
        Public Property actiondesc() As String
            Get
                ' CStr converts whatever object the store holds to text. The value is returned as
                ' stored, with no trimming or padding at this level.
                Return CStr(GetPropertyValue("actiondesc"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("actiondesc", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=1, StringSize:=10)> _
        Public Property actionid() As String
            Get
                Return CStr(GetPropertyValue("actionid"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("actionid", Value)
            End Set
        End Property

        ''' <summary>
        ''' A single character, like status at index 23. Which codes are valid is not decided in
        ''' this class.
        ''' </summary>
        <DataBinding(PropertyIndex:=2, StringSize:=1)> _
        Public Property actionstatus() As String
            Get
                Return CStr(GetPropertyValue("actionstatus"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("actionstatus", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=3, StringSize:=2)> _
        Public Property actiontype() As String
            Get
                Return CStr(GetPropertyValue("actiontype"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("actiontype", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=4, StringSize:=10)> _
        Public Property contactid() As String
            Get
                Return CStr(GetPropertyValue("contactid"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("contactid", Value)
            End Set
        End Property

        ''' <summary>
        ''' Time stamps are declared Integer, not Date. CInt converts the stored object, and a
        ''' stored value above 2,147,483,647 raises an OverflowException instead of being truncated.
        ''' </summary>
        <DataBinding(PropertyIndex:=5)> _
        Public Property crtd_datetime() As Integer
            Get
                ' CInt of Nothing yields 0, so a stamp that was never set reads as 0 rather than
                ' failing.
                Return CInt(GetPropertyValue("crtd_datetime"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("crtd_datetime", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=6, StringSize:=8)> _
        Public Property crtd_prog() As String
            Get
                Return CStr(GetPropertyValue("crtd_prog"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("crtd_prog", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=7, StringSize:=10)> _
        Public Property crtd_user() As String
            Get
                Return CStr(GetPropertyValue("crtd_user"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("crtd_user", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=8, StringSize:=15)> _
        Public Property custid() As String
            Get
                Return CStr(GetPropertyValue("custid"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("custid", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=9)> _
        Public Property lupd_datetime() As Integer
            Get
                Return CInt(GetPropertyValue("lupd_datetime"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("lupd_datetime", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=10, StringSize:=8)> _
        Public Property lupd_prog() As String
            Get
                Return CStr(GetPropertyValue("lupd_prog"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("lupd_prog", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=11, StringSize:=10)> _
        Public Property lupd_user() As String
            Get
                Return CStr(GetPropertyValue("lupd_user"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("lupd_user", Value)
            End Set
        End Property

        ''' <summary>
        ''' Declared Integer like the create and update stamps, so the same CInt conversion and
        ''' overflow limit apply.
        ''' </summary>
        <DataBinding(PropertyIndex:=12)> _
        Public Property nextactiondte() As Integer
            Get
                Return CInt(GetPropertyValue("nextactiondte"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("nextactiondte", Value)
            End Set
        End Property

        ''' <summary>
        ''' This is text of up to 10 characters, not a number. Any comparison of these values in
        ''' code compares strings, so "10" comes before "9".
        ''' </summary>
        <DataBinding(PropertyIndex:=13, StringSize:=10)> _
        Public Property notelinenbr() As String
            Get
                Return CStr(GetPropertyValue("notelinenbr"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("notelinenbr", Value)
            End Set
        End Property

        ''' <summary>
        ''' notetext1 through notetext8 each hold up to 255 characters, giving 8 × 255 = 2040
        ''' characters of note text per record across eight separate properties. Nothing here
        ''' carries over text that is too long for one slot, so the caller must split longer text
        ''' itself.
        ''' </summary>
        <DataBinding(PropertyIndex:=14, StringSize:=255)> _
        Public Property notetext1() As String
            Get
                Return CStr(GetPropertyValue("notetext1"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("notetext1", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=15, StringSize:=255)> _
        Public Property notetext2() As String
            Get
                Return CStr(GetPropertyValue("notetext2"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("notetext2", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=16, StringSize:=255)> _
        Public Property notetext3() As String
            Get
                Return CStr(GetPropertyValue("notetext3"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("notetext3", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=17, StringSize:=255)> _
        Public Property notetext4() As String
            Get
                Return CStr(GetPropertyValue("notetext4"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("notetext4", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=18, StringSize:=255)> _
        Public Property notetext5() As String
            Get
                Return CStr(GetPropertyValue("notetext5"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("notetext5", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=19, StringSize:=255)> _
        Public Property notetext6() As String
            Get
                Return CStr(GetPropertyValue("notetext6"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("notetext6", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=20, StringSize:=255)> _
        Public Property notetext7() As String
            Get
                Return CStr(GetPropertyValue("notetext7"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("notetext7", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=21, StringSize:=255)> _
        Public Property notetext8() As String
            Get
                Return CStr(GetPropertyValue("notetext8"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("notetext8", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=22, StringSize:=10)> _
        Public Property refnbr() As String
            Get
                Return CStr(GetPropertyValue("refnbr"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("refnbr", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=23, StringSize:=1)> _
        Public Property status() As String
            Get
                Return CStr(GetPropertyValue("status"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("status", Value)
            End Set
        End Property

        ''' <summary>
        ''' The user slots follow one fixed layout. user1 to user4 are 30-character strings, user5
        ''' and user6 are Double, user7 and user8 are 10-character strings, and user9 and user10 are
        ''' Integer.
        ''' </summary>
        <DataBinding(PropertyIndex:=24, StringSize:=30)> _
        Public Property user1() As String
            Get
                Return CStr(GetPropertyValue("user1"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user1", Value)
            End Set
        End Property

        ''' <summary>
        ''' user10 sits at index 25, right after user1, because the declarations follow text order
        ''' and "user10" sorts before "user2". The index follows declaration position, not the
        ''' number in the name.
        ''' </summary>
        <DataBinding(PropertyIndex:=25)> _
        Public Property user10() As Integer
            Get
                Return CInt(GetPropertyValue("user10"))
            End Get
            Set(ByVal Value As Integer)
                SetPropertyValue("user10", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=26, StringSize:=30)> _
        Public Property user2() As String
            Get
                Return CStr(GetPropertyValue("user2"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user2", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=27, StringSize:=30)> _
        Public Property user3() As String
            Get
                Return CStr(GetPropertyValue("user3"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user3", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=28, StringSize:=30)> _
        Public Property user4() As String
            Get
                Return CStr(GetPropertyValue("user4"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user4", Value)
            End Set
        End Property

        ''' <summary>
        ''' The numeric slots have no StringSize. CDbl converts the stored object to a Double.
        ''' </summary>
        <DataBinding(PropertyIndex:=29)> _
        Public Property user5() As Double
            Get
                Return CDbl(GetPropertyValue("user5"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("user5", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=30)> _
        Public Property user6() As Double
            Get
                Return CDbl(GetPropertyValue("user6"))
            End Get
            Set(ByVal Value As Double)
                SetPropertyValue("user6", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=31, StringSize:=10)> _
        Public Property user7() As String
            Get
                Return CStr(GetPropertyValue("user7"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user7", Value)
            End Set
        End Property

        <DataBinding(PropertyIndex:=32, StringSize:=10)> _
        Public Property user8() As String
            Get
                Return CStr(GetPropertyValue("user8"))
            End Get
            Set(ByVal Value As String)
                SetPropertyValue("user8", Value)
            End Set
        End Property

        ''' <summary>
        ''' This is the last index, 33, so the class declares 34 bound properties in total.
        ''' </summary>
        <DataBinding(PropertyIndex:=33)> _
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
